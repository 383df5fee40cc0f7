' Lets the user tick selection flags for one boat in a grid bound to the shared
' MyState.MyHRRDB.tblSelections table, keeping the ticks in each row's Selected field rather than
' in the form. On load the grid is bound first, then the boat's SelectionFlags string is pushed
' through the SelectionFlags setter to tick the matching rows. SelectionFlags reads the ticks back
' as a string of flag letters.
Imports RENDALOR.TALTETO.BL

Public Class SelectionFlagDialogue

    Private ReadOnly m_BoatRow As BL.HRRDB.tblBoatsRow
    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "Choose Selection Flags"

    Public Sub New(ByVal rowBoat As BL.HRRDB.tblBoatsRow)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_BoatRow = rowBoat

        ' Add any initialization after the InitializeComponent() call.


    End Sub

    Private Sub btnNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNone.Click
        Try
            ' Clears the tick on every row of the shared table, not only the rows the grid shows.
            For Each dr As BL.HRRDB.tblSelectionsRow In MyState.MyHRRDB.tblSelections.Rows
                dr.Selected = False
            Next
        Catch ex As Exception
            ErrorMessage("SelectionFlagDialogue - btnNone_Click", ex)

        End Try
    End Sub

    Private Sub dgvSelFlags_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvSelFlags.CellMouseClick
        'Get existing meaning for this cell and show in a GetStringDialogue

        Try
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub
            If String.Compare(dgvSelFlags.Columns(e.ColumnIndex).Name, "colMeaning", False) <> 0 Then Exit Sub

            ' Only a right click opens the editor, so left clicks keep the grid's normal
            ' behaviour.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim strKey As String = DirectCast(dgvSelFlags.Rows(e.RowIndex).Cells("colFlag").Value, String)
                Dim strMeaning As String = DirectCast(dgvSelFlags.Rows(e.RowIndex).Cells("colMeaning").Value, String)
                Dim strPrompt As String = String.Format("Input new meaning for flag {0}", strKey)
                Using dia As New GetStringDialogue("Selection Flag", strPrompt, True, strMeaning, 80)
                    If dia.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The cell is bound, so the edited meaning is written back into the shared
                        ' tblSelections row.
                        dgvSelFlags.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dia.Value
                    End If
                End Using


            End If
        Catch ex As Exception
            ErrorMessage("SelectionFlagDialogue - dgvSelFlags_CellMouseClick", ex)

        End Try

    End Sub

    Private Sub SelectionFlagDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            dgvSelFlags.DataSource = MyState.MyHRRDB.tblSelections

            ' This must follow the binding above because the setter reaches the rows through the
            ' grid's DataSource.
            SelectionFlags = m_BoatRow.SelectionFlags

            Me.Text = String.Format("Selection flags for {0}", m_BoatRow.SailText)
            Me.HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
        Catch ex As Exception
            ErrorMessage("SelectionFlagDialogue - SelectionFlagDialogue_Load", ex)

        End Try

    End Sub

    Public Property SelectionFlags() As String
        Get
            Dim str As String = String.Empty
            For Each dr As BL.HRRDB.tblSelectionsRow In MyState.MyHRRDB.tblSelections.Rows
                ' Letters are joined in table order, so with rows A, B and C where A and C are
                ' ticked the result is "AC".
                If dr.Selected Then str &= dr.SelFlag
            Next
            Return str
        End Get
        Set(ByVal value As String)
            Dim intCount As Integer = MyState.MyHRRDB.tblSelections.Rows.Count - 1
            For i As Integer = 0 To intCount
                Dim r As BL.HRRDB.tblSelectionsRow = DirectCast(Me.dgvSelFlags.DataSource, BL.HRRDB.tblSelectionsDataTable).Rows(i)
                ' This is a substring test, so a value of "AC" ticks A and C and unticks B.
                r.Selected = value.Contains(r.SelFlag)
            Next
        End Set
    End Property

End Class
