' Asks the user for a decimal number through the nudNumber spinner. The constructor only stores
' the caption, prompt, cancel option, starting value and number of decimal places. The Load
' handler then applies them to the controls, so none of them show until the form loads. Callers
' read the answer through Value, which first passes the spinner to TakeTypedNumbers.
Imports RENDALOR.TALTETO.BL

Public Class GetDecimalNumberDialogue
    Inherits BaseDialogue

    Private ReadOnly bAllowCancel As Boolean = True

    Private Const m_HelpKeyword As String = "Get number"

    Private ReadOnly m_InitialValue As Decimal

    Private ReadOnly sHeader As String = String.Empty

    Private ReadOnly sMessage As String = String.Empty

    Private ReadOnly m_DecimalPlaces As Integer

    Public Sub New(ByVal thisHeader As String, _
             ByVal thisMessage As String, _
             ByVal AllowCancel As Boolean, _
             ByVal InitialValue As Decimal, _
             ByVal DecimalPlaces As Integer)

        sHeader = thisHeader
        sMessage = thisMessage
        bAllowCancel = AllowCancel
        m_InitialValue = InitialValue
        m_DecimalPlaces = DecimalPlaces

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub GetStringDialogue_Load(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles MyBase.Load

        Try

            Me.Text = If(String.IsNullOrEmpty(sHeader), State.MyAssemblyInfo.ProductName, sHeader)

            ' A missing prompt throws, and the catch below reports it. The starting value, cancel
            ' button and decimal settings after this line then stay as the form defines them.
            If String.IsNullOrEmpty(sMessage) Then Throw New RendalorException("No message supplied for the string input dialogue")
            Me.txtMessage.Text = sMessage
            Me.Value = m_InitialValue
            If Not bAllowCancel Then
                Me.btnOK.Left = Me.btnCancel.Left
                Me.btnCancel.Visible = False
            End If

            If m_DecimalPlaces > 0 Then
                nudNumber.DecimalPlaces = m_DecimalPlaces
                ' The step matches the smallest shown digit: with 2 places, 10 ^ 2 is 100 and 1 /
                ' 100 gives 0.01. This is computed as a Double and then converted to Decimal.
                nudNumber.Increment = CDec(1 / 10 ^ m_DecimalPlaces)
            Else
                nudNumber.DecimalPlaces = 0
                nudNumber.Increment = 1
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

    Public Property Value() As Decimal
        Get
            TakeTypedNumbers(Me.nudNumber)
            Return Me.nudNumber.Value
        End Get
        Set(ByVal value As Decimal)
            ' Out-of-range values are clamped rather than assigned, because NumericUpDown rejects
            ' a Value outside Minimum to Maximum. With a Maximum of 100, setting 150 stores 100.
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
