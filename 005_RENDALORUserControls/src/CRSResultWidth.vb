''' <summary>
''' Lets the user pick a result page width as either full width ("100%") or a pixel count in a
''' numeric box, and exposes the choice as one string through ResultPageWidth. SetupControl hides
''' the pixel box and its label whenever full width is checked. ValueChanged is raised after the
''' check state changes, after the pixel box is validated, and when the try button is clicked.
''' Setting the property can still raise ValueChanged indirectly, because changing
''' chkFullWidth.Checked fires its CheckStateChanged handler.
''' </summary>
Public Class CRSResultWidth

#Region "Events"
    Public Event ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' To get round firing "ValueChanged" unnecessarily - e.g. When populated
    ''' </summary>
    Private Sub btnTry_Click(sender As Object, e As System.EventArgs) Handles btnTry.Click
        RaiseEvent ValueChanged(Nothing, New System.EventArgs())
    End Sub
    
    Private Sub chkFullWidth_CheckStateChanged(sender As Object, e As System.EventArgs) Handles chkFullWidth.CheckStateChanged
        SetupControl()

        RaiseEvent ValueChanged(Nothing, New System.EventArgs())
    End Sub

    Private Sub DefaultToOriginal()
        chkFullWidth.Checked = False
        nudWidthpx.Value = 750
    End Sub

    Private Sub nudWidthpx_Validated(sender As Object, e As System.EventArgs) Handles nudWidthpx.Validated
        SetupControl()

        RaiseEvent ValueChanged(Nothing, New System.EventArgs())
    End Sub

    Private Sub SetupControl()
        nudWidthpx.Visible = Not chkFullWidth.Checked
        labPX.Visible = nudWidthpx.Visible
    End Sub
#End Region

#Region "Constructors"
    
#End Region

#Region "Properties"

    Public Property ResultPageWidth() As String
        Get
            ' The "0" format drops any fraction, so an unchecked box holding 750 gives "750px".
            Return If(chkFullWidth.CheckState = CheckState.Checked, "100%", nudWidthpx.Value.ToString("0") & "px")
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then
                DefaultToOriginal()
            Else
                If value.EndsWith("px") Then
                    Dim iPX As Integer = 750

                    ' If the number fails to parse, TryParse leaves iPX at 0, not 750. The clamp
                    ' below then raises it to the box's Minimum.
                    Int32.TryParse(value.Substring(0, value.Length - 2), iPX)
                    ' The value is kept within the box's Minimum and Maximum because
                    ' NumericUpDown.Value throws when assigned a value outside that range.
                    iPX = Math.Min(CInt(nudWidthpx.Maximum), iPX)
                    iPX = Math.Max(CInt(nudWidthpx.Minimum), iPX)

                    chkFullWidth.Checked = False
                    nudWidthpx.Value = iPX
                Else
                    ' Any non-empty value that does not end in "px", such as "100%", selects full
                    ' width and leaves the pixel number unchanged.
                    chkFullWidth.Checked = True
                End If
            End If

            SetupControl()
        End Set
    End Property
#End Region

#Region "Methods"

#End Region

End Class
