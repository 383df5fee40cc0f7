Public Class SelectClassDialogue

    Private ReadOnly ClassList As List(Of BL.HRRDB.tblClassesRow)
    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "Select class"
    Private ReadOnly booPreselectClasses As Boolean

    Public Sub New(ByVal thisClassList As List(Of BL.HRRDB.tblClassesRow), ByVal PreselectClasses As Boolean, _
                   ByVal AllowMultipleSelections As Boolean, ByVal Title As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ClassList = thisClassList
        dgvClasses.AutoGenerateColumns = False
        dgvClasses.MultiSelect = AllowMultipleSelections
        ' Replaces the designer's tblClasses binding, so the grid shows only the rows passed in.
        bsClasses.DataSource = ClassList
        ' Mono's grid keeps the columns of the list it was first bound to, so it is bound again.
        dgvClasses.DataSource = Nothing
        dgvClasses.DataSource = bsClasses
        booPreselectClasses = PreselectClasses
        Me.Text = Title

        ' Add any initialization after the InitializeComponent() call.


    End Sub

    Private Sub dgvClasses_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClasses.CellClick
        Try
            ' Single-choice mode only. When multiple selections are allowed, every tick stays as
            ' the user set it.
            If e.RowIndex < 0 OrElse dgvClasses.MultiSelect Then Exit Sub
            ' Case-sensitive match on the column name. Clicks on other columns leave the ticks
            ' alone.
            If String.Compare(dgvClasses.Columns(e.ColumnIndex).Name, "colSelected", False) <> 0 Then Exit Sub

            'Here if clicked on the Selected checkbox - set all others to unselected
            For i As Integer = 0 To dgvClasses.Rows.Count - 1
                ' The clicked row keeps whatever state the grid's own toggle gives it.
                If i = e.RowIndex Then Continue For
                Dim cb As DataGridViewCheckBoxCell = dgvClasses.Rows(i).Cells("colSelected")
                cb.Value = False

            Next
        Catch ex As Exception
            ErrorMessage("SelectClassDialogue - dgvClasses_CellClick", ex)

        End Try

    End Sub

    Private Sub SelectClassDialogue_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Cancel or closing the window clears Selected on every row of the shared tblClasses
            ' table, not only the listed rows.
            If Me.DialogResult = Windows.Forms.DialogResult.OK Then Exit Sub

            'Here if the dialogue has been cancelled, or the user has clicked the Red Cross - set all to unselected.
            For Each dr As BL.HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.Rows
                dr.Selected = False
            Next


        Catch ex As Exception
            ErrorMessage("SelectClassDialogue - SelectClassDialogue_FormClosing", ex)

        End Try

    End Sub

    Private Sub SelectClassDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Without preselection, ticks left on the rows from earlier use are cleared before the
            ' grid shows them.
            If Not booPreselectClasses Then
                For Each x As BL.HRRDB.tblClassesRow In ClassList
                    x.Selected = False
                Next
            End If
            Me.HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
        Catch ex As Exception
            ErrorMessage("SelectClassDialogue - SelectClassDialogue_Load", ex)

        End Try
    End Sub
    Public ReadOnly Property ClassesSelected() As List(Of BL.HRRDB.tblClassesRow)

        Get
            Dim l As New List(Of BL.HRRDB.tblClassesRow)
            For Each dr As DataGridViewRow In dgvClasses.Rows
                ' Walks the grid rather than ClassList, so the result follows grid row order. An
                ' empty list means nothing was ticked.
                Dim x As BL.HRRDB.tblClassesRow = DirectCast(dr.DataBoundItem, DataRow)
                If x.Selected Then l.Add(x)

            Next
            Return l
        End Get
    End Property

End Class
