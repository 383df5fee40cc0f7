Partial Class AdminSetupForm
    Inherits MDIChildBaseForm

End Class
