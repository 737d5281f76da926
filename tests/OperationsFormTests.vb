''' <summary>
''' Exercises the items dialog OperationsForm and its edit dialog OperationsEditForm, mostly through
''' Operations.ShowForm. Items come from ItemsWithThree, which adds four items (Service with code 1,
''' then 100, 200 and 300), or from ItemsInFood, which also makes two groups. Most tests queue a
''' callback with Answer that works the dialog, then check the DialogResult of ShowForm and the
''' current item, SelectedOperations, Cm or the rows read back after Load. Message and input boxes
''' are answered in advance with AnswerMessageBox, before the click expected to raise them.
''' </summary>
Public Class OperationsFormTests

    Private Function ItemsWithThree(ByRef Items As Operations) As Integer()
        Items = NewOperations()
        Return New Integer() {AddItem(Items, "1", "Service"), AddItem(Items, "100", "Apple juice"), _
                              AddItem(Items, "200", "Bread"), AddItem(Items, "300", "Cheese")}
    End Function

    <Fact>
    Public Sub OpeningClearsTheSelectionAndFormatsTheColumns()
        Dim Items As Operations = Nothing
        ItemsWithThree(Items)
        ' More items than the grid shows, so that it has a scroll bar.
        For i As Integer = 1 To 30
            AddItem(Items, CStr(400 + i), "Item " & i)
        Next
        ' An item is put in SelectedOperations first, so the assertion below shows that opening
        ' the dialog empties it.
        Items.SelectedOperations.Add(Items.Operation)
        ' The price format is expected to become the Format of the PriceIn column.
        Items.pPriceFormat = "0.00"
        Dim strFormat As String = ""
        Dim Widths As New List(Of Integer)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      strFormat = CType(frm.dgView.TableStyles("Operations").GridColumnStyles("PriceIn"), DataGridTextBoxColumn).Format
                                      For Each col As DataGridColumnStyle In frm.dgView.TableStyles("Operations").GridColumnStyles
                                          Widths.Add(col.Width)
                                      Next
                                      PressKey(frm, Keys.Escape)
                                  End Sub)
        ' Escape must close the dialog with Cancel.
        Assert.Equal(DialogResult.Cancel, Items.ShowForm())
        Assert.Equal("0.00", strFormat)
        Assert.Empty(Items.SelectedOperations)
        ' Every column needs a positive width, even with the scroll bar present.
        Assert.All(Widths, Sub(Width As Integer) Assert.True(Width > 0))
    End Sub

    <Fact>
    Public Sub NewItemIsSavedAndBecomesTheCurrentRow()
        Dim Items As Operations = Nothing
        ItemsWithThree(Items)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                        frmEdit.tbCode.Text = "150"
                                                                        frmEdit.tbName.Text = "Butter"
                                                                        frmEdit.btnOK.PerformClick()
                                                                    End Sub)
                                      ' btnNew opens the edit dialog whose callback was queued
                                      ' just above it.
                                      frm.btnNew.PerformClick()
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Assert.Equal(DialogResult.OK, Items.ShowForm())
        Assert.Equal("Butter", Items.Operation.Name)
        Assert.Equal("150", Items.Operation.Code)
        ' A nonzero ID shows that the current item was read back after saving, with the key the
        ' database assigned.
        Assert.NotEqual(0, Items.Operation.ID)
    End Sub

    <Fact>
    Public Sub EditSavesTheItemAndKeepsItsOwnCode()
        Dim Items As Operations = Nothing
        Dim IDs() As Integer = ItemsWithThree(Items)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' Bread is made current so btnEdit opens it; only its name
                                      ' changes.
                                      Items.Find(IDs(2))
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                        frmEdit.tbName.Text = "Rye bread"
                                                                        frmEdit.btnOK.PerformClick()
                                                                    End Sub)
                                      frm.btnEdit.PerformClick()
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Assert.Equal(IDs(2), Items.Operation.ID)
        Assert.Equal("Rye bread", Items.Operation.Name)
        ' Saving went through with code 200 unchanged, so an item's own code is not taken as a
        ' duplicate.
        Assert.Equal("200", Items.Operation.Code)
    End Sub

    ''' <summary>
    ''' Code 100 is Apple juice's, so tbCode must be marked; the name Bread is taken, so tbName must
    ''' be marked; an empty or blank name is refused with no control checked.
    ''' </summary>
    <Theory>
    <InlineData("100", "Butter", "tbCode")>
    <InlineData("150", "Bread", "tbName")>
    <InlineData("150", "", "")>
    <InlineData("150", "   ", "")>
    Public Sub NewItemIsRefused(ByVal strCode As String, ByVal strName As String, ByVal strMarked As String)
        Dim Items As Operations = Nothing
        ItemsWithThree(Items)
        Dim bOpen As Boolean
        Dim strError As String = ""

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Answer(Of OperationsEditForm)(Sub(frmEdit As OperationsEditForm)
                                                                        frmEdit.tbCode.Text = strCode
                                                                        frmEdit.tbName.Text = strName
                                                                        frmEdit.btnOK.PerformClick()
                                                                        ' A refused item leaves the edit dialog open after
                                                                        ' OK.
                                                                        bOpen = frmEdit.Visible
                                                                        ' The error is read from the named control on the
                                                                        ' first tab page.
                                                                        If strMarked <> "" Then strError = frmEdit.OperationErrorProvider.GetError(frmEdit.tabOperations.TabPages(0).Controls(strMarked))
                                                                        frmEdit.btnCancel.PerformClick()
                                                                    End Sub)
                                      frm.btnNew.PerformClick()
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Assert.True(bOpen)
        ' For the blank-name cases no error is read, so strError stays empty and this holds by
        ' itself; only bOpen and the count test them.
        Assert.Equal(strMarked <> "", strError <> "")
        Items.Load()
        ' Still four rows: nothing was saved.
        Assert.Equal(4, Items.Cm.Count)
    End Sub

    <Fact>
    Public Sub UnitCombosAddTheUsedUnitsOnce()
        Dim Items As Operations = Nothing
        ItemsWithThree(Items)
        ' Every item gets bottle and kg, so each unit appears in four rows.
        Items.ExecuteNonQuery("UPDATE Operations SET Measure1 = @p0, Measure2 = @p1", "bottle", "kg")

        ' The edit form is built directly, without ShowForm; its constructor fills the unit
        ' combos.
        Dim frmEdit As New OperationsEditForm(Items, Nothing, False)
        ' Four rows carry bottle, yet cbMeasure1 must hold it once; kg, used only in Measure2, is
        ' expected there as well.
        Assert.Single(frmEdit.cbMeasure1.Items.Cast(Of String).Where(Function(strUnit) strUnit = "bottle"))
        Assert.Single(frmEdit.cbMeasure1.Items.Cast(Of String).Where(Function(strUnit) strUnit = "kg"))
        Assert.Contains("bottle", frmEdit.cbMeasure2.Items.Cast(Of String))
        Assert.Contains("kg", frmEdit.cbMeasure2.Items.Cast(Of String))
    End Sub

    ''' <summary>
    ''' Bread (index 2) is deleted after Yes and kept after No; when another item refers to it, the
    ''' box is answered OK and it stays; Service (index 0) stays with no box answered.
    ''' </summary>
    <Theory>
    <InlineData(2, "Yes", False, True)>
    <InlineData(2, "No", False, False)>
    <InlineData(2, "OK", True, False)>
    <InlineData(0, "", False, False)>
    Public Sub DeleteRemovesOnlyAnUnusedItemAfterYes(ByVal Index As Integer, ByVal strAnswer As String, ByVal bUsed As Boolean, ByVal bDeleted As Boolean)
        Dim Items As Operations = Nothing
        Dim IDs() As Integer = ItemsWithThree(Items)
        ' Setting Cheese's OperationID to Bread's ID makes Bread an item in use.
        If bUsed Then Items.ExecuteNonQuery("UPDATE Operations SET OperationID = @p0 WHERE ID = @p1", IDs(Index), IDs(3))

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Items.Find(IDs(Index))
                                      If strAnswer <> "" Then AnswerMessageBox(strAnswer)
                                      frm.btnDelete.PerformClick()
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Items.Load()
        ' LoadItem returning False means the row is gone.
        Assert.Equal(bDeleted, Not LoadItem(Items, IDs(Index)))
    End Sub

    ''' <summary>
    ''' Load(True) is expected to return two selected items for the selection below, Load(False)
    ''' only the current one.
    ''' </summary>
    <Theory>
    <InlineData(True, 2)>
    <InlineData(False, 1)>
    Public Sub OkReturnsTheCurrentAndTheSelectedItems(ByVal bMultiple As Boolean, ByVal Count As Integer)
        Dim Items As Operations = Nothing
        Dim IDs() As Integer = ItemsWithThree(Items)
        Items.Load(bMultiple)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      Items.Find(IDs(1))
                                      frm.dgView.Select(0)
                                      frm.dgView.Select(2)
                                      PressKey(frm, Keys.Enter)
                                  End Sub)
        Assert.Equal(DialogResult.OK, Items.ShowForm())
        Assert.Equal(IDs(1), Items.Operation.ID)
        Assert.Equal(Count, Items.SelectedOperations.Count)
        ' In both cases the current item is among the selected ones.
        Assert.Contains(Items.Operation, Items.SelectedOperations.Cast(Of Operations.TOperation))
    End Sub

    ''' <summary>
    ''' "20" matches Bread's code 200 and "che" Cheese's name despite the capital C; without the
    ''' filter all four rows stay listed and only the current one moves, with it the list shrinks to
    ''' the match.
    ''' </summary>
    <Theory>
    <InlineData("20", False, "Bread", 4)>
    <InlineData("20", True, "Bread", 1)>
    <InlineData("che", False, "Cheese", 4)>
    <InlineData("che", True, "Cheese", 1)>
    Public Sub SearchAsYouTypeFindsByCodeAndName(ByVal strKeys As String, ByVal bFilter As Boolean, ByVal strName As String, ByVal Count As Integer)
        Dim Items As Operations = Nothing
        ItemsWithThree(Items)
        Dim Listed As Integer

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      frm.chbFilter.Checked = bFilter
                                      TypeKeys(frm, " " & strKeys)
                                      ' Cm.Count is read while the typed search is still in force.
                                      Listed = Items.Cm.Count
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Items.ShowForm()
        Assert.Equal(strName, Items.Operation.Name)
        Assert.Equal(Count, Listed)
    End Sub

    ''' <summary>Food holds Cheese and Milk, Drinks nothing; Apples and Walnuts are in no group.</summary>
    Private Function ItemsInFood(ByRef Items As Operations) As Integer()
        Items = NewOperations()
        Dim Groups As New OperationGroups(Items)
        Groups.Add(Nothing, "Drinks")
        ' Add returns the new code, 002, and GetID turns it into the ID that AddItem takes.
        Dim Food As Integer = Groups.GetID(Groups.Add(Nothing, "Food"))
        Return New Integer() {AddItem(Items, "100", "Cheese", , , Food), AddItem(Items, "200", "Milk", , , Food), _
                              AddItem(Items, "300", "Apples"), AddItem(Items, "400", "Walnuts")}
    End Function

    <Fact>
    Public Sub ARowThatComesBackAfterAnEmptyListTakesAClick()
        Dim Items As Operations = Nothing
        Dim IDs() As Integer = ItemsInFood(Items)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' Drinks holds no items, so the list is empty before Food
                                      ' brings back Cheese and Milk.
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(0)
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(1)
                                      ' Row 1 is Milk; the click must make it current even though
                                      ' the list was empty just before.
                                      PressRow(frm, 1)
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Assert.Equal(DialogResult.OK, Items.ShowForm())
        Assert.Equal(IDs(1), Items.Operation.ID)
    End Sub

    <Fact>
    Public Sub AGroupIsListedAfterTheSelectedRowWasDeleted()
        Dim Items As Operations = Nothing
        Dim IDs() As Integer = ItemsInFood(Items)
        Dim Listed As Integer

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' Walnuts is made current and selected, then deleted after
                                      ' Yes.
                                      Items.Find(IDs(3))
                                      frm.dgView.Select(frm.dgView.CurrentRowIndex)
                                      AnswerMessageBox("Yes")
                                      frm.btnDelete.PerformClick()
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(1)
                                      ' Food must still list both its items after the selected row
                                      ' is gone.
                                      Listed = Items.Cm.Count
                                      ' Row 1 is Milk, which OK must return.
                                      PressRow(frm, 1)
                                      frm.btnOK.PerformClick()
                                  End Sub)
        Assert.Equal(DialogResult.OK, Items.ShowForm())
        Assert.Equal(2, Listed)
        Assert.Equal(IDs(1), Items.Operation.ID)
    End Sub

End Class
