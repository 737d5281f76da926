''' <summary>
''' Exercises OperationGroups and the group trees of the items dialog and the edit dialog against a
''' fresh Operations from NewOperations. Most tests build the same groups through ItemsInGroups,
''' queue a callback with Answer that works a dialog's controls and records what they show, then
''' call ShowForm and assert on the recorded values and on Items afterwards. Callbacks for the edit
''' dialog are queued inside the items dialog's callback, before the button that opens it is
''' clicked. OperationGroups writes each group change at once through ExecuteNonQuery, so later
''' reads such as GetID and LoadItem see it after the dialogs close.
''' </summary>
Public Class OperationGroupsTests

    ''' <summary>Items with the groups Drinks (001) and its subgroup Juices (001001), Food (002).</summary>
    Private Function ItemsInGroups(ByRef Items As Operations, ByRef Groups As OperationGroups) As Integer()
        Items = NewOperations()
        Groups = New OperationGroups(Items)
        ' With Nothing as parent the search is LIKE '___', which no row matches yet, so Drinks
        ' gets 001; that code is then Juices' parent, and '001___' finds nothing, giving 001001.
        Groups.Add(Groups.Add(Nothing, "Drinks"), "Juices")
        ' '___' matches exactly three characters, so it finds 001 but not 001001, and Food gets
        ' 002.
        Groups.Add(Nothing, "Food")
        ' The returned IDs are Apple juice in Juices, Bread in Food and Cheese, which is given no
        ' group argument.
        Return New Integer() {AddItem(Items, "100", "Apple juice", , , Groups.GetID("001001")), _
                              AddItem(Items, "200", "Bread", , , Groups.GetID("002")), AddItem(Items, "300", "Cheese")}
    End Function

    <Fact>
    Public Sub SubgroupCodesFollowTheirParent()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        ItemsInGroups(Items, Groups)

        ' '001___' finds 001001; its last three digits, 001, plus one give 001002.
        Assert.Equal("001002", Groups.Add("001", "Water"))
        ' The top-level codes are 001 and 002; the descending search takes 002 first, so the new
        ' code is 003.
        Assert.Equal("003", Groups.Add(Nothing, "Tools"))
    End Sub

    <Fact>
    Public Sub ItemsTreeListsTheGroupsAndFiltersByTheSelectedOne()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        Dim IDs() As Integer = ItemsInGroups(Items, Groups)
        Dim strRoots As String = ""
        Dim strChild As String = ""
        Dim Listed As New List(Of Integer)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' Both top groups land at the root because FillTree nests a
                                      ' node only under a code already read that equals its own
                                      ' code minus the last three characters; for 001 that is the
                                      ' empty string, which no node has.
                                      For Each ndGroup As TreeNode In frm.trvGroups.Nodes
                                          strRoots &= ndGroup.Text & ";"
                                      Next
                                      strChild = frm.trvGroups.Nodes(0).Nodes(0).Text
                                      ' Selecting Juices is expected to filter the list, so
                                      ' walking Cm should give only Apple juice's ID; Bread and
                                      ' Cheese lie outside Juices.
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(0).Nodes(0)
                                      For i As Integer = 0 To Items.Cm.Count - 1
                                          Listed.Add(Items.GetID(i))
                                      Next
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Assert.Equal("Drinks;Food;", strRoots)
        Assert.Equal("Juices", strChild)
        Assert.Equal(New Integer() {IDs(0)}, Listed.ToArray)
    End Sub

    <Fact>
    Public Sub ExpandedAndSelectedGroupsComeBack()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        Dim IDs() As Integer = ItemsInGroups(Items, Groups)
        Dim bExpanded As Boolean
        Dim strSelected As String = ""

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' The first visit expands Drinks, selects Juices and
                                      ' cancels; the second must find both again, which FillTree
                                      ' allows by expanding the codes in ExpNodesCode and
                                      ' selecting strSelectedCode.
                                      frm.trvGroups.Nodes(0).Expand()
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(0).Nodes(0)
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      bExpanded = frm.trvGroups.Nodes(0).IsExpanded
                                      strSelected = frm.trvGroups.SelectedNode.Text
                                      ' OK with Juices still selected must return Apple juice, the
                                      ' only item in Juices, as the chosen item.
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Assert.True(bExpanded)
        Assert.Equal("Juices", strSelected)
        Assert.Equal(IDs(0), Items.Operation.ID)
    End Sub

    <Fact>
    Public Sub EditDialogShowsTheItemsGroupAndStoresTheChosenOne()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        Dim IDs() As Integer = ItemsInGroups(Items, Groups)
        Dim strShown As String = ""
        Dim bTreeBeside As Boolean

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' Unchecking and rechecking the groups box must bring the
                                      ' tree back and put the grid against its right edge.
                                      frm.chbGroups.Checked = False
                                      frm.chbGroups.Checked = True
                                      bTreeBeside = frm.trvGroups.Visible AndAlso frm.dgView.Left = frm.trvGroups.Right
                                      ' Bread is made current so that the edit dialog opened by
                                      ' btnEdit shows Bread's group, Food, and then stores Drinks,
                                      ' Nodes(0), instead.
                                      Items.Find(IDs(1))
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                        strShown = frmEdit.trvGroups.SelectedNode.Text
                                                                        frmEdit.trvGroups.SelectedNode = frmEdit.trvGroups.Nodes(0)
                                                                        frmEdit.btnOK.PerformClick()
                                                                    End Sub)
                                      frm.btnEdit.PerformClick()
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        ' Reload and LoadItem read Bread back, so GroupID comes from the database rather than from
        ' the dialog.
        Items.Load()
        LoadItem(Items, IDs(1))
        Assert.True(bTreeBeside)
        Assert.Equal("Food", strShown)
        Assert.Equal(Groups.GetID("001"), Items.Operation.GroupID)
    End Sub

    <Fact>
    Public Sub NewAndEditGroupReachBothTrees()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        Dim IDs() As Integer = ItemsInGroups(Items, Groups)
        Dim strEditTree As String = ""
        Dim strItemsTree As String = ""

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                                                                                                frmEdit.tabOperations.SelectedTab = frmEdit.TabPage3
' The group tree is on TabPage3; Nodes(1) is Food, so Bakery is added under it and gets 002001.
frmEdit.trvGroups.SelectedNode = frmEdit.trvGroups.Nodes(1)
                                                                        AnswerInputBox("Bakery")
                                                                        frmEdit.btnNewGroup.PerformClick()
                                                                        AnswerInputBox("Dairy")
                                                                        ' With no node selected the new group goes to the
                                                                        ' top level, and after 001 and 002 Dairy gets 003.
                                                                        frmEdit.trvGroups.SelectedNode = Nothing
                                                                        frmEdit.btnNewGroup.PerformClick()
                                                                        ' The tree is sorted: Dairy is its first node.
                                                                        frmEdit.trvGroups.SelectedNode = frmEdit.trvGroups.Nodes(0)
                                                                        AnswerInputBox("Beverages")
                                                                        ' Renaming changes only the name; Beverages keeps
                                                                        ' code 003.
                                                                        frmEdit.btnEditGroup.PerformClick()
                                                                        ' The tree reads Beverages, Drinks, Food by name, so
                                                                        ' Nodes(2) is Food and its first child is Bakery.
                                                                        strEditTree = frmEdit.trvGroups.Nodes(0).Text & ";" & frmEdit.trvGroups.Nodes(2).Nodes(0).Text
                                                                        ' The edit dialog is cancelled, yet OperationGroups
                                                                        ' has already written the groups, so the items
                                                                        ' dialog's tree must still show them.
                                                                        frmEdit.btnCancel.PerformClick()
                                                                    End Sub)
                                      frm.btnNew.PerformClick()
                                      ' Beverages (003) is expected first, so this tree too is
                                      ' sorted by name, since FillTree's code order would put it
                                      ' last; Bakery is not a root node, so it is not listed.
                                      For Each ndGroup As TreeNode In frm.trvGroups.Nodes
                                          strItemsTree &= ndGroup.Text & ";"
                                      Next
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Assert.Equal("Beverages;Bakery", strEditTree)
        Assert.Equal("Beverages;Drinks;Food;", strItemsTree)
    End Sub

    <Fact>
    Public Sub DeleteGroupOnlyWithoutSubgroupsAndItsItemsGoBackToNoGroup()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        Dim IDs() As Integer = ItemsInGroups(Items, Groups)
        Dim strLeft As String = ""

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                                                                                                frmEdit.tabOperations.SelectedTab = frmEdit.TabPage3
' Drinks still has Juices under it, so deleting it is expected to be refused;
' OperationGroups.Delete itself has no such check.
frmEdit.trvGroups.SelectedNode = frmEdit.trvGroups.Nodes(0)
                                                                        frmEdit.btnDeleteGroup.PerformClick()
                                                                        ' Since Drinks stayed, Nodes(1) is still Food;
                                                                        ' deleting it sets Bread's GroupID to -1 before
                                                                        ' removing the group.
                                                                        frmEdit.trvGroups.SelectedNode = frmEdit.trvGroups.Nodes(1)
                                                                        frmEdit.btnDeleteGroup.PerformClick()
                                                                        For Each ndGroup As TreeNode In frmEdit.trvGroups.Nodes
                                                                            strLeft &= ndGroup.Text & ";"
                                                                        Next
                                                                        frmEdit.btnCancel.PerformClick()
                                                                    End Sub)
                                      frm.btnNew.PerformClick()
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Items.Load()
        LoadItem(Items, IDs(1))
        Assert.Equal("Drinks;", strLeft)
        ' -1 is the value OperationGroups.Delete writes into the items of a deleted group.
        Assert.Equal(-1, Items.Operation.GroupID)
    End Sub

    <Fact>
    Public Sub OkWithTheLastGroupDeletedLeavesAnEmptyTree()
        Dim Items As Operations = NewOperations()
        Dim Groups As New OperationGroups(Items)
        Groups.Add(Nothing, "Drinks")
        Dim Result As DialogResult

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                                                                                                frmEdit.tabOperations.SelectedTab = frmEdit.TabPage3
' With Drinks the only group, the tree is empty after its deletion, and the new item must still be
' saved by OK.
frmEdit.trvGroups.SelectedNode = frmEdit.trvGroups.Nodes(0)
                                                                        frmEdit.btnDeleteGroup.PerformClick()
                                                                        frmEdit.tbCode.Text = "100"
                                                                        frmEdit.tbName.Text = "Apple juice"
                                                                        frmEdit.btnOK.PerformClick()
                                                                    End Sub)
                                      frm.btnNew.PerformClick()
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Result = Items.ShowForm()
        Assert.Equal(DialogResult.OK, Result)
        Assert.Equal("Apple juice", Items.Operation.Name)
        ' No group could be chosen for the new item, so it is expected to have none.
        Assert.Equal(-1, Items.Operation.GroupID)
    End Sub

    <Fact>
    Public Sub DroppingARowOnAGroupMovesTheItem()
        Dim Items As Operations = Nothing
        Dim Groups As OperationGroups = Nothing
        Dim IDs() As Integer = ItemsInGroups(Items, Groups)
        Dim Listed As Integer

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' Selecting Food lists Bread alone.
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(1)
                                      ' DragEventArgs takes screen coordinates, so the top left
                                      ' corner of the Drinks node is turned into screen
                                      ' coordinates and moved two pixels inward to fall inside the
                                      ' node.
                                      Dim ptNode As System.Drawing.Point = frm.trvGroups.PointToScreen(frm.trvGroups.Nodes(0).Bounds.Location)
                                      Dim DragDrop As Reflection.MethodInfo = GetType(OperationsForm).GetMethod("trvGroups_DragDrop", _
                                          Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                      ' The drop handler is private, so it is invoked through
                                      ' reflection with Bread's ID as the dragged data and Move as
                                      ' both the allowed and the chosen effect.
                                      DragDrop.Invoke(frm, New Object() {frm.trvGroups, New DragEventArgs(New DataObject(IDs(1)), 0, ptNode.X + 2, ptNode.Y + 2, _
                                                                                                              DragDropEffects.Move, DragDropEffects.Move)})
                                      ' Once Bread has moved to Drinks, Food lists nothing, so the
                                      ' count is 0.
                                      Listed = Items.Cm.Count
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        ' With Filter emptied, LoadItem is expected to find Bread, now in Drinks.
        Items.Filter = ""
        Assert.True(LoadItem(Items, IDs(1)))
        Assert.Equal(Groups.GetID("001"), Items.Operation.GroupID)
        Assert.Equal(0, Listed)
    End Sub

End Class
