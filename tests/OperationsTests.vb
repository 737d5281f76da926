<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class OperationsTests

    <Fact>
    Public Sub LoadListsItemsWithStock()
        Dim Items As Operations = NewOperations()
        Dim ID As Integer = AddItem(Items, "100", "Apple juice")
        ' Two object rows are added so that stock rows can refer to objects 1 and 2. The item
        ' holds 3.5 in object 1 and 10 in object 2.
        Execute(Items.pConnection, "INSERT INTO objects DEFAULT VALUES; INSERT INTO objects DEFAULT VALUES;" & _
                "INSERT INTO store VALUES (1, " & ID & ", 3.5); INSERT INTO store VALUES (2, " & ID & ", 10)")
        ' The name sorts first, and the item has no stock row at all.
        Dim Empty As Integer = AddItem(Items, "050", "Aaa first without stock")

        ' Load without an object adds stock over all objects: 3.5 + 10 = 13.5.
        Assert.True(Items.Load())
        LoadItem(Items, ID)
        Assert.Equal(13.5, Items.Operation.Qtty)
        LoadItem(Items, Empty)
        ' An item without stock rows is still listed, with a quantity of 0.
        Assert.Equal(0.0, Items.Operation.Qtty)

        ' Load(2L) counts only object 2, so the quantity is 10.
        Assert.True(Items.Load(2L))
        LoadItem(Items, ID)
        Assert.Equal(10.0, Items.Operation.Qtty)
    End Sub

    <Fact>
    Public Sub LoadWithPriceGroupShowsThatGroupsPrice()
        Dim Items As Operations = NewOperations()
        Dim ID As Integer = AddItem(Items, "100", "Apple juice")
        ' PriceOut3 is left unset, so a wrong column would show 0.
        Execute(Items.pConnection, "UPDATE Operations SET PriceOut1 = 1.5, PriceOut2 = 2.5, PriceOut4 = 4.5")

        ' The price group index is zero-based: 3 shows PriceOut4 (4.5) and 0 shows PriceOut1
        ' (1.5).
        Items.Load(1L, False, 3)
        Assert.Equal(4.5, CDbl(CType(Items.Cm.Current, DataRowView)("PriceOut")))
        Items.Load(1L, False, 0)
        Assert.Equal(1.5, CDbl(CType(Items.Cm.Current, DataRowView)("PriceOut")))
    End Sub

    <Fact>
    Public Sub AddLeavesTheNewID()
        Dim Items As Operations = NewOperations()
        Dim First As Integer = AddItem(Items, "100", "Apple juice")
        Dim Second As Integer = AddItem(Items, "200", "Bread")

        Assert.NotEqual(0, First)
        ' The test expects consecutive IDs, and expects Add to leave the new ID in Operation.
        Assert.Equal(First + 1, Second)
        LoadItem(Items, Second)
        Assert.Equal("Bread", Items.Operation.Name)
    End Sub

    <Fact>
    Public Sub EditWritesTheItem()
        Dim Items As Operations = NewOperations()
        Dim ID As Integer = AddItem(Items, "100", "Apple juice")
        Items.Operation.Name = "Orange juice"
        Items.Edit()

        LoadItem(Items, ID)
        Assert.Equal("Orange juice", Items.Operation.Name)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheItemAndItsStock()
        Dim Items As Operations = NewOperations()
        Dim ID As Integer = AddItem(Items, "100", "Apple juice")
        Dim Other As Integer = AddItem(Items, "200", "Bread")
        ' Both items get a stock row, so deleting one must remove only its own row.
        Execute(Items.pConnection, "INSERT INTO store VALUES (1, " & ID & ", 3); INSERT INTO store VALUES (1, " & Other & ", 4)")

        LoadItem(Items, ID)
        Items.Delete()

        ' LoadItem returns False once the ID is no longer in the list.
        Assert.False(LoadItem(Items, ID))
        Dim drStore As IDataReader = Items.ExecuteReader("SELECT OperationID FROM store")
        Assert.True(drStore.Read())
        Assert.Equal(Other, CInt(drStore(0)))
        Assert.False(drStore.Read())
        drStore.Close()
    End Sub

    <Fact>
    Public Sub ChangeOperationGroupMovesTheItem()
        Dim Items As Operations = NewOperations()
        Dim ID As Integer = AddItem(Items, "100", "Apple juice")
        Items.ChangeOperationGroup(ID, 7)

        LoadItem(Items, ID)
        Assert.Equal(7, Items.Operation.GroupID)
    End Sub

    <Fact>
    Public Sub IsUsedWhileAnotherItemNamesIt()
        Dim Items As Operations = NewOperations()
        Dim ID As Integer = AddItem(Items, "100", "Apple juice")
        Dim Recipe As Integer = AddItem(Items, "200", "Punch")

        LoadItem(Items, ID)
        Assert.False(Items.IsUsed())
        ' Once another row's OperationID column points at the loaded item, IsUsed must report it
        ' as used.
        Execute(Items.pConnection, "UPDATE Operations SET OperationID = " & ID & " WHERE ID = " & Recipe)
        Assert.True(Items.IsUsed())
    End Sub

    <Fact>
    Public Sub FindByBarcodeFindsBarcodesAndCatalogueNumbers()
        Dim Items As Operations = NewOperations()
        AddItem(Items, "100", "Apple juice", "3800100")
        ' Bread has an empty barcode and is found only by its catalogue number.
        AddItem(Items, "200", "Bread", "", "CAT-7")

        Assert.True(Items.FindByBarcode("3800100"))
        Assert.Equal("Apple juice", Items.Operation.Name)
        Assert.True(Items.FindByBarcode("CAT-7"))
        Assert.Equal("Bread", Items.Operation.Name)
        Assert.False(Items.FindByBarcode("999"))
        ' A blank search must not match an item whose barcode is empty.
        Assert.False(Items.FindByBarcode(" "))
    End Sub

    <Fact>
    Public Sub CompleteWithoutTheDialogFillsTheName()
        Dim Items As Operations = NewOperations()
        AddItem(Items, "100", "Apple juice")
        AddItem(Items, "200", "Cheddar")
        Dim tbSearch As New TextBox
        ' The lowercase "ch" must still complete to "Cheddar", which is the only match.
        tbSearch.Text = "ch"

        ' No Answer is queued, so a single match must complete without opening a dialog.
        Items.Complete(tbSearch)
        Assert.Equal("Cheddar", tbSearch.Text)
        ' The completed part after the two typed letters, "eddar", is left selected.
        Assert.Equal("eddar", tbSearch.SelectedText)
    End Sub

    <Fact>
    Public Sub FindByIDWithoutTheDialogMakesItTheOperation()
        Dim Items As Operations = NewOperations()
        AddItem(Items, "100", "Apple juice")
        Dim ID As Integer = AddItem(Items, "200", "Bread")
        AddItem(Items, "300", "Cheddar")

        ' Find loads the found item into Operation as well as returning the result.
        Assert.Equal(Operations.SearchResultsType.ExactMatch, Items.Find(ID).Result)
        Assert.Equal("Bread", Items.Operation.Name)
    End Sub

End Class
