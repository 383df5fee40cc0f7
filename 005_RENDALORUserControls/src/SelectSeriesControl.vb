' A user control shows a two-level tree with class nodes at the top and series nodes beneath them,
' and stores each node's check state in its ImageIndex. AddSeries finds or creates the class node
' and then the series node, and clicks toggle a node and all its descendants. After either one,
' UpdateImagesAndText recomputes every parent's state from its leaves and relabels the
' select/clear button. selectedSeries reads back the series nodes whose image is Checked. When
' limitToOneSeries is set, only leaves react to clicks and each click first clears the whole tree.
Imports RENDALOR.TALTETO.BL.HRRDB
Public Class SelectSeriesControl
  ''' <summary>
  ''' These values are written directly as ImageIndex and SelectedImageIndex, so the image a node
  ''' shows is its check state.
  ''' </summary>
  Private Enum NodeState
    Unchecked = 0
    Checked = 1
    Indeterminate = 2
  End Enum
  Public Event SeriesChanged(ByVal sender As Object, ByVal e As EventArgs)
  ''' <summary>
  ''' Read in the Load handler and in every click, so it should be set before the control loads.
  ''' </summary>
  Public Property limitToOneSeries As Boolean
  ''' <summary>
  ''' Matches an existing top-level node by reference to the same row object, and otherwise appends
  ''' a new one. A Nothing row yields Nothing.
  ''' </summary>
  Private Function AddClass(ByVal thisClass As tblClassesRow) As TreeNode
    Dim thisClassTree As TreeNode = Nothing
    If Not thisClass Is Nothing Then
      Dim found As Boolean = False
      For Each cn As TreeNode In tvcMain.Nodes
        If CType(cn.Tag, tblClassesRow) Is thisClass Then
          found = True
          thisClassTree = cn
          Exit For
        End If
      Next
      If Not found Then
        thisClassTree = New TreeNode(thisClass.Name) With {.Tag = thisClass}
        tvcMain.Nodes.Add(thisClassTree)
      End If
    End If
    Return thisClassTree
  End Function
  ''' <summary>
  ''' For a series already in the tree only its image is reset to match setCheckMark. A Nothing
  ''' series still triggers the refresh and returns Nothing.
  ''' </summary>
  Public Function AddSeries(ByVal thisSeries As tblSeriesRow, ByVal setCheckMark As Boolean) As TreeNode
    Dim thisSeriesTree As TreeNode = Nothing
    If Not thisSeries Is Nothing Then
      Dim thisClassTree As TreeNode = AddClass(thisSeries.tblClassesRow)
      Dim found As Boolean = False
      For Each cn As TreeNode In thisClassTree.Nodes
        If CType(cn.Tag, tblSeriesRow) Is thisSeries Then
          found = True
          If setCheckMark Then
            cn.ImageIndex = NodeState.Checked
          Else
            cn.ImageIndex = NodeState.Unchecked
          End If
          thisSeriesTree = cn
          Exit For
        End If
      Next
      If Not found Then
        thisSeriesTree = New TreeNode(thisSeries.Name) With {.Tag = thisSeries, .Checked = setCheckMark}
        If setCheckMark Then
          thisSeriesTree.ImageIndex = NodeState.Checked
        Else
          thisSeriesTree.ImageIndex = NodeState.Unchecked
        End If
        thisClassTree.Nodes.Add(thisSeriesTree)
      End If
    End If
    ' Refreshing after the insert keeps parents consistent: a checked series added beside
    ' unchecked siblings turns its class node Indeterminate.
    UpdateImagesAndText()
    Return thisSeriesTree
  End Function
  Public Sub ExpandAll()
    tvcMain.ExpandAll()
  End Sub
  ''' <summary>
  ''' Searches only the second level, stops at the first match, and does nothing if the series is
  ''' absent.
  ''' </summary>
  Public Sub showSeries(ByVal thisSeries As tblSeriesRow)
    Dim found As Boolean = False
    For Each fatherNode As TreeNode In tvcMain.Nodes
      For Each childNode As TreeNode In fatherNode.Nodes
        If CType(childNode.Tag, tblSeriesRow) Is thisSeries Then
          fatherNode.ExpandAll()
          childNode.EnsureVisible()
          found = True
          Exit For
        End If
      Next
      If found Then
        Exit For
      End If
    Next
  End Sub

  ''' <summary>
  ''' Builds a new list on each read, in tree order, from second-level nodes only, so a class node's
  ''' own state never adds anything.
  ''' </summary>
  Public ReadOnly Property selectedSeries As List(Of tblSeriesRow)
    Get
      Dim output As New List(Of tblSeriesRow)
      For Each fatherNode As TreeNode In tvcMain.Nodes
        For Each childNode As TreeNode In fatherNode.Nodes
          If childNode.ImageIndex = NodeState.Checked Then
            output.Add(CType(childNode.Tag, tblSeriesRow))
          End If
        Next
      Next
      Return output
    End Get
  End Property
  ''' <summary>
  ''' An empty tree counts as all checked because no node fails the test.
  ''' </summary>
  Private Shared Function AreAllChecked(ByVal thisTree As TreeView) As Boolean
    Dim success As Boolean = True
    For Each thisNode As TreeNode In thisTree.Nodes
      Dim nodeSelected As Boolean = AreAllChecked(thisNode)
      If Not nodeSelected Then
        success = False
        Exit For
      End If
    Next
    Return success
  End Function
  ''' <summary>
  ''' Leaves pass whatever their own image. For a parent, each child must show Checked and pass
  ''' recursively, but the node's own image is never examined.
  ''' </summary>
  Private Shared Function AreAllChecked(ByVal thisNode As TreeNode) As Boolean
    Dim success As Boolean = True
    For Each thisChildNode As TreeNode In thisNode.Nodes
      If thisChildNode.ImageIndex = NodeState.Checked Then
        If Not AreAllChecked(thisChildNode) Then
          success = False
          Exit For
        End If
      Else
        success = False
      End If
    Next
    Return success
  End Function
  Private Sub btnChangeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeAll.Click
    ' The button's label decides the action: "Clear all" starts with "C" and clears, while "Select
    ' all" selects, so the label strings in SetButtonText must keep that letter difference.
    If btnChangeAll.Text.StartsWith("C") Then
      SetAll(tvcMain, False)
    Else
      SetAll(tvcMain, True)
    End If
    SetButtonText()
    RaiseEvent SeriesChanged(Nothing, New System.EventArgs)
  End Sub

  Private Sub RENDALORTreeViewControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    btnChangeAll.Visible = Not limitToOneSeries
    SetButtonText()
  End Sub
  ''' <summary>
  ''' Sets each root and then hands it to the node overload, which covers its descendants.
  ''' </summary>
  Private Shared Sub SetAll(ByVal thisTree As TreeView, ByVal Checked As Boolean)
    For Each thisNode As TreeNode In thisTree.Nodes
      If Checked Then
        thisNode.ImageIndex = NodeState.Checked
        thisNode.SelectedImageIndex = NodeState.Checked
      Else
        thisNode.ImageIndex = NodeState.Unchecked
        thisNode.SelectedImageIndex = NodeState.Unchecked
      End If
      SetAll(thisNode, Checked)
    Next
  End Sub
  ''' <summary>
  ''' Both image indices are set, so selecting a node with the mouse does not swap in a different
  ''' image.
  ''' </summary>
  Private Shared Sub SetAll(ByVal thisNode As TreeNode, ByVal Checked As Boolean)
    If Checked Then
      thisNode.ImageIndex = NodeState.Checked
      thisNode.SelectedImageIndex = NodeState.Checked
    Else
      thisNode.ImageIndex = NodeState.Unchecked
      thisNode.SelectedImageIndex = NodeState.Unchecked
    End If
    For Each thisChildNode As TreeNode In thisNode.Nodes
      If Checked Then
        thisChildNode.ImageIndex = NodeState.Checked
        thisChildNode.SelectedImageIndex = NodeState.Checked
      Else
        thisChildNode.ImageIndex = NodeState.Unchecked
        thisChildNode.SelectedImageIndex = NodeState.Unchecked
      End If
      SetAll(thisChildNode, Checked)
    Next
  End Sub
  Private Sub SetButtonText()
    If AreAllChecked(tvcMain) Then
      btnChangeAll.Text = "Clear all"
    Else
      btnChangeAll.Text = "Select all"
    End If
  End Sub
  ''' <summary>
  ''' Visits roots only; GetNodeState recurses and writes each parent's image as it returns.
  ''' </summary>
  Private Shared Sub SetImages(ByVal thisTree As TreeView)
    For Each thisNode As TreeNode In thisTree.Nodes
      thisNode.ImageIndex = GetNodeState(thisNode)
      thisNode.SelectedImageIndex = thisNode.ImageIndex
    Next
  End Sub
  ''' <summary>
  ''' Leaves report their stored image. Parents are Unchecked only if every child is Unchecked, and
  ''' Checked only if every child is Checked. For example, children Checked and Unchecked give
  ''' Indeterminate, and so does a single Indeterminate child.
  ''' </summary>
  Private Shared Function GetNodeState(ByVal thisNode As TreeNode) As NodeState
    If thisNode.Nodes.Count <= 0 Then
      Return CType(thisNode.ImageIndex, NodeState)
    End If
    Dim checkedChildren As Integer = 0
    Dim uncheckedChildren As Integer = 0
    Dim partCheckedChildren As Integer = 0
    For Each thisChildNode As TreeNode In thisNode.Nodes
      Select Case GetNodeState(thisChildNode)
        Case NodeState.Unchecked
          uncheckedChildren += 1
        Case NodeState.Checked
          checkedChildren += 1
        Case NodeState.Indeterminate
          partCheckedChildren += 1
      End Select
    Next
    Dim totalChildren As Integer = checkedChildren + uncheckedChildren + partCheckedChildren
    Dim parentState As NodeState
    If uncheckedChildren = totalChildren Then
      parentState = NodeState.Unchecked
    ElseIf checkedChildren = totalChildren Then
      parentState = NodeState.Checked
    Else
      parentState = NodeState.Indeterminate
    End If
    thisNode.ImageIndex = parentState
    thisNode.SelectedImageIndex = thisNode.ImageIndex
    Return parentState
  End Function

  Private Sub TreeViewControl_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvcMain.NodeMouseClick
    If e.Button = Windows.Forms.MouseButtons.Left Then
      ' In single-series mode a click on a class node is ignored entirely.
      If (Not limitToOneSeries) OrElse (e.Node.Nodes.Count <= 0) Then
        If limitToOneSeries Then
          SetAll(tvcMain, False)
        End If
        ' Clicking an Indeterminate parent checks everything under it, and clicking a Checked node
        ' clears its subtree.
        If e.Node.ImageIndex = NodeState.Unchecked OrElse e.Node.ImageIndex = NodeState.Indeterminate Then
          SetAll(e.Node, True)
        Else
          SetAll(e.Node, False)
        End If
        e.Node.SelectedImageIndex = e.Node.ImageIndex
        ' Ancestors of the clicked node are recomputed here, because SetAll only touched the node
        ' and its descendants.
        UpdateImagesAndText()
        RaiseEvent SeriesChanged(Nothing, New System.EventArgs)
      End If
    End If
  End Sub
  Private Sub UpdateImagesAndText()
    SetImages(tvcMain)
    SetButtonText()
  End Sub
End Class
