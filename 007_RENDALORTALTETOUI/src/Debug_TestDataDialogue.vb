' Collects the options for generating test data: a class from the loaded classes table, a trimmed
' series name, and boat and race counts, all exposed as read-only properties. When the selected
' class changes, the boat minimum becomes that class's current boat count.
Imports RENDALOR.TALTETO.BL

Public Class Debug_TestDataDialogue
	Private FormLoaded As Boolean

	Friend ReadOnly Property ClassKey() As Integer
		Get
			Return CInt(cmbClass.SelectedValue)
		End Get
	End Property

	Friend ReadOnly Property SeriesName() As String
		Get
			Return Trim(txtSeries.Text)
		End Get
	End Property

	Friend ReadOnly Property NumberOfBoats() As Integer
		Get
			Return CInt(nudBoats.Value)
		End Get
	End Property

	Friend ReadOnly Property NumberOfRaces() As Integer
		Get
			Return CInt(nudRaces.Value)
		End Get
	End Property

	Private Sub Debug_TestDataDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		cmbClass.DataSource = MyState.MyHRRDB.tblClasses
		' Set only after binding, because binding the DataSource raises SelectedValueChanged, and
		' the handler skips its lookup until this flag is set.
		FormLoaded = True
	End Sub

	Private Sub cmbClass_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClass.SelectedValueChanged
		If FormLoaded Then
			Dim classr As HRRDB.tblClassesRow = MyState.MyHRRDB.tblClasses.FindByClassKey(ClassKey)
			If classr IsNot Nothing Then
				nudBoats.Minimum = classr.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.SailNo).Count
			End If
		End If
	End Sub
End Class
