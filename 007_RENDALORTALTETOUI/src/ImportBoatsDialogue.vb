Imports RENDALOR.TALTETO.BL.HRRDB

Public Class ImportBoatsDialogue
    Inherits BaseDialogue

    Private oHRRDB As BL.HRRDB
    ''' <summary>
    ''' Database imports append to this list. The Excel branch replaces it with the reader's own
    ''' list.
    ''' </summary>
    Private m_BoatsToImport As New List(Of TALTETO.BL.BoatDetails)
    Private Const m_HelpKeyword As String = "Import Boats"
    ''' <summary>
    ''' Only the Excel branch sets this, so a database import leaves it at its current value, which
    ''' is False on a fresh dialogue.
    ''' </summary>
    Private m_HasClassInformation As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend ReadOnly Property BoatsToImport() As List(Of TALTETO.BL.BoatDetails)
        Get
            Return m_BoatsToImport
        End Get
    End Property

    Friend ReadOnly Property HasClassInformation() As Boolean
        Get
            Return m_HasClassInformation
        End Get
    End Property

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property


    ''' <summary>
    ''' A database import relies on ReadRENDALORFile having already loaded oHRRDB from the same
    ''' path. Here it only reads the combo's selection.
    ''' </summary>
    Protected Overrides Sub btnOK_Click(sender As Object, e As EventArgs)
        Try
            If String.Compare(txtFile.Text, String.Empty, True) <> 0 AndAlso
             My.Computer.FileSystem.FileExists(Trim(txtFile.Text)) Then

                Dim sFileExt As String = Trim(txtFile.Text)
                ' EndsWith here ignores case. A path with any other ending matches
                ' neither branch, so OK closes the dialogue with nothing imported.
                If sFileExt.EndsWith(".fennezo", StringComparison.OrdinalIgnoreCase) OrElse sFileExt.EndsWith(".hrrx", StringComparison.OrdinalIgnoreCase) Then
                    ImportFromRENDALOR()
                ElseIf sFileExt.EndsWith(".xls", StringComparison.OrdinalIgnoreCase) OrElse sFileExt.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                    Using oExcel As New ImportData.ImportBoatsfromExcel(sFileExt)
                        m_BoatsToImport = oExcel.BoatsToImport
                        m_HasClassInformation = oExcel.HasClassInformation
                    End Using
                End If
            End If
            ' The base OK handler runs whether or not a file was found or imported, so an empty or
            ' whitespace path yields an empty result instead of an error.
            MyBase.btnOK_Click(sender, e)
        Catch ex As Exception
            Misc.ErrorMessage("ImportBoatsDialogue - btnOK_Click", ex)
        End Try
    End Sub

    Private Sub btnFindFile_Click(sender As Object, e As EventArgs) Handles btnFindFile.Click
        Try
            ' The existence check guards against a path that vanished after the user picked it.
            If ofdFile.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso
             My.Computer.FileSystem.FileExists(ofdFile.FileName) Then
                txtFile.Text = ofdFile.FileName
                ' The file is loaded at once so the class combo is filled before the user presses
                ' OK. txtFile_Validated covers paths that are typed in.
                ReadRENDALORFile()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ImportBoatsDialogue - btnFindFile_Click", ex)
        End Try
    End Sub

    Private Sub ImportBoatsDialogue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The instructions come from an embedded RTF resource. The Using block closes the
            ' stream once the text box has loaded it.
            Using oStream As IO.Stream = Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.ImportBoatsInstructions.rtf")
                rtbInstructions.LoadFile(oStream, RichTextBoxStreamType.RichText)
            End Using
            Me.HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
        Catch ex As Exception
            Misc.ErrorMessage("ImportBoatsDialogue - ImportBoatsDialogue_Load", ex)
        End Try
    End Sub

    Private Sub txtFile_Validated(sender As Object, e As EventArgs) Handles txtFile.Validated
        Try
            ReadRENDALORFile()
        Catch ex As Exception
            Misc.ErrorMessage("ImportBoatsDialogue - txtFile_Validated", ex)
        End Try
    End Sub

    Private Sub ImportFromRENDALOR()
        If oHRRDB IsNot Nothing Then
            ' Only safe after ReadRENDALORFile has filled the combo and selected index 0. oHRRDB
            ' being set is taken as the sign that this happened.
            Dim nClassKey As Integer = DirectCast(cmbClassToGetBoatsFrom.SelectedItem, ClassItem).Key
            If nClassKey < 0 Then
                ' For the "(All classes)" entry, each boat keeps whatever handicap and class the
                ' BoatDetails constructor gives it.
                For Each row As tblBoatsRow In oHRRDB.tblBoats.Rows
                    m_BoatsToImport.Add(New TALTETO.BL.BoatDetails(row))
                Next
            Else
                ' The key comes from a combo filled from this same database's class list.
                Dim oClass As tblClassesRow = oHRRDB.tblClasses.FindByClassKey(nClassKey)
                ' Boats come back sorted by sail number.
                For Each boat As tblBoatsRow In oClass.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.SailNo)
                    Dim BoatDeets As New TALTETO.BL.BoatDetails(boat)
                    ' The handicap for this class is evaluated at DateTime.MaxValue and stored as
                    ' text. It replaces the constructor's value, and RacingClass is tagged with
                    ' the class name.
                    BoatDeets.Handicap = boat.GetHcapInClass(oClass, DateTime.MaxValue, Nothing).ToString
                    BoatDeets.RacingClass = oClass.Name
                    m_BoatsToImport.Add(BoatDeets)
                Next
            End If
        End If
    End Sub

    Private Sub ReadRENDALORFile()
        If String.Compare(txtFile.Text, String.Empty, False) <> 0 AndAlso
                 My.Computer.FileSystem.FileExists(Trim(txtFile.Text)) Then
            Dim curs As Cursor = Me.Cursor
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim sFileExt As String = Trim(txtFile.Text)
                If sFileExt.EndsWith(".fennezo", StringComparison.OrdinalIgnoreCase) OrElse sFileExt.EndsWith(".hrrx", StringComparison.OrdinalIgnoreCase) Then
                    ' The field is cleared before opening, so if OpenFile throws it stays Nothing.
                    ' ImportFromRENDALOR then imports nothing rather than using the previous or a
                    ' partial database.
                    oHRRDB = Nothing
                    Dim oNewDB As New BL.HRRDB
                    FileInOut.SharedFileOps.OpenFile(sFileExt, oNewDB)
                    oHRRDB = oNewDB
                    Dim listClasses As List(Of tblClassesRow) = oHRRDB.tblClasses.GetClasses(False)
                    cmbClassToGetBoatsFrom.ValueMember = "Key"
                    cmbClassToGetBoatsFrom.DisplayMember = "Name"
                    ' The list is rebuilt from scratch each time, so re-validating or picking
                    ' another file leaves no classes from an earlier database.
                    cmbClassToGetBoatsFrom.Items.Clear()
                    ' Key -1 is the "(All classes)" entry. ImportFromRENDALOR takes any key below
                    ' zero as "import every boat", so real class keys must stay non-negative.
                    cmbClassToGetBoatsFrom.Items.Add(New ClassItem(-1, "(All classes)"))
                    For Each row As tblClassesRow In listClasses
                        cmbClassToGetBoatsFrom.Items.Add(New ClassItem(row.ClassKey, row.Name))
                    Next
                    cmbClassToGetBoatsFrom.SelectedIndex = 0
                    labImportFromClass.Visible = True
                    cmbClassToGetBoatsFrom.Visible = True
                End If
            Catch
                ' The exception is rethrown for the calling handler to report, while Finally still
                ' restores the cursor the form had before the wait cursor.
                Throw
            Finally
                Me.Cursor = curs
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each item pairs a class key with its trimmed display name for the class combo.
    ''' </summary>
    Private Class ClassItem
        Public Sub New(ByVal thisClassKey As Integer, ByVal thisName As String)
            Key = thisClassKey
            Name = thisName.Trim
        End Sub

        Property Key() As Integer
        Private Property Name() As String

        ''' <summary>
        ''' Name is private, so this is what gives each combo entry its visible text.
        ''' </summary>
        Overrides Function ToString() As String
            Return Name
        End Function
    End Class

End Class
