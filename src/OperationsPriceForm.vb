''' <summary>
''' Lists the items that Operations.Load loaded, with their purchase price and their ten sale
''' prices, one for each partner price group. OK writes the changed prices.
''' </summary>
Public Class OperationsPriceForm

    Private m_Operation As Operations

    ''' <summary>
    ''' The form keeps the Operations it is given; it reads the items list from its Cm and writes
    ''' prices through its ExecuteNonQuery.
    ''' </summary>
    Public Sub New(ByRef Operation As Operations)
        MyBase.New()

        m_Operation = Operation
        Me.InitializeComponent()

        ' Code and Name are shown read-only; the prices can be edited.
        Dim ts As New DataGridTableStyle
        ts.MappingName = "Operations"
        For Each strColumn As String In New String() {"Code", "Name", "PriceIn", "PriceOut1", "PriceOut2", "PriceOut3", _
        "PriceOut4", "PriceOut5", "PriceOut6", "PriceOut7", "PriceOut8", "PriceOut9", "PriceOut10"}
            Dim col As New DataGridTextBoxColumn
            col.MappingName = strColumn
            col.HeaderText = strColumn
            col.ReadOnly = (strColumn = "Code" Or strColumn = "Name")
            ts.GridColumnStyles.Add(col)
        Next
        dgPrices.TableStyles.Add(ts)
    End Sub

    Private Sub OperationsPriceForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The grid works on a copy of the table behind Cm, so edits leave the items list alone
        ' until OK writes them and Load reads them back.
        Dim dvPrices As DataView = CType(m_Operation.Cm.List, DataView).Table.Copy.DefaultView
        ' With AllowNew off the grid offers no new row, which OK would not insert anyway.
        dvPrices.AllowNew = False
        dgPrices.DataSource = dvPrices
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Commits the cell still being edited, so that its row counts as Modified in the loop
        ' below.
        Me.BindingContext(dgPrices.DataSource).EndCurrentEdit()
        For Each dr As DataRow In CType(dgPrices.DataSource, DataView).Table.Rows
            ' Only changed rows are written; each UPDATE sets the purchase price and all ten sale
            ' prices of the row with that ID.
            If dr.RowState = DataRowState.Modified Then
                m_Operation.ExecuteNonQuery("UPDATE Operations SET PriceIn = @p0, PriceOut1 = @p1, PriceOut2 = @p2," + _
                " PriceOut3 = @p3, PriceOut4 = @p4, PriceOut5 = @p5, PriceOut6 = @p6, PriceOut7 = @p7," + _
                " PriceOut8 = @p8, PriceOut9 = @p9, PriceOut10 = @p10 WHERE ID = @p11", _
                dr("PriceIn"), dr("PriceOut1"), dr("PriceOut2"), dr("PriceOut3"), dr("PriceOut4"), dr("PriceOut5"), _
                dr("PriceOut6"), dr("PriceOut7"), dr("PriceOut8"), dr("PriceOut9"), dr("PriceOut10"), dr("ID"))
            End If
        Next
        ' Reloading makes Cm show the prices just written.
        m_Operation.Load()
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
