''' <summary>
''' Shows candidate boat types in a grid with an extra first row for rejecting them all, and reports
''' the user's pick. The constructor stores the list, the Load handler fills the grid from it, and
''' the caller reads BoatTypeChosen afterwards.
''' </summary>
Public Class SelectBoatTypeDialogue

    Private ReadOnly listTypes As List(Of BL.BoatType)

    Public Sub New(ByVal theseTypes As List(Of BL.BoatType))
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A null list becomes an empty one, so Load shows only the refusal row.
        If theseTypes Is Nothing Then
            listTypes = New List(Of BL.BoatType)
        Else
            listTypes = theseTypes
        End If

    End Sub

    Private Sub SelectBoatTypeDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Row 0 holds the refusal entry and type i goes into row i + 1, so two types fill rows 1
        ' and 2.
        dgvBoatTypes.Rows.Add(listTypes.Count + 1)
        If listTypes.Count = 1 Then
            dgvBoatTypes.Rows(0).Cells(0).Value = "Not this one"
        Else
            dgvBoatTypes.Rows(0).Cells(0).Value = "None of these"
        End If
        For i As Integer = 0 To listTypes.Count - 1
            Dim t As BL.BoatType = listTypes(i)
            Dim row As DataGridViewRow = dgvBoatTypes.Rows(i + 1)
                ' The type is kept in the row's Tag so BoatTypeChosen can return it.
                row.Tag = t
                row.Cells(0).Value = t.NameWithoutConfiguration
                row.Cells(1).Value = t.Config.Category
                row.Cells(2).Value = t.Config.Persons
                row.Cells(3).Value = t.Config.Rig
                row.Cells(4).Value = t.Config.Spinnaker
                row.Cells(5).Value = t.Config.Engine
                row.Cells(6).Value = t.Config.Keel
        Next

    End Sub

    Friend ReadOnly Property BoatTypeChosen() As BL.BoatType
        Get
            Dim theBoatType As BL.BoatType = Nothing
            ' Returns Nothing when no row, several rows or row 0 is selected, so picking the
            ' refusal row reads as no choice.
            If dgvBoatTypes.SelectedRows.Count = 1 AndAlso dgvBoatTypes.SelectedRows(0).Index > 0 Then
                theBoatType = DirectCast(dgvBoatTypes.SelectedRows(0).Tag, BL.BoatType)
            End If
            Return theBoatType
        End Get
    End Property

End Class
