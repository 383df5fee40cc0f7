' Lets the user pick one of five race statuses with radio buttons and reports each change through
' RaceStatusChanged. RaceHasResults and CanValidate decide which buttons are enabled. Status
' converts between the checked button and an integer RENDALORBase.RaceStatus value in both
' directions. Change events are held back until Load has run, so a status set while the host form
' is being built raises nothing.
Option Explicit On
Option Strict On

Imports RENDALOR.TALTETO.BL

Public Class RaceStatusControl

    Public Event RaceStatusChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private m_RaceHasResults As Boolean
    Private m_CanValidate As Boolean

    ''' <summary>
    ''' Stays False until Load runs, so buttons checked during construction, including through the
    ''' Status setter, do not raise RaceStatusChanged.
    ''' </summary>
    Private LoadComplete As Boolean

    Private Sub RaceStatusControl_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadComplete = True
    End Sub

    Private Sub rb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbCancelled.CheckedChanged, _
        rbAbandoned.CheckedChanged, _
        rbNoResults.CheckedChanged, _
        rbProvisional.CheckedChanged, _
        rbValidated.CheckedChanged
        ' avoid crashes
        If Not TypeOf (sender) Is RadioButton Then
            Exit Sub
        End If

        ' Runs before the load check, so the parent container is updated even for changes made
        ' before Load.
        SharedMethods.SetBoldCheckedRadioButtons(CType(sender, RadioButton).Parent)

        If Not LoadComplete Then
            Exit Sub
        End If
        ' CheckedChanged fires for each button whose state flips, so switching from one status to
        ' another can raise this twice. The sender passed on is Nothing, so listeners should read
        ' Status.
        RaiseEvent RaceStatusChanged(Nothing, New EventArgs)
    End Sub

    Public Property RaceHasResults() As Boolean
        Private Get
            Return m_RaceHasResults
        End Get
#If VB10 Then
        Set(value As Boolean)
#Else
        Set(ByVal value As Boolean)
#End If
            m_RaceHasResults = value
            ' Enabling or disabling does not change which button is checked, so a status checked
            ' before this call can stay checked while disabled.
            rbCancelled.Enabled = Not m_RaceHasResults
            rbAbandoned.Enabled = Not m_RaceHasResults
            rbNoResults.Enabled = Not m_RaceHasResults
            rbProvisional.Enabled = m_RaceHasResults
            ' Validated also needs CanValidate, which may be set before or after this property.
            rbValidated.Enabled = m_RaceHasResults AndAlso m_CanValidate
        End Set
    End Property

    Public Property CanValidate() As Boolean
        Private Get
            Return m_CanValidate
        End Get
#If VB10 Then
        Set(value As Boolean)
#Else
        Set(ByVal value As Boolean)
#End If
            m_CanValidate = value
            ' Validated is enabled only when the race has results and validation is permitted,
            ' whichever of the two is set last.
            rbValidated.Enabled = RaceHasResults AndAlso m_CanValidate
        End Set

    End Property

    Public Property Status() As Integer
        Get
            ' If no button is checked, result keeps the enum's default zero value.
            Dim result As RENDALORBase.RaceStatus

            If rbCancelled.Checked Then
                result = RENDALORBase.RaceStatus.Cancelled
            ElseIf rbAbandoned.Checked Then
                result = RENDALORBase.RaceStatus.Abandoned
            ElseIf rbNoResults.Checked Then
                result = RENDALORBase.RaceStatus.NoResultsYet
            ElseIf rbProvisional.Checked Then
                result = RENDALORBase.RaceStatus.Provisional
            ElseIf rbValidated.Checked Then
                result = RENDALORBase.RaceStatus.Validated
            End If

            Return CInt(result)
        End Get
        Set(ByVal value As Integer)
            ' Out-of-range values are clamped first, so 99 becomes Validated and checks
            ' rbValidated. An in-range number that matches no member checks nothing and leaves the
            ' previous button checked.
            If value > RENDALORBase.RaceStatus.Validated Then
                value = RENDALORBase.RaceStatus.Validated
            ElseIf value < RENDALORBase.RaceStatus.Abandoned Then
                value = RENDALORBase.RaceStatus.Abandoned
            End If

            Select Case CType(value, RENDALORBase.RaceStatus)
                Case RENDALORBase.RaceStatus.Cancelled
                    rbCancelled.Checked = True
                Case RENDALORBase.RaceStatus.Abandoned
                    rbAbandoned.Checked = True
                Case RENDALORBase.RaceStatus.NoResultsYet
                    rbNoResults.Checked = True
                Case RENDALORBase.RaceStatus.Provisional
                    rbProvisional.Checked = True
                Case RENDALORBase.RaceStatus.Validated
                    rbValidated.Checked = True
            End Select
        End Set
    End Property

End Class
