Imports System.Drawing

Class SharedMethods
    ''' <summary>
    ''' Chages any radio buttons on the indicated control to bold if checked.
    ''' </summary>
    ''' <param name="Container">The control definng the area of change.</param>
    ''' <remarks>If the control is changed, the original font is replaced by the
    ''' changed version not removed. This may be a resource leak.</remarks>
    Public Shared Sub SetBoldCheckedRadioButtons(ByVal Container As Control)
        ' Only direct children are visited, so radio buttons inside a nested container are left
        ' unchanged.
        For Each c As Control In Container.Controls
            If TypeOf c Is RadioButton Then
                Dim rb As RadioButton = DirectCast(c, RadioButton)
                ' A new font is made only when the bold state is wrong, so repeated calls create
                ' no more fonts.
                If rb.Font.Bold <> rb.Checked Then
                    Dim f As Font
                    If rb.Checked Then
                        f = New Font(rb.Font, FontStyle.Bold)
                    Else
                        ' Regular replaces the whole style, so italic or underline is dropped as
                        ' well.
                        f = New Font(rb.Font, FontStyle.Regular)
                    End If
                    rb.Font = f
                End If
            End If
        Next
    End Sub
End Class
