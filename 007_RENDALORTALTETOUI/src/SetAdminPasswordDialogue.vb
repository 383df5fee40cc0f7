''' <summary>
''' Collects a new administrator password typed twice and closes with OK only when the two entries
''' agree. The OK handler, the bottom box's Validating handler and the top box's Validated handler
''' each compare the two boxes, and each mismatch path goes through CancelInput, which clears both
''' boxes and shows the error label. A blank or whitespace-only entry must be confirmed through a
''' warning before OK is returned. Callers read the trimmed top entry through Password.
''' </summary>
Public Class SetAdminPasswordDialogue

    Protected Overrides Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ignoreCase is True, so entries differing only in letter case, such as "Abc" and "abc",
        ' count as matching.
        If String.Compare(txtPwdTop.Text, txtPwdBottom.Text, True) = 0 Then
            If String.Compare(Trim(txtPwdTop.Text), String.Empty) = 0 Then
                ' Button2 (Cancel) is the default, so pressing Enter takes the CancelInput path
                ' and leaves the dialog open.
                If MessageBox.Show("You will remove the password if you continue.  Anybody will be able to log in as administrator.", State.MyAssemblyInfo.ProductName, _
                    MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    CancelInput()
                End If
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            CancelInput()
        End If
    End Sub

    Private Sub CancelInput()
        txtPwdTop.Text = String.Empty
        txtPwdBottom.Text = String.Empty
        labError.Visible = True
    End Sub

    Private Sub chkShowText_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowText.CheckStateChanged
        Try
            ' Char.MinValue turns masking off so the typed text shows plainly.
            txtPwdTop.PasswordChar = If(chkShowText.Checked, Char.MinValue, "*"c)
            txtPwdBottom.PasswordChar = txtPwdTop.PasswordChar
        Catch ex As Exception
            Misc.ErrorMessage("SetAdminPasswordDialogue - chkShowText_CheckStateChanged", ex)
        End Try
    End Sub

    Friend HelpKeyword As String = "Set admin password"
    Private Sub SetAdminPasswordDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
    End Sub

    Private Sub txtPwdBottom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPwdBottom.Validating
        Try
            ' Setting e.Cancel keeps focus in the bottom box until the trimmed entries match.
            If String.Compare(Trim(txtPwdTop.Text), Trim(txtPwdBottom.Text), True) <> 0 Then
                e.Cancel = True
                CancelInput()
            Else
                labError.Visible = False
            End If
        Catch ex As Exception
            Misc.ErrorMessage("SetAdminPasswordDialogue - txtPwdBottom_Validating", ex)
        End Try
    End Sub

    Private Sub txtPwdTop_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPwdTop.Validated
        Try
            ' This comparison is case-sensitive, so any edit to the top entry, even one of letter
            ' case only, empties the confirmation box.
            If String.Compare(txtPwdBottom.Text, txtPwdTop.Text) <> 0 Then
                txtPwdBottom.Text = String.Empty
            End If
        Catch ex As Exception
            Misc.ErrorMessage("SetAdminPasswordDialogue - txtPwdTop_Validated", ex)
        End Try
    End Sub

    Public ReadOnly Property Password() As String
        Get
            ' Surrounding spaces are dropped, so " pw " is returned as "pw".
            Return Trim(txtPwdTop.Text)
        End Get
    End Property

End Class
