' Collects a boat type name and configuration choices and builds a BoatType from them for the
' caller. OK closes with DialogResult OK only when the trimmed name is non-empty; otherwise it
' closes as Cancel. The caller is expected to check the result, then read NewBoatType, whose
' private helper properties read the current control values. On load, every combo box starts at
' its first item, and name suggestions come from the open MainForm.
Imports RENDALOR.TALTETO.BL
Imports FENNEZO2Logic = RENDALOR.TALTETO.BL

''' <summary>
''' Dialog to add a single boat type
''' </summary>
Public Class AddTypeDialogue
    Private Function InputsOK() As Boolean
        Dim isValid As Boolean = True

        ' A name of only spaces trims to length 0 and fails, e.g. "   " gives length 0.
        If Trim(txtTypeName.Text).Length < 1 Then
            isValid = False
        End If
        Return isValid
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If InputsOK() Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' Invalid input does not keep the dialog open; the caller sees the same result as
            ' pressing Cancel.
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

#Region "Properties"
    Private ReadOnly Property Category() As String
        Get
            ' VB's Trim returns an empty string for Nothing, so no selection yields "" rather than
            ' an error.
            Return Trim(CType(cmbCategory.SelectedItem, String))
        End Get
    End Property

    Private ReadOnly Property Engine() As String
        Get
            Return Trim(CType(cmbEngine.SelectedItem, String))
        End Get
    End Property

    Private ReadOnly Property Keel() As String
        Get
            Return Trim(CType(cmbKeel.SelectedItem, String))
        End Get
    End Property

    Private ReadOnly Property Persons() As Integer
        Get
            TakeTypedNumbers(nudPersons)
            ' Convert.ToInt32 rounds the decimal value to even, e.g. 2.5 becomes 2, and Math.Max
            ' turns any negative into 0.
            Return Math.Max(Convert.ToInt32(nudPersons.Value), 0)
        End Get
    End Property

    Private ReadOnly Property Rig() As String
        Get
            Return Trim(CType(cmbRig.SelectedItem, String))
        End Get
    End Property

    Private ReadOnly Property Spinnaker() As String
        Get
            Return Trim(CType(cmbSpinnaker.SelectedItem, String))
        End Get
    End Property

    Private ReadOnly Property TypeName() As String
        Get
            Return Trim(txtTypeName.Text)
        End Get
    End Property

    ''' <summary>
    ''' Returns a new boat type built from the entered values
    ''' </summary>
    Friend ReadOnly Property NewBoatType() As FENNEZO2Logic.BoatType
        Get
            ' Arguments are passed positionally, so their order must match the BoatConfiguration
            ' constructor; the new type starts with no handicaps.
            Dim boatConfiguration As New BoatConfiguration(Keel, Engine, Rig, Spinnaker, Persons, Category)

            Return New RENDALOR.TALTETO.BL.BoatType(TypeName, boatConfiguration, New List(Of BoatTypeHandicap))
        End Get
    End Property

#End Region

    Private Sub AddTypeDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialise
        cmbCategory.SelectedIndex = 0
        cmbEngine.SelectedIndex = 0
        cmbKeel.SelectedIndex = 0
        cmbRig.SelectedIndex = 0
        cmbSpinnaker.SelectedIndex = 0

        ' If no form named "MainForm" is open, the cast yields Nothing and the next line throws.
        Dim openMainForm As MainForm = CType(Application.OpenForms("MainForm"), MainForm)
        txtTypeName.AutoCompleteCustomSource = openMainForm.ExistingTypes

        'Load the help instructions
        Try
            ' Any failure, including a resource name that is not found, shows a fallback message
            ' instead.
            rtbInstructions.LoadFile(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("BoatTypes.AddBoatTypeInstructions.rtf"), RichTextBoxStreamType.RichText)
        Catch ex As Exception
            rtbInstructions.Text = "Could not load instructions."
        End Try

    End Sub
End Class
