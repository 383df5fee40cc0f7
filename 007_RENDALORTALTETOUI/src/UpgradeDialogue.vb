''' <summary>
''' Tells the user a newer version exists and lets them pick one of three upgrade choices through
''' radio buttons. The constructor stores the running version and download link. The Load handler
''' adds the server's latest version from MyState and puts it all in the header text. UpgradeOption
''' maps the radio buttons to and from the UpgradeOptions enum.
''' </summary>
Public Class UpgradeDialogue
    Inherits BaseDialogue


    Public Sub New(ByVal thisVer As Version, ByVal thisURL As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.CancelButton = Nothing
        btnCancel.Visible = False
        Me.ThisVersion = thisVer
        Me.DownLoadURL = thisURL

    End Sub

    ''' <summary>
    ''' Dialogue merely displays info message for user - user cannot cancel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UpgradeDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim infoMessage = String.Format("You are not running the latest version of RENDALOR's Race Results.{0}", vbCrLf)
        infoMessage += String.Format("You are running version {0}.{1}", ThisVersion.Major, ThisVersion.Minor)
        ' Only Major and Minor are shown, so 2.3.1 and 2.3.4 both read as 2.3.
        infoMessage += String.Format("{0}The latest version is {1}.{2}", vbCrLf, MyState.LatestVersionOnServerMajor, MyState.LatestVersionOnServerMinor)
        infoMessage += String.Format("{0}You can download the new version from {1}{0}{0}", vbCrLf, DownLoadURL)
        infoMessage += "Please decide between the options below and click OK."

        Me.labHeader.Text = infoMessage

    End Sub

    Private ReadOnly DownLoadURL As String
    Private ReadOnly ThisVersion As Version

    Public Enum UpgradeOptions
        Never
        AskAgain
        Now
    End Enum

    Friend Property UpgradeOption() As UpgradeDialogue.UpgradeOptions
        Get
            ' If no radio button is checked, answer keeps its default of Never, the first enum
            ' member.
            Dim answer As UpgradeOptions
            If rbNever.Checked Then

                answer = UpgradeOptions.Never

            ElseIf rbAskAgain.Checked Then

                answer = UpgradeOptions.AskAgain

            ElseIf rbUpdateNow.Checked Then

                answer = UpgradeOptions.Now

            End If

            Return answer

        End Get
        Set(ByVal value As UpgradeDialogue.UpgradeOptions)

            ' A value outside the three members matches no case and leaves the current selection
            ' unchanged.
            Select Case value
                Case UpgradeOptions.Never

                    rbNever.Checked = True


                Case UpgradeOptions.AskAgain

                    rbAskAgain.Checked = True

                Case UpgradeOptions.Now

                    rbUpdateNow.Checked = True

            End Select

        End Set
    End Property

End Class
