''' <summary>
''' Event data carrying one integer progress value, set when the object is constructed.
''' </summary>
Public Class ProgressEventArgs
    Inherits EventArgs
    Public Property Progress() As Integer
    Public Sub New(ByVal thisProgress As Integer)
        Progress = thisProgress
    End Sub
End Class
