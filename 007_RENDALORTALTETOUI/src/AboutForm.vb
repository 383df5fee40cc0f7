' Builds an About dialog that fills its labels and text boxes once, when the form loads, and
' closes when OK is clicked. The version, club name and password status come from shared members
' of State. The latest server version and the standard boat type dictionary come from the State
' instance passed to the constructor. Each system detail is read inside its own Try, so a failure
' sets only that field to "Not available" and the other fields still fill. A failure outside those
' blocks goes to ErrorMessage.
Imports System.Windows.Forms

Friend NotInheritable Class AboutForm

    Private Const m_HelpKeyword As String = "About"
    ''' <summary>
    ''' Set once in the constructor. If it is Nothing, the Load handler throws at the latest-version
    ''' check, the outer Catch reports it, and the fields after that point stay unfilled.
    ''' </summary>
    Private ReadOnly MyState As State

    Public Sub New(ByVal thisState As State)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MyState = thisState

    End Sub

    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Set the title of the form.
            Dim applicationTitle As String
            ' An empty Title falls back to the assembly name without its extension.
            If My.Application.Info.Title <> "" Then
                applicationTitle = My.Application.Info.Title
            Else
                applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            Text = String.Format("About {0}", applicationTitle)
            ' Initialize all of the text displayed on the About Box.
            LabelProductName.Text = My.Application.Info.ProductName
            LabelVersion.Text = String.Format("Version {0:0}", State.RENDALORVersion.Major)
            LabelVersion.Text &= String.Format(".{0:00}", State.RENDALORVersion.Minor)
            LabelVersion.Text &= String.Format(".{0:00}", State.RENDALORVersion.Build)
            LabelVersion.Text &= String.Format(".{0:0}", State.RENDALORVersion.Revision)
            ' The latest version is shown only when the major part is above zero and the minor
            ' part is not negative. For example, 3 and 5 give " (latest released version is
            ' 3.05)".
            If MyState.LatestVersionOnServerMajor > 0 AndAlso MyState.LatestVersionOnServerMinor >= 0 Then
                LabelVersion.Text &= String.Format(" (latest released version is {0}.{1:00})", MyState.LatestVersionOnServerMajor, MyState.LatestVersionOnServerMinor)
            End If
            LabelCopyright.Text = My.Application.Info.Copyright
            LabelRegisteredTo.Text = String.Format("Registered to: {0}", State.ClubName)
            ' Only whether a password exists is shown, never the password itself.
            If String.IsNullOrEmpty(State.AdminPassword) Then
                LabelPasswordSet.Text = "The administrator's password has not been set."
            Else
                LabelPasswordSet.Text = "The administrator's password has been set."
            End If
            ' Show the date of the standard boat types.
            Try : If MyState.StandardBoatTypeDict Is Nothing Then
                    labStandardBoatTypes.Text = "Dictionary of standard boat types unavailable."
                Else
                    labStandardBoatTypes.Text = "Dictionary of standard boat types updated on " & MyState.StandardBoatTypeDict.CutoffDateStandardTypes.ToString("d")
                End If
            Catch ex As Exception
                labStandardBoatTypes.Text = "Dictionary of standard boat types unavailable."
            End Try
            ' Provide information on the system components.
            Try : txtOS.Text = My.Computer.Info.OSFullName
            Catch ex As Exception
                txtOS.Text = "Not available"
            End Try
            Try : txtNet.Text = String.Format(".Net Framework version {0}", Environment.Version.ToString)
            Catch ex As Exception
                txtNet.Text = "Not available"
            End Try
            Try : txtScreen.Text = String.Format("{0} by {1}", My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
            Catch ex As Exception
                txtScreen.Text = "Not available"
            End Try
            Try
                ' Reads the size of the default MDIform instance, which includes its borders.
                Dim sz As Size = My.Forms.MDIform.Size
                txtWindowSize.Text = String.Format("{0} by {1} pixels", sz.Width, sz.Height)
            Catch ex As Exception
                txtWindowSize.Text = "Not available"
            End Try
            ' Appends to the text set above. If only this step fails, the whole screen text,
            ' including bounds that were read successfully, is replaced by "Not available".
            Try : txtScreen.Text &= String.Format(" (working area {0} by {1})", My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
            Catch ex As Exception
                txtScreen.Text = "Not available"
            End Try
            Try : txtComputerName.Text = My.Computer.Name
            Catch ex As Exception
                txtComputerName.Text = "Not available"
            End Try
        Catch ex As Exception
            ErrorMessage("AboutForm - AboutForm_Load", ex)
        End Try
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Just close the form.
        Try
            Me.Close()
        Catch ex As Exception
            ErrorMessage("AboutForm - OKButton_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so the keyword can be read without creating the form.
    ''' </summary>
    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

End Class
