' Lets a user pick one race result status through a group of radio buttons, some paired with a
' numeric box for an extra value, and exposes the choice as a single Int64 through Status64.
' Reading runs GetStatus_Typed to find the checked button, then GetStatusSupplement to turn the
' matching box into an integer, and both are packed by MakeStatus64. Writing runs the reverse:
' ExtractStatus_Typed and ExtractStatusSupplement split the Int64, and SetStatus checks the button
' and fills the box. The CheckedChanged handlers enable each box, give it a default or zero it,
' and raise FinisherChanged when the status crosses the value 100.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.RENDALORBase

Public Class ResultStatus64

#Region "Properties"
    ''' <summary>
    ''' Walks the radio buttons in a fixed order and returns the status of the first checked one. It
    ''' throws when none is checked, so every caller (Status64, IsFinisher, AnyStatusChanged) needs
    ''' at least one button checked.
    ''' </summary>
    Private Function GetStatus_Typed() As ResultStatus
        Dim ReturnValue As ResultStatus
        If rbBFD.Checked Then
            ReturnValue = ResultStatus.BFD
        ElseIf rbDGM.Checked Then
            ReturnValue = ResultStatus.DGM
        ElseIf rbDNC.Checked Then
            ReturnValue = ResultStatus.DNC
        ElseIf rbDNE.Checked Then
            ReturnValue = ResultStatus.DNE
        ElseIf rbDNF.Checked Then
            ReturnValue = ResultStatus.DNF
        ElseIf rbDNS.Checked Then
            ReturnValue = ResultStatus.DNS
        ElseIf rbDPI.Checked Then
            ReturnValue = ResultStatus.DPI
        ElseIf rbDSQ.Checked Then
            ReturnValue = ResultStatus.DSQ
        ElseIf rbFNE.Checked Then
            ReturnValue = ResultStatus.FNE
        ElseIf rbOCS.Checked Then
            ReturnValue = ResultStatus.OCS
        ElseIf rbOK.Checked Then
            ReturnValue = ResultStatus.OK
        ElseIf rbPTA.Checked Then
            ReturnValue = ResultStatus.PTA
        ElseIf rbPTP.Checked Then
            ReturnValue = ResultStatus.PTP
        ElseIf rbRET.Checked Then
            ReturnValue = ResultStatus.RET
        ElseIf rbRDG1.Checked Then
            ReturnValue = ResultStatus.RDG
        ElseIf rbRDG2.Checked Then
            ReturnValue = ResultStatus.RDG
        ElseIf rbRDG3.Checked Then
            ReturnValue = ResultStatus.RDG
        ElseIf rbRDG1.Checked Then
            ReturnValue = ResultStatus.RDG
        ElseIf rbRDG4.Checked Then
            ReturnValue = ResultStatus.RDG
        ElseIf rbRDG5.Checked Then
            ReturnValue = ResultStatus.RDG
        ElseIf rbSCP.Checked Then
            ReturnValue = ResultStatus.SCP
        ElseIf rbUFD.Checked Then
            ReturnValue = ResultStatus.UFD
        ElseIf rbXPA.Checked Then
            ReturnValue = ResultStatus.XPA
        ElseIf rbZFP.Checked Then
            ReturnValue = ResultStatus.ZFP
        Else
            Throw New RendalorException("ResultStatus64 control has no radio button checked")
        End If

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Builds the integer stored alongside the status. Boxes for unchecked buttons are held at 0 by
    ''' the CheckedChanged handlers, so only the box for the chosen status counts. Statuses without
    ''' a box give 0.
    ''' </summary>
    Private Function GetStatusSupplement(ByVal thisStatus_Typed As ResultStatus) As Integer
        Dim ReturnValue As Integer = 0
        ' Called with all eight numeric boxes before any of their Value properties is read here.
        TakeTypedNumbers(nudSCP, nudXPA, nudPTP, nudPTA, nudDPI, nudFNE, nudRDG4, nudRDG5)
        Select Case thisStatus_Typed
            Case ResultStatus.SCP
                ReturnValue = Convert.ToInt32(nudSCP.Value)
            Case ResultStatus.XPA
                ReturnValue = Convert.ToInt32(nudXPA.Value)
            Case ResultStatus.PTP
                ReturnValue = Convert.ToInt32(nudPTP.Value)
            Case ResultStatus.PTA
                ReturnValue = Convert.ToInt32(nudPTA.Value)
            Case ResultStatus.DPI
                ' Fractional values are stored scaled by 1000, so 2.5 becomes 2500.
                ' Convert.ToInt32 rounds anything finer to the nearest integer, with ties going to
                ' even.
                ReturnValue = Convert.ToInt32(nudDPI.Value * 1000)
            Case ResultStatus.FNE
                ReturnValue = Convert.ToInt32(nudFNE.Value * 1000)
            Case ResultStatus.RDG
                If rbRDG1.Checked Then
                    ReturnValue = 1
                ElseIf rbRDG2.Checked Then
                    ReturnValue = 2
                ElseIf rbRDG3.Checked Then
                    ReturnValue = 3
                ElseIf rbRDG4.Checked Then
                    ' Shift binds tighter than Or, so the box value sits from bit 8 upward and the
                    ' RDG subtype is in the low bits. A box value of 2 gives 2<<8 = 512, Or 4 =
                    ' 516.
                    ReturnValue = Convert.ToInt32(nudRDG4.Value) << 8 Or 4
                ElseIf rbRDG5.Checked Then
                    ' Same layout with the value scaled by 1000 first: 2.5 gives 2500<<8 = 640000,
                    ' Or 5 = 640005.
                    ReturnValue = Convert.ToInt32(nudRDG5.Value * 1000) << 8 Or 5
                Else
                    Throw New DataException("RDG status inconsistent")
                End If
                ' Bit 7 (128) flags a starter and sits between the subtype bits and the value
                ' bits, so 516 becomes 644.
                If chkRDGIsStarter.Checked Then ReturnValue = ReturnValue Or 128
            Case Else
                ' All other statuses have no supplement
        End Select

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Inverse of GetStatus_Typed and GetStatusSupplement. Checking a button fires its
    ''' CheckedChanged handler, which puts a default into the box. The supplement is therefore
    ''' assigned only after the button is checked; in the other order the default would overwrite
    ''' it. A status with no Case here leaves the controls unchanged.
    ''' </summary>
    Private Sub SetStatus(ByVal Status As ResultStatus, ByVal Supplement As Integer)
        Select Case Status
            Case ResultStatus.OK
                rbOK.Checked = True
            Case ResultStatus.ZFP
                rbZFP.Checked = True
            Case ResultStatus.SCP
                rbSCP.Checked = True
                nudSCP.Value = Supplement
            Case ResultStatus.XPA
                rbXPA.Checked = True
                nudXPA.Value = Supplement
            Case ResultStatus.PTP
                rbPTP.Checked = True
                nudPTP.Value = Supplement
            Case ResultStatus.PTA
                rbPTA.Checked = True
                nudPTA.Value = Supplement
            Case ResultStatus.DPI
                rbDPI.Checked = True
                ' Reverses the ×1000 scaling from GetStatusSupplement, so 2500 shows as 2.5.
                nudDPI.Value = CDec(Supplement / 1000)
            Case ResultStatus.DNS
                rbDNS.Checked = True
            Case ResultStatus.OCS
                rbOCS.Checked = True
            Case ResultStatus.BFD
                rbBFD.Checked = True
            Case ResultStatus.UFD
                rbUFD.Checked = True
            Case ResultStatus.DNF
                rbDNF.Checked = True
            Case ResultStatus.RET
                rbRET.Checked = True
            Case ResultStatus.DSQ
                rbDSQ.Checked = True
            Case ResultStatus.DNE
                rbDNE.Checked = True
            Case ResultStatus.FNE
                rbFNE.Checked = True
                nudFNE.Value = CDec(Supplement / 1000)
            Case ResultStatus.DGM
                rbDGM.Checked = True
            Case ResultStatus.RDA
                Throw New RendalorException("RDA result status discontinued")
            Case ResultStatus.RDG
                ' Unpacks the layout written by GetStatusSupplement. For 644, 644 And 127 = 4
                ' selects RDG4, 644 >> 8 = 2 goes into the box, and 644 And 128 = 128 sets the
                ' starter check. Any subtype outside 1 to 5 throws.
                Dim RDGType As Integer = Supplement And 127
                Dim RDGValue As Integer = Supplement >> 8
                Select Case RDGType
                    Case 1
                        rbRDG1.Checked = True
                    Case 2
                        rbRDG2.Checked = True
                    Case 3
                        rbRDG3.Checked = True
                    Case 4
                        rbRDG4.Checked = True
                        nudRDG4.Value = RDGValue
                    Case 5
                        rbRDG5.Checked = True
                        nudRDG5.Value = CDec(RDGValue / 1000)
                    Case Else
                        Throw New RendalorException("RDG status, but no supplement to tell the type")
                End Select
                chkRDGIsStarter.Checked = (Supplement And 128) = 128
            Case ResultStatus.DNC
                rbDNC.Checked = True
        End Select

        ' Refreshes the bold styling so the newly checked button stands out.
        SharedMethods.SetBoldCheckedRadioButtons(gbMain)
    End Sub

    ''' <summary>
    ''' Holds the last value given to AllowTimePenalties. Setting it only enables or disables the
    ''' PTA and PTP buttons and does not change which button is checked.
    ''' </summary>
    Private m_AllowTimePenalties As Boolean
    Public Property AllowTimePenalties() As Boolean
        Get
            Return m_AllowTimePenalties
        End Get
        Set(ByVal Value As Boolean)
            m_AllowTimePenalties = Value
            rbPTA.Enabled = Value
            rbPTP.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' Statuses whose value is below 100 count as finishers. The same threshold drives
    ''' FinisherChanged in AnyStatusChanged.
    ''' </summary>
    Public ReadOnly Property IsFinisher() As Boolean
        Get
            Return GetStatus_Typed() < 100
        End Get
    End Property

    ''' <summary>
    ''' Reading throws if no radio button is checked, because GetStatus_Typed is called first.
    ''' </summary>
    Public Property Status64() As Int64
        Get
            Dim TypedStatus = GetStatus_Typed()
            Return MakeStatus64(TypedStatus, GetStatusSupplement(TypedStatus))
        End Get
        Set(ByVal Variable As Int64)
            ' Both parts come from the same Int64 and are applied together, because SetStatus
            ' needs the supplement to fill the box of the chosen button.
            Dim StatusType = ExtractStatus_Typed(Variable)
            Dim StatusSupplement = ExtractStatusSupplement(Variable)
            SetStatus(StatusType, StatusSupplement)
            SharedMethods.SetBoldCheckedRadioButtons(rbOK.Parent)
        End Set
    End Property
#End Region

#Region "Events"
    Public Event FinisherChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Only radio buttons that are direct children of tlpMain get the shared handler; any others do
    ''' not take part in FinisherChanged.
    ''' </summary>
    Private Sub ResultStatus64_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Do this here because it only works if the control has been put into a form
        ' (i.e. won't work if call in Designer.vb)
        For Each thisControl As Control In tlpMain.Controls
            If TypeOf thisControl Is RadioButton Then
                AddHandler CType(thisControl, RadioButton).CheckedChanged, AddressOf AnyStatusChanged
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts as True, so the first change to a non-finishing status raises FinisherChanged and a
    ''' change to another finishing status does not.
    ''' </summary>
    Private booFinisher As Boolean = True
    Private Sub AnyStatusChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not (TypeOf sender Is RadioButton) Then Return

        Dim thisRadioButton = CType(sender, RadioButton)
        ' Acts only for the button becoming checked, which guarantees GetStatus_Typed finds a
        ' checked button instead of throwing while selection moves. The event fires only when the
        ' finisher state actually flips, with Nothing as sender.
        If thisRadioButton.Checked Then
            If GetStatus_Typed() < 100 And booFinisher = False Then
                booFinisher = True
                RaiseEvent FinisherChanged(Nothing, New EventArgs)
            ElseIf GetStatus_Typed() >= 100 And booFinisher = True Then
                booFinisher = False
                RaiseEvent FinisherChanged(Nothing, New EventArgs)
            End If
        End If
        SharedMethods.SetBoldCheckedRadioButtons(thisRadioButton.Parent)
    End Sub

    ''' <summary>
    ''' Each status with a box follows this pattern: checking the button enables the box and sets a
    ''' starting value, and unchecking it zeroes and disables the box, so a stale value never
    ''' reaches GetStatusSupplement.
    ''' </summary>
    Private Sub rbDPI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDPI.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudDPI.Enabled = True
            nudDPI.Value = 10
        Else
            nudDPI.Value = 0
            nudDPI.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for FNE; its box is also scaled by 1000 when stored, so the default of 2 is
    ''' saved as 2000.
    ''' </summary>
    Private Sub rbFNE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFNE.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudFNE.Enabled = True
            nudFNE.Value = 2
        Else
            nudFNE.Value = 0
            nudFNE.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for PTA, which can only be chosen while AllowTimePenalties has left its button
    ''' enabled.
    ''' </summary>
    Private Sub rbPTA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPTA.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudPTA.Enabled = True
            nudPTA.Value = 60
        Else
            nudPTA.Value = 0
            nudPTA.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for PTP, likewise gated by AllowTimePenalties.
    ''' </summary>
    Private Sub rbPTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPTP.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudPTP.Enabled = True
            nudPTP.Value = 5
        Else
            nudPTP.Value = 0
            nudPTP.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for RDG4; its box value ends up above bit 8 of the supplement.
    ''' </summary>
    Private Sub rbRDG4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRDG4.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudRDG4.Enabled = True
            nudRDG4.Value = 2
        Else
            nudRDG4.Value = 0
            nudRDG4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for RDG5; its box value is scaled by 1000 and then shifted above bit 8.
    ''' </summary>
    Private Sub rbRDG5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRDG5.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudRDG5.Enabled = True
            nudRDG5.Value = 2
        Else
            nudRDG5.Value = 0
            nudRDG5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for SCP; its box value is stored unscaled.
    ''' </summary>
    Private Sub rbSCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSCP.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudSCP.Enabled = True
            nudSCP.Value = 20
        Else
            nudSCP.Value = 0
            nudSCP.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for XPA; its box value is stored unscaled.
    ''' </summary>
    Private Sub rbXPA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbXPA.CheckedChanged
        If Not TypeOf sender Is RadioButton Then Exit Sub
        If CType(sender, RadioButton).Checked Then
            nudXPA.Enabled = True
            nudXPA.Value = 20
        Else
            nudXPA.Value = 0
            nudXPA.Enabled = False
        End If
    End Sub
#End Region

End Class
