' Lets the user build tandem series by dragging from a tree of real (non-tandem) series and races
' onto a tree of tandem series, and lets them manage those tandem series through menus. Both trees
' are rebuilt from MyState.MyHRRDB with the same three levels (class, series and race), and each
' node's Tag holds the matching row. Handlers decide what a node is by how many parents it has,
' and cast its Tag to match. Selecting a node in the tandem tree sets three selection fields,
' which the context menu and the rename and delete commands read. Drops turn a DraggedEvent into
' tandem series, races or heats according to the target level and the Shift key, and selecting a
' race in either tree highlights its linked races in the other through tblTandemRaceLinks.
Option Explicit On
Option Strict On

Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.Outputs

Public Class AdminTandemForm
  Inherits MDIChildBaseForm

  ''' <summary>
  ''' Drag payload for the real-races tree. Built from a series, it holds only that series. Built
  ''' from a race, it holds the race and the race's own series, so draggedSeries is set in both
  ''' cases and only draggedRace tells them apart. Its type is also the data format that the tandem
  ''' tree checks for on DragEnter and DragDrop.
  ''' </summary>
  Private Class DraggedEvent
    Private ReadOnly m_draggedRace As tblRacesRow
    Private ReadOnly m_draggedSeries As tblSeriesRow

    Public Sub New(ByVal thisSeries As tblSeriesRow)
      m_draggedSeries = thisSeries
      m_draggedRace = Nothing
    End Sub

    ''' <summary>
    ''' Also records the race's parent series. The drop handler tests draggedRace before
    ''' draggedSeries, so a race drag is never handled as a series drag.
    ''' </summary>
    Public Sub New(ByVal thisRace As tblRacesRow)
      m_draggedRace = thisRace
      m_draggedSeries = thisRace.tblSeriesRow
    End Sub

    Public ReadOnly Property draggedRace() As tblRacesRow
      Get
        Return m_draggedRace
      End Get
    End Property

    Public ReadOnly Property draggedSeries() As tblSeriesRow
      Get
        Return m_draggedSeries
      End Get
    End Property
  End Class

#Region "Form level fields"
  ''' <summary>
  ''' Node colours: blue for classes, green for real series, red for tandem series, and a light red
  ''' for races linked to the race selected in the other tree.
  ''' </summary>
  Private ReadOnly Colour_ClassNode As Color = Color.Blue
  ''' <summary>
  ''' Set when the field initialiser runs, which is before InitializeComponent in the constructor,
  ''' so it holds the form's ForeColor as it was at that moment. SetRaceNodeForeColours uses it to
  ''' undo link highlighting.
  ''' </summary>
  Private ReadOnly Colour_RaceNode As Color = Me.ForeColor
  Private ReadOnly Colour_CorrespondingRaceNode As Color = Color.FromArgb(255, 127, 127)
  Private ReadOnly Colour_RealSeriesNode As Color = Color.FromArgb(0, 127, 0)
  Private ReadOnly Colour_TandemSeriesNode As Color = Color.Red

  ''' <summary>
  ''' Returned by HelpKeyword and registered with the MDI form's help provider when the form loads.
  ''' </summary>
  Private Const m_HelpKeyword As String =  "Tandem"
  ''' <summary>
  ''' Current selection in the tandem tree, written only by tvTandemRaces_AfterSelect. When a race
  ''' is set, the series and class are its parents; when a series is set, the class is its class;
  ''' selecting a class clears the other two. The context menu, SetupForm and the rename and delete
  ''' commands all read these fields.
  ''' </summary>
  Private TandemClassSelected As tblClassesRow
  Private TandemRaceSelected As tblRacesRow
  Private TandemSeriesSelected As tblSeriesRow
#End Region

#Region "Constructor"
  Public Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub
#End Region

