' Asks the user for a whole number, mirroring the decimal dialogue. The constructor stores the
' caption, prompt, cancel option and starting value, the Load handler applies them, and Value
' returns the spinner's value as an Integer. It uses the same "Get number" help keyword, and the
' spinner's decimal places and step are left as the form defines them.
Imports RENDALOR.TALTETO.BL

Public Class GetNumberDialogue
    Inherits BaseDialogue

    Private ReadOnly bAllowCancel As Boolean = True

    Private Const m_HelpKeyword As String = "Get number"

    Private ReadOnly m_InitialValue As Integer

    Private ReadOnly sHeader As String = String.Empty

    Private ReadOnly sMessage As String = String.Empty

    Public Sub New(ByVal thisHeader As String, _
                    ByVal thisMessage As String, _
                    ByVal AllowCancel As Boolean, _
                    ByVal InitialValue As Integer)
        sHeader = thisHeader
        sMessage = thisMessage
        bAllowCancel = AllowCancel
        m_InitialValue = InitialValue
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub GetStringDialogue_Load(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles MyBase.Load

        Try

            Me.Text = If(String.IsNullOrEmpty(sHeader), State.MyAssemblyInfo.ProductName, sHeader)

            If String.IsNullOrEmpty(sMessage) Then Throw New RendalorException("No message supplied for the string input dialogue")
            Me.txtMessage.Text = sMessage
            Me.Value = m_InitialValue
            ' Without a cancel option, the OK button moves into the Cancel button's place and
            ' Cancel is hidden.
            If Not bAllowCancel Then
                Me.btnOK.Left = Me.btnCancel.Left
                Me.btnCancel.Visible = False
            End If

            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

        Catch ex As Exception
            Misc.ErrorMessage("GetNumberDialogue - GetStringDialogue_Load", ex)
        End Try

    End Sub

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Public Property Value() As Integer
        Get
            TakeTypedNumbers(Me.nudNumber)
            ' CInt rounds any fractional part of the spinner's Decimal value to the nearest whole
            ' number, taking the even one on a tie, so 2.5 returns 2.
            Return CInt(Me.nudNumber.Value)
        End Get
        Set(ByVal value As Integer)
            ' Clamping keeps the assignment inside the spinner's range. The Integer is widened to
            ' Decimal for each comparison.
            If value < Me.nudNumber.Minimum Then
                Me.nudNumber.Value = Me.nudNumber.Minimum
            ElseIf value > Me.nudNumber.Maximum Then
                Me.nudNumber.Value = Me.nudNumber.Maximum
            Else
                Me.nudNumber.Value = value
            End If
        End Set
    End Property


End Class
