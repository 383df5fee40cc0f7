Imports System.Reflection
Imports System.Xml
Imports RENDALOR.TALTETO.BL

''' <summary>
''' The boat-types editor (004) as the user drives it: MainForm loads the standard types, a grid
''' cell edit makes a local handicap, the grid is written out as the local-types XML and read back
''' the way "Import local types" does. The form's handlers are private, so they are reached by name.
''' </summary>
Public Class BoatTypesTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Run(form As BoatTypes.MainForm, name As String, ParamArray args() As Object) As Object
        Return GetType(BoatTypes.MainForm).GetMethod(name, Flags).Invoke(form, args)
    End Function

    ''' <summary>A loaded editor, as at start (standard types plus any LocalTypes.xml).</summary>
    Private Shared Function LoadedEditor() As BoatTypes.MainForm
        ' Load shows a message box if the dictionary fails; fail here first rather than wait on it.
        Assert.NotEmpty(New BoatTypeDictionary())
        Dim form As New BoatTypes.MainForm()
        Run(form, "MainForm_Load", form, EventArgs.Empty)
        Return form
    End Function

    Private Shared Function Cell(form As BoatTypes.MainForm, typeName As String, columnName As String) As DataGridViewCell
        Dim grid = DirectCast(Member(form, "dgvBoatTypes"), DataGridView)
        For Each row As DataGridViewRow In grid.Rows
            If CStr(row.Cells("colName").Value) = typeName Then Return row.Cells(columnName)
        Next
        Return Nothing
    End Function

    ''' <summary>Types the value into the cell and ends the edit, as the grid does.</summary>
    Private Shared Sub EditCell(form As BoatTypes.MainForm, typeName As String, columnName As String, value As String)
        Dim c = Cell(form, typeName, columnName)
        c.Value = value
        Run(form, "dgvBoatTypes_CellEndEdit", c.DataGridView, New DataGridViewCellEventArgs(c.ColumnIndex, c.RowIndex))
    End Sub

    ''' <summary>Local handicaps written by the editor and imported again keep their values and status.</summary>
    <Fact>
    Public Sub LocalTypes_SavedAndLoadedAgain_KeepTheirHandicaps()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "BoatTypesTests_LocalTypes.xml")
        Using editor = LoadedEditor()
            EditCell(editor, "Laser", "colRYAPY", "1090")                             ' overrides the standard PY 1100
            EditCell(editor, "Flying Fifteen", "colNHC", "0.850")                     ' a scheme with no standard value
            EditCell(editor, "Topper", "colSCHRS", "1.250")                           ' written as "SCHRS"

            Dim written = DirectCast(Run(editor, "ReadGridIntoLocalDom", False), XmlDocument)
            written.Save(file)
        End Using

        Dim saved As New XmlDocument()
        saved.Load(file)
        Assert.Contains("type='text/xsl'", saved.SelectSingleNode("processing-instruction('xml-stylesheet')").Value)
        Assert.Equal(3, saved.SelectNodes("/BoatTypes/BoatType").Count)   ' only types with a local handicap

        Using editor = LoadedEditor()
            ' Types > Import local types: the dictionary takes the file, then the grid is refilled.
            DirectCast(Member(editor, "myBoatTypesDictionary"), BoatTypeDictionary).AddLocalTypesToDictionary(saved)
            Run(editor, "FillGridFromDictionary")

            Dim laser = DirectCast(Cell(editor, "Laser", "colRYAPY").Value, BoatTypeHandicap)
            Assert.Equal(RENDALORBase.TypedHcapStatus.StandardPlusLocal, laser.Status)
            Assert.Equal("1090", laser.LocalHandicapString)
            Assert.Equal("1100", laser.StandardHandicapString)

            Dim ff = DirectCast(Cell(editor, "Flying Fifteen", "colNHC").Value, BoatTypeHandicap)
            Assert.Equal(RENDALORBase.TypedHcapStatus.Local, ff.Status)
            Assert.Equal("0.850", ff.LocalHandicapString)

            Dim topper = DirectCast(Cell(editor, "Topper", "colSCHRS").Value, BoatTypeHandicap)
            Assert.Equal(RENDALORBase.HcapTypes.SmallCat, topper.HcapType)
            Assert.Equal(RENDALORBase.TypedHcapStatus.Local, topper.Status)
            Assert.Equal("1.250", topper.LocalHandicapString)
        End Using
        IO.File.Delete(file)
    End Sub

    ''' <summary>Saving the local types and importing them again in the same editor leaves the standard handicaps.</summary>
    <Fact>
    Public Sub LocalTypes_SavedThenImportedInTheSameEditor_KeepTheStandardHandicaps()
        Using editor = LoadedEditor()
            EditCell(editor, "Laser", "colNHC", "0.850")
            Dim written = DirectCast(Run(editor, "ReadGridIntoLocalDom", False), XmlDocument)
            DirectCast(Member(editor, "myBoatTypesDictionary"), BoatTypeDictionary).AddLocalTypesToDictionary(written)
            Run(editor, "FillGridFromDictionary")

            Assert.Equal("1100", DirectCast(Cell(editor, "Laser", "colRYAPY").Value, BoatTypeHandicap).StandardHandicapString)
            Assert.Equal("0.850", DirectCast(Cell(editor, "Laser", "colNHC").Value, BoatTypeHandicap).LocalHandicapString)
        End Using
    End Sub

    ''' <summary>Types > New type: the persons typed into the dialogue (one digit) are the new type's.</summary>
    <Fact>
    Public Sub NewType_TakesThePersonsTyped()
        Using editor As New BoatTypes.MainForm(), answer As New Timer With {.Interval = 50}
            SetMember(editor, "SaveOnExit", False)
            editor.Show()
            AddHandler answer.Tick, Sub()
                                        For Each dlg In Application.OpenForms.OfType(Of BoatTypes.AddTypeDialogue)().ToList()
                                            answer.Stop()
                                            DirectCast(Member(dlg, "txtTypeName"), TextBox).Text = "Coracle"
                                            DirectCast(Member(dlg, "nudPersons"), NumericUpDown).Text = "2"
                                            DirectCast(Member(dlg, "btnOK"), Button).PerformClick()
                                        Next
                                    End Sub
            answer.Start()
            Run(editor, "msiNewType_Click", editor, EventArgs.Empty)
            Assert.Equal("2", Cell(editor, "Coracle", "colPersons").Value)
        End Using
    End Sub

    ''' <summary>The registry's location of BoatTypes.xml names a file that is not there: that is the error.</summary>
    <Fact>
    Public Sub BoatTypesFileFromRegistry_MissingFile_IsAnError()
        Dim key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\RENDALOR\StandardHcaps")
        Dim before = key.GetValue("Location1")
        key.SetValue("Location1", IO.Path.Combine(IO.Path.GetTempPath(), "BoatTypesTests_NoSuchFolder", "BoatTypes.xml"))
        Try
            Dim found = GetType(BoatTypes.SharedMethods).GetMethod("GetBoatTypesFileInfoFromRegistry", Any)
            Dim ex = Assert.Throws(Of TargetInvocationException)(Function() found.Invoke(Nothing, Nothing))
            Assert.Equal("The BoatTypes.xml file is not present where it should be.", ex.InnerException.Message)
        Finally
            If before Is Nothing Then key.DeleteValue("Location1") Else key.SetValue("Location1", before)
            key.Close()
        End Try
    End Sub

End Class
