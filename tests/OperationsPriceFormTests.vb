''' <summary>
''' Tests the price dialog that Operations.ShowPriceForm opens modally, driving it through Answer,
''' which queues an action that runs on the dialog from its own message loop, so Answer must be
''' called before the dialog opens. Each test edits cells of dgPrices, closes the dialog with OK or
''' Cancel, and then calls Items.Load so the assertions read the prices back from the database. OK
''' must store the edited prices and Cancel must store none.
''' </summary>
Public Class OperationsPriceFormTests

    <Fact>
    Public Sub OkWritesTheChangedPrices()
        Dim Items As Operations = NewOperations()
        Dim Juice As Integer = AddItem(Items, "100", "Apple juice")
        Dim Bread As Integer = AddItem(Items, "200", "Bread")

        ' Columns: Code, Name, PriceIn, PriceOut1 to PriceOut10; rows in the order of the IDs.
        Answer(Of OperationsPriceForm)(Sub(frm As OperationsPriceForm)
                                           frm.dgPrices(0, 2) = 1.25
                                           frm.dgPrices.CurrentCell = New DataGridCell(1, 5)
                                           frm.dgPrices(1, 5) = 3.5
                                           frm.btnOK.PerformClick()
                                       End Sub)
        Assert.Equal(DialogResult.OK, Items.ShowPriceForm(Nothing))

        Items.Load()
        LoadItem(Items, Juice)
        Assert.Equal(1.25, Items.Operation.PriceIn)
        LoadItem(Items, Bread)
        Assert.Equal(3.5, Items.PriceOut(2))
        Assert.Equal(0.0, Items.Operation.PriceIn)
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Dim Items As Operations = NewOperations()
        Dim Juice As Integer = AddItem(Items, "100", "Apple juice")

        Answer(Of OperationsPriceForm)(Sub(frm As OperationsPriceForm)
                                           frm.dgPrices(0, 2) = 1.25
                                           frm.btnCancel.PerformClick()
                                       End Sub)
        Assert.Equal(DialogResult.Cancel, Items.ShowPriceForm(Nothing))

        Items.Load()
        LoadItem(Items, Juice)
        Assert.Equal(0.0, Items.Operation.PriceIn)
    End Sub

End Class
