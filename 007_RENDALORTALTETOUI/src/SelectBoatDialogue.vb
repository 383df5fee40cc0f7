''' <summary>
''' Lets the user pick one of the supplied boat rows or decline. Load fills the list box and leaves
''' OK disabled until the selection changes. After the dialogue closes, the caller reads BoatChosen,
''' and cancelling clears the selection so that BoatChosen returns Nothing.
''' </summary>
Public Class SelectBoatDialogue

    Public Sub New(ByVal theseBoats As List(Of BL.HRRDB.tblBoatsRow))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.boatList = theseBoats

    End Sub
    Private ReadOnly boatList As List(Of BL.HRRDB.tblBoatsRow)


    Private Sub SelectBoatDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnOK.Enabled = False

        ' A null or empty list closes the dialogue at once with Cancel, so BoatChosen then gives
        ' Nothing.
        If Me.boatList Is Nothing OrElse Me.boatList.Count <= 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        Else
            For Each aBoat As BL.HRRDB.tblBoatsRow In Me.boatList
                Me.lbBoats.Items.Add(aBoat)
            Next
        End If
        Me.lbBoats.SelectedItem = Nothing

        ' When there is a single boat, it is preselected so the user only has to confirm it.
        If Me.boatList.Count = 1 Then
            Me.lbBoats.SelectedItem = Me.lbBoats.Items(0)
            Me.Text = "Could it be this boat?"
            Me.labHeader.Text = "If it is this boat click OK, else click cancel."
        Else
            Me.Text = "Could it be one of these boats?"
            Me.labHeader.Text = "If it is one of these select it and click OK, else click cancel."
        End If
    End Sub


    Public ReadOnly Property BoatChosen() As BL.HRRDB.tblBoatsRow
        Get
            ' The String check keeps a text item in the list box from being cast, so only a boat
            ' row is ever returned.
            If Not Me.lbBoats.SelectedItem Is Nothing AndAlso Not TypeOf (Me.lbBoats.SelectedItem) Is String Then
                Return DirectCast(Me.lbBoats.SelectedItem, BL.HRRDB.tblBoatsRow)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Protected Overrides Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.lbBoats.SelectedItem = Nothing
        MyBase.btnCancel_Click(sender, e)
    End Sub

    Private Sub lbBoats_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbBoats.SelectedValueChanged
        Me.btnOK.Enabled = True
    End Sub
End Class
