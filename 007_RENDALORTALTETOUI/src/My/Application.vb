Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The start of the program (MyType WindowsForms: the compiler writes Sub Main, which runs this
    ''' application). The main window is the My.Forms default instance of MDIform, because the child
    ''' forms and dialogues read MyState from that instance.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            ' My.Settings (recent files, first use, club name, passwords...) are saved on Shutdown.
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RENDALOR.TALTETO.UI.MDIform
        End Sub

        ''' <summary>
        ''' Mono's settings provider saves a setting never set in the session as empty, so each one
        ''' is given its own value before the Shutdown event saves My.Settings.
        ''' </summary>
        Protected Overrides Sub OnShutdown()
            For Each p As Global.System.Configuration.SettingsProperty In My.Settings.Properties
                My.Settings(p.Name) = My.Settings(p.Name)
            Next
            MyBase.OnShutdown()
        End Sub

    End Class

End Namespace
