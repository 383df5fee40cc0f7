' Edits a start sequence held as three whole numbers separated by slashes, shown in three numeric
' up-down controls. The Value property splits such a string into nudWarning, nudPrepUp and
' nudPrepDown and joins them back. The ValueChanged handlers push neighbouring values up or down
' so that nudWarning >= nudPrepUp >= nudPrepDown after each change. Callers construct the dialogue
' with a caption and a string, may hide the series checkbox, then read Value and
' ApplyToAllRacesInSeries.
Partial Public Class EditStartSequenceDialogue
    Inherits BaseDialogue
    Private Const m_HelpKeyword As String = "Edit Start Sequence"
    Public Sub New(ByVal Header As String, ByVal thisValue As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Text = Header
        Value = thisValue
    End Sub

#Region "Form"

    Private Sub EditStartSequenceDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
    End Sub

#End Region

    Private Sub nudPrepDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPrepDown.ValueChanged
        Try
            ' Raising nudPrepUp fires its own handler, which may also raise nudWarning, so one
            ' edit can ripple up the chain.
            If nudPrepUp.Value < nudPrepDown.Value Then nudPrepUp.Value = nudPrepDown.Value
        Catch ex As Exception
            Misc.ErrorMessage("EditStartSequenceDialogue - nudPrepDown_ValueChanged", ex)
        End Try
    End Sub

    Private Sub nudPrepUp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPrepUp.ValueChanged
        Try
            If nudPrepDown.Value > nudPrepUp.Value Then nudPrepDown.Value = nudPrepUp.Value
            If nudWarning.Value < nudPrepUp.Value Then nudWarning.Value = nudPrepUp.Value
        Catch ex As Exception
            Misc.ErrorMessage("EditStartSequenceDialogue - nudPrepUp_ValueChanged", ex)
        End Try
    End Sub

    Private Sub nudWarning_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWarning.ValueChanged
        Try
            If nudPrepUp.Value > nudWarning.Value Then nudPrepUp.Value = nudWarning.Value
        Catch ex As Exception
            Misc.ErrorMessage("EditStartSequenceDialogue - nudWarning_ValueChanged", ex)
        End Try
    End Sub

    Friend Property ApplyToAllRacesInSeries() As Boolean
        Get
            Return chkApplyToSeries.Checked
        End Get
        Set(value As Boolean)
            chkApplyToSeries.Checked = value
        End Set
    End Property

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Friend WriteOnly Property ShowApplyToAllRacesInSeries() As Boolean
        Set(value As Boolean)
            ' Hiding the box also clears it, so ApplyToAllRacesInSeries reads False whenever the
            ' box is not shown.
            If value = False Then chkApplyToSeries.Checked = False
            chkApplyToSeries.Visible = value
        End Set
    End Property


    Friend Property Value() As String
        Get
            RENDALOR.TALTETO.BL.TakeTypedNumbers(nudWarning, nudPrepUp, nudPrepDown)
            ' Values are rounded to whole numbers, so 5, 4 and 1 give "5/4/1".
            Return Convert.ToInt32(nudWarning.Value).ToString & String.Format("/{0}", Convert.ToInt32(nudPrepUp.Value)) & String.Format("/{0}", Convert.ToInt32(nudPrepDown.Value))
        End Get
        Set(ByVal value As String)
            Dim NewWarning As Integer = 5
            Dim NewUP As Integer = 4
            Dim NewDown As Integer = 1
            'Set to Default first
            Dim DefaultValues As String() = State.DefaultStartSequenceString.Split("/"c)
            ' Only a string of exactly three parts replaces the built-in 5/4/1.
            If DefaultValues.Length = 3 Then
                Integer.TryParse(DefaultValues(0), NewWarning)
                Integer.TryParse(DefaultValues(1), NewUP)
                Integer.TryParse(DefaultValues(2), NewDown)
            End If
            Dim AllValues As String() = value.Split("/"c)
            If AllValues.Length = 3 Then
                ' TryParse writes 0 on failure, so a non-numeric part becomes 0 rather than
                ' keeping the default, and "x/4/1" gives 0/4/1.
                Integer.TryParse(AllValues(0), NewWarning)
                Integer.TryParse(AllValues(1), NewUP)
                Integer.TryParse(AllValues(2), NewDown)
            End If

            ' Each assignment fires the ordering handlers, so later values can change earlier
            ' ones: "3/4/1" ends as 4/4/1 because setting nudPrepUp to 4 raises nudWarning. A
            ' value outside a control's Minimum or Maximum throws.
            nudWarning.Value = NewWarning
            nudPrepUp.Value = NewUP
            nudPrepDown.Value = NewDown
        End Set
    End Property

End Class
