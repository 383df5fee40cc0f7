' Startup helpers and the shutdown sequence for the main MDI window. The startup helpers ask for a
' club name, pick a file to open from the command line, choose the window state from the screen
' size, and start a background update check. When the user closes the window, forms outside the
' MDI children are closed first. Data is then saved and the shared state is disposed. A Windows
' shutdown is cancelled with a warning.
Option Explicit On
Option Infer Off
Imports RENDALOR.UserControls
Imports RENDALOR.BL

Partial Friend Class MDIform
    Inherits System.Windows.Forms.Form

    Private Shared Function GetClubName() As String
        Using d As New GetStringDialogue("RENDALOR's Race Results", "Please give the name of the club or organisation using this copy of RENDALOR's Race Results.", False, String.Empty, 50)
            ' Cancelling the dialog gives an empty string rather than a partial entry.
            Return If(d.ShowDialog() = DialogResult.OK, d.Value, String.Empty)
        End Using
    End Function

    Private Function GetCommandLineFileToOpen() As String
        Dim res As String = String.Empty
        Dim args As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Application.CommandLineArgs
        Dim file As String
        If args.Count > 0 Then
            For Each i As String In args
                ' Quotes are stripped and spaces trimmed so quoted paths still match; the
                ' extension test is case-sensitive.
                file = Trim$(i.Replace(Chr(34), String.Empty))
                If file.EndsWith(".fennezo") OrElse file.EndsWith(".hrrx") Then
                    If MyState.myComputer.FileSystem.FileExists(file) Then
                        res = file
                        ' Only the first existing match is used; with none, the empty string is
                        ' returned.
                        Exit For
                    End If
                End If
            Next
        End If
        Return res
    End Function

    Private Sub AdjustScreenSize()
        ' Maximizes when either dimension leaves 50 pixels or less beyond the minimum, e.g.
        ' minimum width 800 against a working width of 850.
        If (MyState.myComputer.Screen.WorkingArea.Width <= Me.MinimumSize.Width + 50) Then
            WindowState = FormWindowState.Maximized
        ElseIf (MyState.myComputer.Screen.WorkingArea.Height <= Me.MinimumSize.Height + 50) Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If
    End Sub

    Friend Sub CheckInternetConnectionAndLatestVersion()
        ' BackgroundWorker throws if started while busy, so a repeated request is ignored.
        If Not bgwLookForUpdates.IsBusy Then
            bgwLookForUpdates.RunWorkerAsync()
        End If
    End Sub

    Private Sub MDIform_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If e.CloseReason = CloseReason.UserClosing Then
                ' Check if any Progress dialog is still open!
                ' A copy is looped over because closing a form removes it from OpenForms.
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If Not Object.ReferenceEquals(open, Me) Then
                        Dim child As Boolean = False
                        For Each m As Form In Me.MdiChildren
                            If Object.ReferenceEquals(open, m) Then
                                child = True
                                Exit For
                            End If
                        Next
                        ' Only non-child forms, such as dialogs, are closed here; MDI children are
                        ' left for the save step.
                        If Not child Then
                            open.Close()
                        End If
                    End If
                Next

                ' Saving comes before AcceptChanges so that edits are written before being marked
                ' unchanged, and MyState is disposed last because these steps still use it.
                SaveDataAndCloseAllMDIForms()
                MyState.MyHRRDB.AcceptChanges()
                If MyState.IsDataLoaded() Then
                    msiCloseFile.PerformClick()
                End If
                MyState.Dispose()
            ElseIf e.CloseReason = CloseReason.WindowsShutDown Then
                ' Shutdown is blocked, and the window is restored so the warning is seen.
                e.Cancel = True
                Me.WindowState = FormWindowState.Normal
                MessageBox.Show(String.Format("Please close RENDALOR before shutting down the computer or logging off.{0}Otherwise you may lose data.", vbNewLine), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' Errors are reported rather than raised; the close proceeds because Cancel stays
            ' unset.
            Misc.ErrorMessage("MDIform - MDIform_FormClosing", ex)
        End Try
    End Sub

End Class