#Region "Form level methods"
  ''' <summary>
  ''' Looks only at the second level of the tandem tree, where series nodes sit, and matches the Tag
  ''' to this exact row with Is. Returns Nothing for a null or non-tandem series or when no node
  ''' matches, so callers must check the result before using it. If several nodes matched, the last
  ''' one found would be returned.
  ''' </summary>
  Private Function FindTandemSeriesNode(ByVal thisSeries As tblSeriesRow) As TreeNode
    Dim rv As TreeNode = Nothing

    If thisSeries IsNot Nothing AndAlso thisSeries.IsTandem Then
      For Each ClassNode As TreeNode In tvTandemRaces.Nodes
        For Each TandemNode As TreeNode In ClassNode.Nodes
          If DirectCast(TandemNode.Tag, tblSeriesRow) Is thisSeries Then
            rv = TandemNode
          End If
        Next TandemNode
      Next ClassNode
    End If

    Return rv
  End Function

  Private Sub AdminTandemSeriesForm_Load(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles Me.Load
    Try
      ' Runs before the trees are filled, so the rows they show are read after pending changes
      ' have been accepted.
      MyState.MyHRRDB.AcceptChanges()

      ' The instructions panel is filled from an RTF file embedded as a manifest resource. The
      ' name must match the embedded resource exactly, or the load falls through to the Catch
      ' below.
      Me.rtbInstructions.LoadFile _
          (Misc.GetManifestResourceStream _
              ("RENDALOR.TALTETO.UI.TandemInstructions.rtf"), _
           RichTextBoxStreamType.RichText)

      ' Both trees read the same data: the real tree shows only non-tandem series and the tandem
      ' tree only tandem ones.
      Me.PopulateRealRaceTreeViewControl()
      Me.PopulateTandemRaceTreeViewControl()
      ' Points F1 help on the MDI parent form at this form's keyword.
      My.Forms.MDIform.HelpProvider1.SetHelpKeyword _
          (My.Forms.MDIform, HelpKeyword)
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - AdminTandemSeriesForm_Load", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Commits through RENDALORAcceptChanges and closes the form before passing on to the base
  ''' implementation.
  ''' </summary>
  Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, _
                                                 ByVal e As System.EventArgs)
    MyState.MyHRRDB.RENDALORAcceptChanges()
    Me.Close()
    MyBase.btnBaselineRight_Click(sender, e)
  End Sub

  ''' <summary>
  ''' Shows only the commands that fit the selected level. Example: with a class node selected, only
  ''' New shows; with a series node, Delete series and Change name show; with a race node, only
  ''' Delete race shows; with nothing selected, all four are hidden. SetupForm sets the captions of
  ''' these items.
  ''' </summary>
  Private Sub cmsTandemSeries_Opening(ByVal sender As System.Object, _
                                      ByVal e As System.ComponentModel.CancelEventArgs) _
                                      Handles cmsTandemSeries.Opening
    Try
      Me.cmsiNewTandemSeries.Visible _
          = (Me.TandemClassSelected IsNot Nothing AndAlso Me.TandemSeriesSelected Is Nothing)

      Me.cmsiDeleteTandemSeries.Visible _
          = (Me.TandemClassSelected IsNot Nothing AndAlso Me.TandemSeriesSelected IsNot Nothing AndAlso Me.TandemRaceSelected Is Nothing)
      Me.cmsiDeleteTandemRace.Visible _
          = (Me.TandemClassSelected IsNot Nothing AndAlso Me.TandemSeriesSelected IsNot Nothing AndAlso Me.TandemRaceSelected IsNot Nothing)

      Me.cmsiChangeTandemSeriesName.Visible _
          = (Me.TandemClassSelected IsNot Nothing AndAlso Me.TandemSeriesSelected IsNot Nothing AndAlso Me.TandemRaceSelected Is Nothing)
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - cmsTandemSeries_Opening", ex)
    End Try
  End Sub


  Private Sub cmsiChangeTandemSeriesName_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles cmsiChangeTandemSeriesName.Click
    ' The guard repeats the visibility rule from cmsTandemSeries_Opening. The edited name is
    ' stored by tvTandemRaces_AfterLabelEdit.
    Try
      If Me.TandemClassSelected IsNot Nothing AndAlso Me.TandemSeriesSelected IsNot Nothing AndAlso Me.TandemRaceSelected Is Nothing Then
        Me.FindTandemSeriesNode(Me.TandemSeriesSelected).BeginEdit()
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - cmsiChangeTandemSeriesName_Click", ex)
    End Try
  End Sub

  Private Sub cmsiDeleteTandemRace_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles cmsiDeleteTandemRace.Click
    Try
      If Me.TandemRaceSelected IsNot Nothing Then
        ' The prompt names the class, series and race from the selection fields, which
        ' tvTandemRaces_AfterSelect fills together whenever a race is selected.
        Dim strMsg As String = String.Format("Delete tandem class {0}", Me.TandemClassSelected.Name) + _
                               String.Format(", series {0}", Me.TandemSeriesSelected.Name) + _
                               String.Format(", race {0}", Me.TandemRaceSelected.Name)
        Dim strCap As String = State.MyAssemblyInfo.ProductName

        ' Button2 is Cancel, so pressing Enter at the prompt does not delete anything.
        If MessageBox.Show(strMsg, strCap, MessageBoxButtons.OKCancel, _
                           MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
          ' The series is kept in a local so it can be stamped and reselected after the race row
          ' is deleted and both trees are rebuilt.
          Dim thisSeries As tblSeriesRow = Me.TandemSeriesSelected

          ' Order matters: delete the row, commit, stamp the parent series, then rebuild both
          ' trees from the changed data.
          Me.TandemRaceSelected.Delete()
          MyState.MyHRRDB.RENDALORAcceptChanges()
          MyState.MyHRRDB.SetLastUpdatedDate(thisSeries)

          Me.PopulateRealRaceTreeViewControl()
          Me.PopulateTandemRaceTreeViewControl()
          ' Reselecting and expanding the series node leaves the user looking at its remaining
          ' races. The lookup can return Nothing, hence the check.
          Dim nodSeries As TreeNode = Me.FindTandemSeriesNode(thisSeries)

          If nodSeries IsNot Nothing Then
            Me.tvTandemRaces.SelectedNode = nodSeries
            Me.tvTandemRaces.SelectedNode.Expand()
          End If
        End If
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - cmsiDeleteTandemRace_Click", ex)
    End Try
  End Sub

  Private Sub cmsiDeleteTandemSeries_Click(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles cmsiDeleteTandemSeries.Click
    Try
      If Me.TandemSeriesSelected IsNot Nothing Then
        Dim strMsg As String = String.Format("Delete tandem class {0}", Me.TandemClassSelected.Name) + _
                               String.Format(", series {0}", Me.TandemSeriesSelected.Name)
        Dim strCap As String = State.MyAssemblyInfo.ProductName

        If MessageBox.Show(strMsg, strCap, MessageBoxButtons.OKCancel, _
                           MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
          ' Deletes the series row, commits with AcceptChanges and rebuilds both trees. No node is
          ' reselected afterwards.
          Me.TandemSeriesSelected.Delete()
          MyState.MyHRRDB.AcceptChanges()

          Me.PopulateRealRaceTreeViewControl()
          Me.PopulateTandemRaceTreeViewControl()
        End If
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - cmsiDeleteTandemSeries_Click", ex)
    End Try
  End Sub

  Private Sub msiClose_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles msiClose.Click
    Try
      ' Closing from the menu commits the same way as the baseline button.
      MyState.MyHRRDB.RENDALORAcceptChanges()
      Me.Close()
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - msiClose_Click", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Handles both the context-menu and the main-menu New items. The main-menu item has no
  ''' visibility rule, so a selected class is checked for explicitly.
  ''' </summary>
  Private Sub NewTandemSeries_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles cmsiNewTandemSeries.Click, msiNewTandemSeries.Click
    Try
      If Me.TandemClassSelected Is Nothing Then
        MessageBox.Show("Please select a tandem class for the new series, then try again.", _
                        State.MyAssemblyInfo.ProductName, _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Else
        ' The new row comes from the selected class. Setting IsTandem is what makes
        ' PopulateTandemRaceTreeViewControl list it, so the flag must be set before the rebuild.
        Dim thisSeries As tblSeriesRow = Me.TandemClassSelected.GetNewSeries()

        thisSeries.IsTandem = True

        Me.PopulateTandemRaceTreeViewControl()

        ' Selects the new series node and opens its label for editing so the user names it at
        ' once. tvTandemRaces_AfterLabelEdit saves the name.
        Me.tvTandemRaces.SelectedNode = Me.FindTandemSeriesNode(thisSeries)
        Me.tvTandemRaces.SelectedNode.BeginEdit()
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - NewTandemSeries_Click", ex)
    End Try
  End Sub

  ''' <summary>
  ''' One handler for four menu items. It builds one tandem series document from the current data,
  ''' then chooses the output by which item raised the event; the list item and the print item both
  ''' print.
  ''' </summary>
  Private Sub OutputTandemRaces(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles mssiExcelListOfTandemSeries.Click, mssiPrintListOfTandemSeries.Click, mssiWebListOfTandemSeries.Click, msiListOfTandemSeries.Click
    Try
      Dim rpt As OutputDocument = Documents.GetTandemSeriesDoc _
                                  (State.ClubName, _
                                   MyState.MyHRRDB, _
                                   State.TopLeftPrintImage, State.TopRightPrintImage)

      If sender Is Me.mssiWebListOfTandemSeries Then
        Misc.WebPage(rpt, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
      ElseIf sender Is Me.msiListOfTandemSeries OrElse _
             sender Is Me.mssiPrintListOfTandemSeries Then
        Misc.PrintPage(rpt, MyState, True, Enum_DocType.TandemRaces, Me)

      ElseIf sender Is Me.mssiExcelListOfTandemSeries Then
        Misc.ExcelPage(rpt, Me, "TandemSeries")
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - OutputTandemRaces", ex)
    End Try
  End Sub
#End Region

#Region "Populate treeview controls"
  ''' <summary>
  ''' Rebuilds the real tree from scratch. It adds one node per class, even a class with no
  ''' non-tandem series. Under each class go its non-tandem series, and under each series its races
  ''' from GetRacesByStartTimeDate(False), labelled as Name on StartTimeDate. Class nodes are
  ''' expanded and series nodes start collapsed.
  ''' </summary>
  Private Sub PopulateRealRaceTreeViewControl()
    Me.tvRealRaces.Nodes.Clear()

    For Each thisClass As tblClassesRow In MyState.MyHRRDB.tblClasses.Rows
      Dim nodClassClassNode As New TreeNode(thisClass.Name) _
          With {.Tag = thisClass, _
                .ForeColor = Me.Colour_ClassNode}

      For Each thisSeries As tblSeriesRow In thisClass.GettblSeriesRows
        If Not thisSeries.IsTandem Then
          Dim nodRealSeriesNode As New TreeNode(thisSeries.Name) _
                  With {.Tag = thisSeries, _
                        .ForeColor = Me.Colour_RealSeriesNode}

          For Each thisRace As tblRacesRow In thisSeries.GetRacesByStartTimeDate(False)
            Dim nodRaceNode As New TreeNode(String.Format("{0} on {1}", _
                                                          thisRace.Name, _
                                                          thisRace.StartTimeDate)) _
                     With {.Tag = thisRace, _
                           .ForeColor = Colour_RaceNode}
            nodRealSeriesNode.Nodes.Add(nodRaceNode)
          Next thisRace
          nodClassClassNode.Nodes.Add(nodRealSeriesNode)
        End If
      Next thisSeries

      Me.tvRealRaces.Nodes.Add(nodClassClassNode)
      nodClassClassNode.Expand()
    Next thisClass
  End Sub

  ''' <summary>
  ''' Same shape as the real tree, but it keeps only series with IsTandem set. Each handler that
  ''' changes tandem data calls this to show the result, and the fresh nodes carry none of the
  ''' colours left from link highlighting or drag-over.
  ''' </summary>
  Private Sub PopulateTandemRaceTreeViewControl()
    Me.tvTandemRaces.Nodes.Clear()

    For Each thisClass As tblClassesRow In MyState.MyHRRDB.tblClasses.Rows
      Dim nodTandemClass As New TreeNode(thisClass.Name) _
          With {.Tag = thisClass, _
                .ForeColor = Me.Colour_ClassNode}

      For Each thisSeries As tblSeriesRow In thisClass.GettblSeriesRows
        If thisSeries.IsTandem Then
          Dim nodTandemSeries As New TreeNode(thisSeries.Name) _
              With {.ForeColor = Me.Colour_TandemSeriesNode, _
                    .Tag = thisSeries}

          For Each thisRace As tblRacesRow In thisSeries.GetRacesByStartTimeDate(False)
            Dim nodRace As New TreeNode(String.Format("{0} on {1}", _
                                                      thisRace.Name, _
                                                      thisRace.StartTimeDate)) _
                     With {.Tag = thisRace, _
                           .ForeColor = Colour_RaceNode}
            nodTandemSeries.Nodes.Add(nodRace)
          Next thisRace
          nodTandemClass.Nodes.Add(nodTandemSeries)
        End If
      Next thisSeries
      Me.tvTandemRaces.Nodes.Add(nodTandemClass)
      nodTandemClass.Expand()
    Next thisClass
  End Sub

  ''' <summary>
  ''' Restores each node's background to the tree's own BackColor at every level, undoing the
  ''' drag-over highlight.
  ''' </summary>
  Private Shared Sub ResetTVBGColours(ByVal tv As TreeView)
    For Each CurrentNode As TreeNode In tv.Nodes
      AdminTandemForm.ResetTVNodeBGColour(CurrentNode, CurrentNode.TreeView.BackColor)
    Next CurrentNode
  End Sub

  Private Shared Sub ResetTVNodeBGColour(ByVal tn As TreeNode, _
                                         ByVal ToColour As Color)
    tn.BackColor = ToColour

    For Each CurrentNode As TreeNode In tn.Nodes
      AdminTandemForm.ResetTVNodeBGColour(CurrentNode, ToColour)
    Next CurrentNode
  End Sub

  ''' <summary>
  ''' Writes the context-menu captions from the current selection. A caption changes only when its
  ''' selection level is set, so an item may keep older text; cmsTandemSeries_Opening hides any item
  ''' whose selection does not fit.
  ''' </summary>
  Private Sub SetupForm()
    If Me.TandemClassSelected IsNot Nothing Then
      Me.cmsiNewTandemSeries.Text = String.Format("New tandem series in class {0}", Me.TandemClassSelected.Name)
    End If

    If Me.TandemSeriesSelected IsNot Nothing Then
      Me.cmsiDeleteTandemSeries.Text = String.Format("Delete tandem series {0} in class {1}", Me.TandemSeriesSelected.Name, Me.TandemClassSelected.Name)
    End If

    If Me.TandemRaceSelected IsNot Nothing Then
      Me.cmsiDeleteTandemRace.Text = String.Format("Delete {0}, series {1}, class {2}", Me.TandemRaceSelected.Name, Me.TandemSeriesSelected.Name, Me.TandemClassSelected.Name)
    End If
  End Sub

  ''' <summary>
  ''' Resets each third-level (race) node in both trees to the normal race colour, so the
  ''' highlighting that follows marks only races linked to the new selection.
  ''' </summary>
  Private Sub SetRaceNodeForeColours()
    For Each CurrentClassNode As TreeNode In Me.tvRealRaces.Nodes
      For Each CurrentSeriesNode As TreeNode In CurrentClassNode.Nodes
        For Each CurrentRaceNode As TreeNode In CurrentSeriesNode.Nodes
          CurrentRaceNode.ForeColor = Me.Colour_RaceNode
        Next CurrentRaceNode
      Next CurrentSeriesNode
    Next CurrentClassNode

    For Each CurrentClassNode As TreeNode In tvTandemRaces.Nodes
      For Each CurrentSeriesNode As TreeNode In CurrentClassNode.Nodes
        For Each CurrentRaceNode As TreeNode In CurrentSeriesNode.Nodes
          CurrentRaceNode.ForeColor = Me.Colour_RaceNode
        Next CurrentRaceNode
      Next CurrentSeriesNode
    Next CurrentClassNode
  End Sub

  Private Sub tvRealRaces_AfterSelect(ByVal sender As Object, _
                                      ByVal e As TreeViewEventArgs) _
                                      Handles tvRealRaces.AfterSelect
    Try
      Dim ThisSelectedNode As TreeNode = e.Node

      ' Only race nodes, which have two parents, start the lookup. Each link whose RealRaceKey
      ' equals the selected race's key adds its tandem race. Example: if real race A has links to
      ' tandem races B and C, selecting A colours the nodes tagged B and C and expands their class
      ' and series. Matching compares the rows returned by FindByRaceKey with the rows held in the
      ' node Tags.
      If ThisSelectedNode.Parent IsNot Nothing AndAlso ThisSelectedNode.Parent.Parent IsNot Nothing Then
        Dim rac As tblRacesRow = DirectCast(ThisSelectedNode.Tag, tblRacesRow)
        Dim lstoftandemraces As New List(Of tblRacesRow)

        For Each thisTandemTandemRaceLink As tblTandemRaceLinksRow In MyState.MyHRRDB.tblTandemRaceLinks.Rows
          If thisTandemTandemRaceLink.RealRaceKey = rac.RaceKey Then
            lstoftandemraces.Add(MyState.MyHRRDB.tblRaces.FindByRaceKey(thisTandemTandemRaceLink.TandemRaceKey))
          End If
        Next thisTandemTandemRaceLink
        ' Clears earlier highlighting in both trees, including any left in the real tree by a race
        ' selected in the tandem tree.
        Me.SetRaceNodeForeColours()

        For Each CurrentClassNode As TreeNode In Me.tvTandemRaces.Nodes
          If CurrentClassNode.Nodes.Count > 0 Then
            For Each CurrentSeriesNode As TreeNode In CurrentClassNode.Nodes
              If CurrentSeriesNode.Nodes.Count > 0 Then
                For Each CurrentRaceNode As TreeNode In CurrentSeriesNode.Nodes
                  If lstoftandemraces.Contains(DirectCast(CurrentRaceNode.Tag, tblRacesRow)) Then
                    CurrentClassNode.Expand()
                    CurrentSeriesNode.Expand()
                    CurrentRaceNode.ForeColor = Me.Colour_CorrespondingRaceNode
                  Else
                    CurrentRaceNode.ForeColor = Me.Colour_RaceNode
                  End If
                Next CurrentRaceNode
              End If
            Next CurrentSeriesNode
          End If
        Next CurrentClassNode
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvRealRaces_AfterSelect", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Starts a drag from the real tree. Class nodes cannot be dragged. A series node sends a
  ''' DraggedEvent for the series and a race node sends one for the race. The effect offered is
  ''' Copy.
  ''' </summary>
  Private Sub tvRealRaces_ItemDrag(ByVal sender As Object, _
                                   ByVal e As ItemDragEventArgs) _
      Handles tvRealRaces.ItemDrag
    Try
      Dim nod As TreeNode
      Dim dragevnt As DraggedEvent = Nothing

      nod = DirectCast(e.Item, TreeNode)
      If nod IsNot Nothing Then
        If nod.Parent Is Nothing Then
          dragevnt = Nothing
        ElseIf nod.Parent.Parent Is Nothing Then
          dragevnt = New DraggedEvent(DirectCast(nod.Tag, tblSeriesRow))
        Else
          dragevnt = New DraggedEvent(DirectCast(nod.Tag, tblRacesRow))
        End If
      End If

      If dragevnt IsNot Nothing Then
        ' DoDragDrop wraps the payload in a data object keyed by its type, which is what
        ' GetDataPresent(GetType(DraggedEvent)) looks for on the tandem tree.
        DoDragDrop(dragevnt, DragDropEffects.Copy)
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvRealRaces_ItemDrag", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_AfterLabelEdit(ByVal sender As System.Object, _
                                           ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) _
                                           Handles tvTandemRaces.AfterLabelEdit
    Try
      ' Only series nodes are handled. e.Label is Nothing when the user cancels, and Trim turns
      ' that into an empty string, so a cancel or an all-blank name cancels the edit and the old
      ' label stays. Otherwise the trimmed name is passed through TruncateString with a limit of
      ' 50, stored, and the series is stamped.
      If e.Node.Parent IsNot Nothing AndAlso e.Node.Parent.Parent Is Nothing Then
        Dim strNewText As String = Trim(e.Label)

        If String.IsNullOrEmpty(strNewText) Then
          e.CancelEdit = True
        Else
          Dim seriesSelected As tblSeriesRow = DirectCast(e.Node.Tag, tblSeriesRow)

          seriesSelected.Name = RENDALORBase.TruncateString(strNewText, 50)
          MyState.MyHRRDB.SetLastUpdatedDate(seriesSelected)
        End If
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_AfterLabelEdit", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_AfterSelect(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.TreeViewEventArgs) _
                                        Handles tvTandemRaces.AfterSelect
    Try
      ' Records the selection by level and fills the parents from the row relations, so the three
      ' fields always agree.
      If e.Node.Parent Is Nothing Then
        Me.TandemClassSelected = DirectCast(e.Node.Tag, tblClassesRow)
        Me.TandemSeriesSelected = Nothing
        Me.TandemRaceSelected = Nothing
      ElseIf e.Node.Parent.Parent Is Nothing Then
        Me.TandemSeriesSelected = DirectCast(e.Node.Tag, tblSeriesRow)
        Me.TandemClassSelected = Me.TandemSeriesSelected.tblClassesRow
        Me.TandemRaceSelected = Nothing
      Else
        Me.TandemRaceSelected = DirectCast(e.Node.Tag, tblRacesRow)
        Me.TandemSeriesSelected = Me.TandemRaceSelected.tblSeriesRow
        Me.TandemClassSelected = Me.TandemSeriesSelected.tblClassesRow

        ' Reads the link table the other way round: each link whose TandemRaceKey is the selected
        ' race gives a real race to highlight, expanding its class and series in the real tree.
        Dim lst As New List(Of tblRacesRow)
        For Each ttrl As tblTandemRaceLinksRow In MyState.MyHRRDB.tblTandemRaceLinks.Rows
          If ttrl.TandemRaceKey = Me.TandemRaceSelected.RaceKey Then
            lst.Add(MyState.MyHRRDB.tblRaces.FindByRaceKey(ttrl.RealRaceKey))
          End If
        Next ttrl
        Me.SetRaceNodeForeColours()

        For Each CurrentClassNode As TreeNode In Me.tvRealRaces.Nodes
          If CurrentClassNode.Nodes.Count > 0 Then
            For Each CurrentSeriesNode As TreeNode In CurrentClassNode.Nodes
              If CurrentSeriesNode.Nodes.Count > 0 Then
                For Each CurrentRaceNode As TreeNode In CurrentSeriesNode.Nodes
                  If lst.Contains(DirectCast(CurrentRaceNode.Tag, tblRacesRow)) Then
                    CurrentClassNode.Expand()
                    CurrentSeriesNode.Expand()
                    CurrentRaceNode.ForeColor = Me.Colour_CorrespondingRaceNode
                  Else
                    CurrentRaceNode.ForeColor = Me.ForeColor
                  End If
                Next CurrentRaceNode
              End If
            Next CurrentSeriesNode
          End If
        Next CurrentClassNode
      End If
      ' Runs for every level so the menu captions follow the new selection.
      Me.SetupForm()
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_AfterSelect", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_BeforeLabelEdit(ByVal sender As System.Object, _
                                            ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) _
                                            Handles tvTandemRaces.BeforeLabelEdit
    Try
      ' Only series nodes can be renamed. Class and race labels are locked by cancelling the edit
      ' before it starts.
      If e.Node.Parent Is Nothing Then
        e.CancelEdit = True
      ElseIf e.Node.Parent.Parent IsNot Nothing Then
        e.CancelEdit = True
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_BeforeLabelEdit", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_DragDrop(ByVal sender As Object, _
                                     ByVal e As DragEventArgs) _
                                     Handles tvTandemRaces.DragDrop
    ' Applies a dropped DraggedEvent according to the level of the node under the drop point. A
    ' drop on empty space does nothing. Each branch that changes data stamps the touched row with
    ' SetLastUpdatedDate and rebuilds the tandem tree.
    Try
      Dim thisRace As tblRacesRow = Nothing
      Dim thisSeries As tblSeriesRow = Nothing
      Dim thisClass As tblClassesRow = Nothing

      If e.Data.GetDataPresent(GetType(DraggedEvent)) Then
        Dim evnt As DraggedEvent = DirectCast _
                                   (e.Data.GetData(GetType(DraggedEvent)), DraggedEvent)

        If evnt IsNot Nothing Then
          ' e.X and e.Y are screen coordinates, so they are converted to tree client coordinates
          ' before the hit test.
          Dim CurrentNode As TreeNode = Me.tvTandemRaces.GetNodeAt(Me.tvTandemRaces.PointToClient(New Point(e.X, e.Y)))

          If CurrentNode Is Nothing Then
            Exit Sub
          End If

          If CurrentNode.Parent Is Nothing Then         'Class selected
            thisClass = DirectCast(CurrentNode.Tag, tblClassesRow)

            ' Only a whole series is accepted on a class; a dropped race is ignored here.
            If evnt.draggedRace Is Nothing AndAlso _
               evnt.draggedSeries IsNot Nothing Then
              ' The returned series, made in the target class, is the row that is then adjusted
              ' and stamped, not the dragged one.
              Dim MadeSeries As tblSeriesRow = evnt.draggedSeries.MakeTandemSeriesInAnotherClass(thisClass)

              'If moved class is novice handicap class, set Hcap can vary
              If thisClass.IsNHC Then
                MadeSeries.HcapCanVary = True
              End If

              MyState.MyHRRDB.SetLastUpdatedDate(MadeSeries)

              Me.PopulateTandemRaceTreeViewControl()
            End If
          ElseIf CurrentNode.Parent.Parent Is Nothing Then      'User has selected a series
            thisSeries = DirectCast(CurrentNode.Tag, tblSeriesRow)
            thisClass = thisSeries.tblClassesRow

            ' A race is tested first because a race payload also carries its series. For a dragged
            ' series, KeyState 0 (no modifier held at drop) merges it with
            ' AddSeriesToThisTandemSeries. Bit 4 is Shift, so Shift, or Shift plus Ctrl (12), adds
            ' it as heats spaced by State.MaxMinutesDelayForHeats. Any other combination, such as
            ' Ctrl alone (8), does nothing.
            If evnt.draggedRace IsNot Nothing Then
              'User has selected a race within a series, to hang onto race, but add to different series
              Dim lst As New List(Of tblRacesRow)

              ' AddRaceToThisTandemSeries takes a list, so the single dropped race is wrapped in
              ' one.
              lst.Add(evnt.draggedRace)
              thisSeries.AddRaceToThisTandemSeries(lst)
              MyState.MyHRRDB.SetLastUpdatedDate(thisSeries)

              Me.PopulateTandemRaceTreeViewControl()
            ElseIf evnt.draggedSeries IsNot Nothing Then
              'User has selected a series, move it to different series, and paste it as sequential or heat
              If e.KeyState = 0 Then
                'Move series
                thisSeries.AddSeriesToThisTandemSeries(evnt.draggedSeries)
                MyState.MyHRRDB.SetLastUpdatedDate(thisSeries)

                Me.PopulateTandemRaceTreeViewControl()
              ElseIf (e.KeyState And 4) = 4 Then
                'SHIFT key pressed: paste sequential heats

                thisSeries.AddSeriesToThisTandemSeriesAsHeats _
                    (evnt.draggedSeries, _
                     State.MaxMinutesDelayForHeats)

                MyState.MyHRRDB.SetLastUpdatedDate(thisSeries)
                Me.PopulateTandemRaceTreeViewControl()
              End If
            End If
          Else        'CurrentNode.Parent.Parent is not Nothing, (ie user has selected a race in a series) and can't drag further
            ' Race target: a drop here can only add a heat to that race.
            thisRace = DirectCast(CurrentNode.Tag, tblRacesRow)
            thisSeries = thisRace.tblSeriesRow
            thisClass = thisSeries.tblClassesRow

            ' A race dropped on a race needs Shift (KeyState bit 4), and AddRaceAsHeat then uses
            ' State.MaxMinutesDelayForHeats. Without Shift the user is told to try again, and a
            ' series dropped on a race does nothing.
            If evnt.draggedRace IsNot Nothing Then
              'User has selected a race within a series, to hang onto race, move it to different series, and paste it as sequential or heat
              If (e.KeyState And 4) = 4 Then
                'SHIFT key pressed: paste sequential heats

                thisRace.AddRaceAsHeat _
                      (evnt.draggedRace, _
                       State.MaxMinutesDelayForHeats)

                MyState.MyHRRDB.SetLastUpdatedDate(thisRace)
                Me.PopulateTandemRaceTreeViewControl()
              Else
                MessageBox.Show("If you want to add this race as a heat, you must press the <shift> key as you drag it.", _
                                State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
              End If
            ElseIf evnt.draggedSeries IsNot Nothing Then
              'Can't move a series onto a race
            End If
          End If
        End If
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_DragDrop", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_DragEnter(ByVal sender As Object, _
                                      ByVal e As DragEventArgs) _
                                      Handles tvTandemRaces.DragEnter
    Try
      ' Accepts only drags that carry a DraggedEvent, so files, text or other data get no drop
      ' effect.
      If e.Data.GetDataPresent(GetType(DraggedEvent)) Then
        'ok to drop
        e.Effect = DragDropEffects.Copy
      Else
        'noops the drop
        e.Effect = DragDropEffects.None
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_DragEnter", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_DragLeave(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles tvTandemRaces.DragLeave
    Try
      ' Clears the hover highlight when the drag leaves the tree without a drop.
      ResetTVBGColours(Me.tvTandemRaces)
    Catch ex As Exception
      Misc.ErrorMessage("tvTandemRaces_DragLeave", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_DragOver(ByVal sender As Object, _
                                     ByVal e As DragEventArgs) _
                                     Handles tvTandemRaces.DragOver
    Try
      ' Clearing every background before painting the node under the cursor keeps one node
      ' highlighted as the pointer moves.
      ResetTVBGColours(Me.tvTandemRaces)
      Dim pt As Point = Me.tvTandemRaces.PointToClient(New Point(e.X, e.Y))
      Dim nod As TreeNode = Me.tvTandemRaces.GetNodeAt(pt)

      If nod IsNot Nothing Then
        nod.BackColor = Color.FromKnownColor(KnownColor.ControlDark)
        ' Hovering over a node with children opens it, so the user can reach the series and race
        ' targets inside.
        If nod.Nodes.Count > 0 Then
          nod.Expand()
        End If
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_DragOver", ex)
    End Try
  End Sub

  ''' <summary>
  ''' A right click selects the node under the pointer, which raises AfterSelect and refreshes the
  ''' selection fields before the context menu's Opening handler reads them. A click on empty space
  ''' keeps the previous selection.
  ''' </summary>
  Private Sub tvTandemRaces_MouseDown(ByVal sender As Object, _
                                      ByVal e As MouseEventArgs) _
                                      Handles tvTandemRaces.MouseDown
    Try
      If e.Button = MouseButtons.Right Then
        Dim pt As New Point(e.X, e.Y)
        Dim nod As TreeNode = Me.tvTandemRaces.GetNodeAt(pt)
        If nod IsNot Nothing Then
          Me.tvTandemRaces.SelectedNode = nod
        End If
      End If
    Catch ex As Exception
      Misc.ErrorMessage("AdminTandemSeriesForm - tvTandemRaces_MouseDown", ex)
    End Try
  End Sub

  Private Sub tvTandemRaces_QueryContinueDrag(ByVal sender As Object, _
                                              ByVal e As QueryContinueDragEventArgs) _
                                              Handles tvTandemRaces.QueryContinueDrag
    ' Escape cancels the drag when this event is raised.
    If e.EscapePressed Then
      e.Action = DragAction.Cancel
    End If
  End Sub

#End Region

#Region "properties"


    ''' <summary>
    ''' Shared so the keyword can be read without an instance. Load passes it to the MDI form's help
    ''' provider.
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

#End Region

End Class
