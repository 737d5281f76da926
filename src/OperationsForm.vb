' Shows the items held by an Operations object in a DataGrid, optionally narrowed to one group
' chosen in a tree that OperationGroups fills and maps from node codes to group IDs. Typed keys
' build a search string kept in lbSearch and passed to m_Operation.Find, while the sort combo and
' column-header clicks reorder the grid's DataView. The buttons open OperationsEditForm to add or
' edit, delete after a prompt, print the list page by page, or collect the chosen rows into
' SelectedOperations and close with OK. m_Operation is shared state throughout: its Operation
' record, Filter, Cm position and SelectedOperations are read and changed by almost every handler.
' On closing, the list of expanded group codes, with the selected code appended last, is stored in
' trvGroups.Tag, which the load handler reads back to rebuild the tree.
Imports System.ComponentModel
Imports System.Windows.Forms
Public Class OperationsForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#Region " Fields"
    '	transistent data
    '------------------------------------------------------------------------
    Dim m_Operation As Operations
    ''' <summary>
    ''' Tags of the group nodes that are currently expanded, kept up to date by AfterExpand and
    ''' AfterCollapse and handed to FillTree so a rebuilt tree keeps its expansion. Closing appends
    ''' the selected node's code as the last entry.
    ''' </summary>
    Private ExpNodesCode As New ArrayList()
    ''' <summary>
    ''' Built in the constructor from the same Operations object; turns a node's Tag code into a
    ''' group ID through GetID and fills trvGroups.
    ''' </summary>
    Private m_Groups As OperationGroups

#End Region

#Region "Properties"
    ''' <summary>
    ''' Set to Cancel when the form loads and to OK only by btnOK_Click, so callers reading it after
    ''' the form closes can tell a choice from a cancel.
    ''' </summary>
    Public Property FormResult() As System.Windows.Forms.DialogResult
        Get
            Return m_FormResult
        End Get
        Set(ByVal Value As System.Windows.Forms.DialogResult)
            m_FormResult = Value
        End Set
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' m_Groups is created before InitializeComponent. FillSortCombo(1) then selects the name
    ''' entry; its SelectedIndexChanged handler sorts only once the grid has a data source.
    ''' </summary>
    Public Sub New(ByRef Operation As Operations)
        MyBase.New()

        m_Operation = Operation
        m_Groups = New OperationGroups(Operation)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        FillSortCombo(1)
    End Sub
#End Region

    '	transisten data
    '------------------------------------------------------------------------
    Private m_FormResult As DialogResult
    Private m_Char As String
    ''' <summary>
    ''' Relative column widths used by ResizeGridColumns. When all six columns are shown the weights
    ''' add up to 102, and Name takes 42 of those parts.
    ''' </summary>
    Private Enum WidthCoefficient As Integer
        Code = 14
        Name = 42
        Measure1 = 10
        Quantity = 8
        PriceIn = 14
        PriceOut = 14
    End Enum
    Private Const WM_CHAR As Int32 = 258
    ' The next row of the list to print.
    Private m_PrintRow As Integer

#End Region

#Region "Methods"

    ''' <summary>
    ''' A new item starts in the group of the selected node. With no node selected, GroupID is -1
    ''' and the code "000" is what the tree is rebuilt around afterwards.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        Dim i As Integer
        Dim oldGroupCode As String
        Dim ID As Integer
        If Not IsNothing(trvGroups.SelectedNode) Then
            oldGroupCode = trvGroups.SelectedNode.Tag.ToString
            m_Operation.Operation.GroupID = m_Groups.GetID(oldGroupCode)
        Else
            m_Operation.Operation.GroupID = -1
            oldGroupCode = "000"
        End If
        Dim frmNew As New OperationsEditForm(m_Operation, m_Groups, False)

        frmNew.Text = Operations.Rm.GetString("strNewCaption")
        frmNew.cbMeasure1.Text = Operations.Rm.GetString("strMeaNumber")
        frmNew.cbMeasure2.Text = Operations.Rm.GetString("strMeaNumber")
        ' Index 2 is the group tab of the edit form, removed when the group tree is hidden.
        If Not chbGroups.Checked Then
            frmNew.tabOperations.TabPages.RemoveAt(2)
        End If
        ' The visible row count is recorded so that columns are resized only when it changes,
        ' because the scrollbar allowance in ResizeGridColumns depends on whether all rows fit.
        i = dgView.VisibleRowCount
        ' The current row's ID is the row to return to if the dialog is cancelled.
        m_Operation.Operation.ID = m_Operation.GetID(dgView.CurrentRowIndex)
        ID = m_Operation.Operation.ID
        frmNew.ShowDialog()

        ' After OK, the ID is whatever the edit form left in m_Operation.Operation.ID, so the grid
        ' moves to that item.
        If frmNew.FormResult = Windows.Forms.DialogResult.OK Then
            ID = m_Operation.Operation.ID
        End If

        RefreshGroupsList(frmNew, oldGroupCode, ID)

        ' Find(ID) repositions the grid. On a partial match with a real ID the search text is
        ' cleared; the label's TextChanged handler then gives the grid the focus again.
        If m_Operation.Find(ID).Result = Operations.SearchResultsType.PartialMatch AndAlso ID <> 0 Then
            lbSearch.Text = ""
        End If
        FormatCols()
        If i <> dgView.VisibleRowCount Then
            ResizeGridColumns()
        End If
        frmNew.Dispose()
    End Sub

    ''' <summary>
    ''' A row whose ID is 1 is neither edited nor deleted. Any exception inside the Try is dropped,
    ''' and FormatCols still runs afterwards.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Try

            Dim oldGroupCode As String
            If Not IsNothing(trvGroups.SelectedNode) Then
                oldGroupCode = trvGroups.SelectedNode.Tag.ToString
            Else
                m_Operation.Operation.GroupID = -1
                oldGroupCode = "000"
            End If

            m_Operation.Operation.ID = m_Operation.GetID(dgView.CurrentRowIndex)
            Dim ID As Integer = m_Operation.Operation.ID
            If m_Operation.Operation.ID <> 1 Then
                ' LoadOperation fills m_Operation.Operation from the current row; the fields below
                ' are copied from it into the edit form, with leading spaces trimmed.
                m_Operation.LoadOperation(dgView.CurrentRowIndex)

                Dim frmEdit As New OperationsEditForm(m_Operation, m_Groups, True)

                frmEdit.tbCode.Text = m_Operation.Operation.Code
                frmEdit.tbName.Text = m_Operation.Operation.Name
                frmEdit.tbBarcode1.Text = m_Operation.Operation.BarCode1.TrimStart
                frmEdit.tbBarcode2.Text = m_Operation.Operation.BarCode2.TrimStart
                frmEdit.tbBarcode3.Text = m_Operation.Operation.BarCode3.TrimStart
                frmEdit.tbCatalog1.Text = m_Operation.Operation.Catalog1.TrimStart
                frmEdit.tbCatalog2.Text = m_Operation.Operation.Catalog2.TrimStart
                frmEdit.tbCatalog3.Text = m_Operation.Operation.Catalog3.TrimStart
                frmEdit.cbMeasure1.Text = m_Operation.Operation.Measure1.TrimStart
                frmEdit.cbMeasure2.Text = m_Operation.Operation.Measure2.TrimStart
                frmEdit.tbDescription.Text = m_Operation.Operation.Description.TrimStart
                frmEdit.tbRatio.Text = m_Operation.Operation.Ratio.ToString.TrimStart
                frmEdit.tbMinQtty.Text = m_Operation.Operation.MinQtty.ToString(m_Operation.pQuantityFormat).TrimStart
                frmEdit.tbNominalQtty.Text = m_Operation.Operation.NominalQtty.ToString(m_Operation.pQuantityFormat).TrimStart
                frmEdit.chbIsVeryUsed.Checked = m_Operation.Operation.IsVeryUsed
                '----------------------------------------
                If m_Operation.Operation.Type >= OperationTypes.ProductionUsed And _
                m_Operation.Operation.Type <= OperationTypes.DirectSell Then
                    ' The type value is used directly as the combo index, so the combo's items
                    ' must follow the order of the OperationTypes values. Any type outside
                    ' ProductionUsed..DirectSell falls back to ProductionUsed.
                    frmEdit.cbType.SelectedIndex = m_Operation.Operation.Type
                Else
                    frmEdit.cbType.SelectedIndex = OperationTypes.ProductionUsed
                End If

                Dim i As Integer = dgView.VisibleRowCount

                ' Clear current filter:
                m_Operation.Operation.Search = ""

                If Not chbGroups.Checked Then
                    frmEdit.tabOperations.TabPages.RemoveAt(2)
                End If

                frmEdit.ShowDialog()

                ' RefreshGroupsList rebuilds the tree only when the edit form reports that the
                ' groups changed.
                RefreshGroupsList(frmEdit, oldGroupCode, ID)

                If m_Operation.Find(ID).Result = Operations.SearchResultsType.PartialMatch Then
                    lbSearch.Text = ""
                End If
                If i <> dgView.VisibleRowCount Then
                    ResizeGridColumns()
                End If
                frmEdit.Dispose()
            End If
        Catch
        End Try

        FormatCols()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            ' True makes the current row, and any other selected rows when multiple selection is
            ' on, the result of the form.
            GetSelectedOperations(True)

            lbSearch.Text = ""
            Me.Close()
            ' FormResult is set after Close is called. If collecting fails, the Catch closes
            ' without setting it, so the form still reports Cancel from load.
            Me.FormResult = Windows.Forms.DialogResult.OK
        Catch
            Me.Close()
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Try
            m_Operation.Operation.ID = m_Operation.GetID(dgView.CurrentRowIndex)
            m_Operation.Find(m_Operation.Operation.ID)
            If m_Operation.Operation.ID <> 1 Then
                ' An item that is still in use is not deleted and gets the in-use message; any
                ' other item is deleted only after Yes to the prompt.
                If m_Operation.IsUsed Then
                    MessageBox.Show(m_Operation.GetResStringWithParams(Operations.Rm.GetString("strOperationIsUsed"), _
                    New String() {m_Operation.Operation.Name}), Me.Text)
                Else
                    If MessageBox.Show(m_Operation.GetResStringWithParams(Operations.Rm.GetString("strDelPrompt"), _
                    New String() {dgView.Item(dgView.CurrentRowIndex, 1).ToString()}), Me.Text, _
                    MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Try

                    Dim i As Integer = dgView.VisibleRowCount
                    ' The CurrencyManager position is saved so that, after the delete and
                    ' re-filter, the cursor returns to the same index, which now holds the row
                    ' after the deleted one.
                    Dim tPosition As Integer = m_Operation.Cm.Position
                    Application.DoEvents()
                    m_Operation.Delete()
                    ' Re-runs the group filter to refresh the list. Because the sender is a
                    ' Button, the filter is applied only while the tree is visible.
                    trvGroups_AfterSelect(btnDelete, New TreeViewEventArgs(trvGroups.SelectedNode))
                    If dgView.VisibleRowCount > 0 Then
                        m_Operation.Cm.Position = tPosition
                        dgView.Focus()
                        dgView.Select(dgView.CurrentRowIndex)
                    End If

                    If i <> dgView.VisibleRowCount Then
                        ResizeGridColumns()
                    End If
                End If
            End If
        Catch
        End Try

        FormatCols()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        ' Each Print call uses a new PrintDocument with the default printer settings, and every
        ' page is drawn by pdList_PrintPage.
        Dim pdList As New System.Drawing.Printing.PrintDocument
        AddHandler pdList.PrintPage, AddressOf pdList_PrintPage
        ' Reset so that each print job starts at the first row of the view.
        m_PrintRow = 0
        pdList.Print()
    End Sub

    ''' <summary>
    ''' Prints the rows of the grid's view from m_PrintRow on, as many as the page holds, with the
    ''' grid's columns, their header texts, formats and relative widths.
    ''' </summary>
    Private Sub pdList_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim dvList As DataView = CType(dgView.DataSource, DataView)
        Dim Columns As GridColumnStylesCollection = dgView.TableStyles("Operations").GridColumnStyles
        Dim fntHeader As New System.Drawing.Font(dgView.Font, System.Drawing.FontStyle.Bold)
        ' Every printed line, header or data, is 1.2 times the height of the bold header font.
        Dim LineHeight As Single = fntHeader.GetHeight(e.Graphics) * 1.2F
        Dim TotalWidth As Integer = 0
        Dim x As Single
        Dim y As Single = e.MarginBounds.Top

        ' Mono draws the text of a printed page in points, not in hundredths of an inch.
        If Not IsNothing(Type.GetType("Mono.Runtime")) Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        ' Each column's printed width is its share of the grid's total width. For example, grid
        ' widths of 100 and 300 on an 800-unit margin print as 200 and 600.
        For Each col As DataGridColumnStyle In Columns
            TotalWidth += col.Width
        Next
        ' The line before the page's first row is the header.
        Dim FirstRow As Integer = m_PrintRow
        For Row As Integer = FirstRow - 1 To dvList.Count - 1
            ' The header line is always drawn. A data row stops the page when it would cross the
            ' bottom margin.
            If Row >= FirstRow AndAlso y + LineHeight > e.MarginBounds.Bottom Then Exit For
            x = e.MarginBounds.Left
            For Each col As DataGridTextBoxColumn In Columns
                Dim sWidth As Single = CSng(e.MarginBounds.Width * col.Width / TotalWidth)
                Dim strText As String = col.HeaderText
                ' The column's grid format is wrapped as "{0:format}", so Format "0.00" prints 3.5
                ' as 3.50.
                If Row >= FirstRow Then strText = String.Format("{0:" & col.Format & "}", dvList(Row)(col.MappingName))
                e.Graphics.DrawString(strText, IIf(Row < FirstRow, fntHeader, dgView.Font), System.Drawing.Brushes.Black, x, y)
                x += sWidth
            Next
            y += LineHeight
            ' Only data rows advance m_PrintRow, so the next page resumes at the first row not yet
            ' printed and repeats the header.
            If Row >= FirstRow Then m_PrintRow = Row + 1
        Next
        ' True makes PrintDocument raise PrintPage again. With 120 rows and 50 rows per page, the
        ' pages cover rows 0–49, 50–99 and 100–119.
        e.HasMorePages = m_PrintRow < dvList.Count
        fntHeader.Dispose()
    End Sub

    Private Sub FillSortCombo(ByVal selIndex As Integer)
        Try

            ' The entries keep a fixed order (code, name, measure, price in, price out, quantity),
            ' so the header click can use indices 0–2 directly. The price-in and quantity entries
            ' may be removed on load, which shifts the later ones, so those are found by text
            ' instead.
            cbSort.Items.Clear()
            cbSort.Items.Add(Operations.Rm.GetString("strCode"))
            cbSort.Items.Add(Operations.Rm.GetString("strName"))
            cbSort.Items.Add(Operations.Rm.GetString("strMea"))
            cbSort.Items.Add(Operations.Rm.GetString("strPriceIn"))
            cbSort.Items.Add(Operations.Rm.GetString("strPriceOut"))
            cbSort.Items.Add(Operations.Rm.GetString("strQtty"))
            ' An index that is out of range throws, and the Catch selects the first entry. Setting
            ' SelectedIndex raises SelectedIndexChanged, which applies the sort.
            cbSort.SelectedIndex = selIndex
        Catch
            cbSort.SelectedIndex = 0
        End Try
    End Sub

    Private Sub dgView_MouseDown( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles dgView.MouseDown
        ' Find clicked object.
        Dim ht As DataGrid.HitTestInfo = CType(sender, DataGrid).HitTest(e.X, e.Y)

        ' Only clicks on a column header sort; clicks on cells fall through to selection and
        ' dragging.
        If ht.Type = DataGrid.HitTestType.ColumnHeader Then
            ' Find out which column is clicked.
            Dim ColHead As String = dgView.TableStyles("Operations").GridColumnStyles _
            (ht.Column).MappingName
            ' Every sort puts IsVeryUsed first and ends with ID, so rows sharing the other values
            ' still get a fixed order.
            Select Case ColHead
                Case "Code"
                    ' Setting SelectedIndex runs the combo handler's sort first; the
                    ' SortGridByString call that follows sets the final order.
                    cbSort.SelectedIndex = 0
                    m_Operation.strSortColumn = "Code"
                    m_Operation.SortGridByString("IsVeryUsed, Code, Name, Measure1, PriceIn, " & _
                    "PriceOut, Quantity, ID")

                Case "Name"
                    cbSort.SelectedIndex = 1
                    m_Operation.strSortColumn = "Name"
                    m_Operation.SortGridByString("IsVeryUsed, Name, Code, Measure1, PriceIn, " & _
                    "PriceOut, Quantity, ID")

                Case "Measure1"
                    cbSort.SelectedIndex = 2
                    m_Operation.strSortColumn = "Measure1"
                    ' Here Code comes before Name as the tie-break, while the combo's measure sort
                    ' uses Name before Code.
                    m_Operation.SortGridByString("IsVeryUsed,  Measure1,  Code, Name, PriceIn, " & _
                    "PriceOut, Quantity, ID")


                Case "PriceIn"
                    ' Looked up by text because removing combo entries on load shifts the later
                    ' indices.
                    cbSort.SelectedIndex = cbSort.Items.IndexOf(Operations.Rm.GetString("strPriceIn"))
                    m_Operation.strSortColumn = "PriceIn"
                    m_Operation.SortGridByString("IsVeryUsed, PriceIn, Name, Code, Measure1, " & _
                    "PriceOut, Quantity, ID")

                Case "PriceOut"
                    cbSort.SelectedIndex = cbSort.Items.IndexOf(Operations.Rm.GetString("strPriceOut"))
                    m_Operation.strSortColumn = "PriceOut"
                    m_Operation.SortGridByString("IsVeryUsed, PriceOut, Name, Code, Measure1, " & _
                    "PriceIn, Quantity, ID")

                Case "Quantity"
                    cbSort.SelectedIndex = cbSort.Items.IndexOf(Operations.Rm.GetString("strQtty"))
                    m_Operation.strSortColumn = "Quantity"
                    m_Operation.SortGridByString("IsVeryUsed, Quantity, Name, Code,  Measure1, " & _
                    "PriceIn, PriceOut, ID")
            End Select
        End If
    End Sub

    Private Sub OperationsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim SavedNodesCode As ArrayList
        Dim HelpProvOperations As New HelpProvider
        HelpProvOperations.HelpNamespace = Application.StartupPath + "\help.chm"
        HelpProvOperations.SetHelpNavigator(Me, HelpNavigator.KeywordIndex)
        HelpProvOperations.SetHelpKeyword(Me, "Стоки")
        Try
            ' Cancel is the default result until OK is pressed.
            Me.FormResult = DialogResult.Cancel

            If (m_Operation.Operation.Search = "" AndAlso CStr(dgView.Tag) = String.Empty) Then dgView.Tag = "0"

            ResizeGridColumns()
            ' trvGroups.Tag holds the list saved by the closing handler. Its last entry is the
            ' code to select and is removed here, which leaves only the codes of the expanded
            ' nodes.
            SavedNodesCode = trvGroups.Tag
            Dim strSelectedCode As String

            If Not IsNothing(SavedNodesCode) Then
                strSelectedCode = SavedNodesCode.Item(SavedNodesCode.Count - 1).ToString
                SavedNodesCode.RemoveAt(SavedNodesCode.Count - 1)
            End If
            ' A group code left on m_Operation is cleared, and the current item is found again
            ' without it.
            If m_Operation.GroupCode <> "" Then
                m_Operation.GroupCode = ""
                m_Operation.Find(m_Operation.OperationID)
            End If
            ExpNodesCode.Clear()
            If Not IsNothing(SavedNodesCode) Then
                ExpNodesCode = SavedNodesCode
            End If
            ' strSelectedCode stays Nothing when no list was saved.
            m_Groups.FillTree(trvGroups, ExpNodesCode, strSelectedCode)
            ' The CheckBox sender makes AfterSelect apply the group filter even though the tree
            ' may not be visible yet.
            If chbGroups.Checked AndAlso Not IsNothing(trvGroups.SelectedNode) Then trvGroups_AfterSelect(chbGroups, Nothing)

            ' Clear selected operations collections:
            m_Operation.SelectedOperations.Clear()

            ' When the table style has no PriceIn column, its sort entry is removed so the combo
            ' offers only the columns that are shown; the same is done for Quantity below.
            If Not (dgView.TableStyles("Operations").GridColumnStyles.IndexOf _
            (dgView.TableStyles("Operations").GridColumnStyles("PriceIn")) > -1) Then
                cbSort.Items.RemoveAt(cbSort.Items.IndexOf(Operations.Rm.GetString("strPriceIn")))
            End If

            If Not (dgView.TableStyles("Operations").GridColumnStyles.IndexOf _
            (dgView.TableStyles("Operations").GridColumnStyles("Quantity")) > -1) Then
                cbSort.Items.RemoveAt(cbSort.Items.IndexOf(Operations.Rm.GetString("strQtty")))
            End If
            FormatCols()
            ResizeGridColumns()

        Catch
        End Try
    End Sub

    Private Sub OperationsForm_Closing( _
    ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        ' The selected node's code, or "000" when no node is selected, becomes the last entry,
        ' which the load handler takes as the code to select.
        If Not IsNothing(trvGroups.SelectedNode) Then
            ExpNodesCode.Add(trvGroups.SelectedNode.Tag)
        Else
            ExpNodesCode.Add("000")
        End If
        trvGroups.Tag = ExpNodesCode
        lbSearch.Text = ""
    End Sub

    Private Sub OperationsForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                ' Only F2 marks the key as handled; the other shortcuts let the key go on to other
                ' handlers.
                If btnNew.Enabled And btnNew.Visible Then
                    btnNew_Click(sender, e)
                    e.Handled = True
                End If
            Case Keys.F3
                If btnEdit.Enabled And btnEdit.Visible Then btnEdit_Click(sender, e)
            Case Keys.Delete
                If btnDelete.Enabled And btnDelete.Visible Then btnDelete_Click(sender, e)
            Case Keys.F6
                If btnPrint.Enabled And btnPrint.Visible Then btnPrint_Click(sender, e)
            Case Keys.Tab
                ' Tab moves the focus straight to OK rather than to the next control.
                If btnOK.Enabled Then btnOK.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Enter chooses and Esc cancels also while the grid has the focus, which takes both keys for
    ''' itself.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' keyData carries the modifier keys, so Shift+Enter or Ctrl+Esc do not match these cases.
        Select Case keyData
            Case Keys.Enter
                btnOK.PerformClick()
                Return True
            Case Keys.Escape
                btnCancel.PerformClick()
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub OperationsForm_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
        dgView.Focus()
    End Sub

    Private Sub OperationsForm_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' While the tree has the focus, typed keys go to the tree's own navigation instead of the
        ' search.
        If Not TypeOf Me.ActiveControl Is TreeView Then
            m_Char = e.KeyChar
            Dim tVisibleRowCount As Integer = dgView.VisibleRowCount
            Dim s As String = lbSearch.Text
            ' Backspace drops the last character, and control characters below 32 are ignored. For
            ' example, "ab" followed by Backspace gives "a", and "ab" followed by "c" gives "abc".
            If Asc(m_Char) = Keys.Back And s.Length > 0 Then
                s = s.Substring(0, s.Length - 1)
            ElseIf Asc(m_Char) >= 32 Then
                s = s + m_Char
            End If

            ' Leading spaces are trimmed, so a space typed first does not start a search.
            s = s.TrimStart
            ' The filter box's state is passed on with the text to Find.
            m_Operation.Find(s, chbFilter.Checked)
            If tVisibleRowCount <> dgView.VisibleRowCount Then
                ResizeGridColumns()
            End If

            lbSearch.Text = s ' trim text, assign
        End If
    End Sub

    Private Sub cbSort_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSort.SelectedIndexChanged
        If Not IsNothing(dgView.DataSource) Then
            ' The current item's ID is remembered and found again after sorting, so the same item
            ' stays current.
            Dim currentID As Integer = m_Operation.GetID(dgView.CurrentRowIndex)
            ' Entries are matched by their resource text because their positions vary once entries
            ' have been removed on load.
            Select Case cbSort.SelectedItem
                Case Operations.Rm.GetString("strCode")
                    m_Operation.strSortColumn = "Code"
                    CType(dgView.DataSource, DataView).Sort = "IsVeryUsed, Code, Name, Measure1, PriceIn, " & _
                    "PriceOut, Quantity, ID"
                Case Operations.Rm.GetString("strName")
                    m_Operation.strSortColumn = "Name"
                    CType(dgView.DataSource, DataView).Sort = "IsVeryUsed, Name, Code, Measure1, PriceIn, " & _
                    "PriceOut, Quantity, ID"
                Case Operations.Rm.GetString("strMea")
                    m_Operation.strSortColumn = "Measure1"
                    CType(dgView.DataSource, DataView).Sort = "IsVeryUsed, Measure1, Name, Code,  PriceIn, " & _
                    "PriceOut, Quantity, ID"
                Case Operations.Rm.GetString("strPriceIn")
                    m_Operation.strSortColumn = "PriceIn"
                    CType(dgView.DataSource, DataView).Sort = "IsVeryUsed,  PriceIn, Name, Code,  Measure1, " & _
                    "PriceOut, Quantity, ID"
                Case Operations.Rm.GetString("strPriceOut")
                    m_Operation.strSortColumn = "PriceOut"
                    CType(dgView.DataSource, DataView).Sort = "IsVeryUsed,  PriceOut, Name, Code,  Measure1, " & _
                    "PriceIn, Quantity, ID"
                Case Operations.Rm.GetString("strQtty")
                    m_Operation.strSortColumn = "Quantity"
                    CType(dgView.DataSource, DataView).Sort = "IsVeryUsed, Quantity, Name, Code,  Measure1, " & _
                    "PriceIn, PriceOut, ID"
            End Select
            m_Operation.Find(currentID)
        End If
        dgView.Focus()
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
    End Sub

    Private Sub chbFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbFilter.CheckedChanged
        ' The search is re-run under the new mode only when there is search text.
        If lbSearch.Text <> "" Then m_Operation.Find(lbSearch.Text, chbFilter.Checked)
        dgView.Focus()
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
    End Sub

    Private Sub chbGroups_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbGroups.CheckedChanged

        Dim i As Integer = 0
        ' The current ID is kept so that the same item can be found again after the grid is
        ' rearranged.
        If dgView.VisibleRowCount > 0 Then i = m_Operation.GetID(dgView.CurrentRowIndex)
        If Not chbGroups.Checked Then       ' hide treeview
            ' Before hiding treeview all show selected.
            GetSelectedOperations(True)
            dgView.Visible = False
            trvGroups.Visible = chbGroups.Checked
            ' The grid takes over the tree's area, and clearing Filter lists the items of every
            ' group.
            dgView.Left = trvGroups.Left
            dgView.Width += trvGroups.Width
            m_Operation.Filter = ""
            dgView.Visible = True
            ResizeGridColumns()

            SetSelectedOperations()
        ElseIf Me.Created Then      ' not while InitializeComponent checks the box
            dgView.Visible = False
            ' The grid gives the tree's width back and moves to the right of the tree.
            dgView.Width -= trvGroups.Width
            dgView.Left = trvGroups.Width + trvGroups.Left
            m_Operation.LoadOperation(dgView.CurrentRowIndex)
            ' The sender is the CheckBox and the args are Nothing. The tree is still hidden at
            ' this point, so the CheckBox test in AfterSelect is what lets the group filter be
            ' applied. With no group selected, all items stay listed.
            If Not IsNothing(trvGroups.SelectedNode) Then trvGroups_AfterSelect(chbGroups, Nothing)
            trvGroups.Visible = chbGroups.Checked
            dgView.Visible = True
            ResizeGridColumns()
        End If
        If dgView.VisibleRowCount > 0 Then m_Operation.Find(i)

        dgView.Focus()
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
        ResizeGridColumns()
    End Sub

    Private Sub chbFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chbFilter.Click
        dgView.Focus()
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
    End Sub

    Private Sub dgView_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles dgView.GotFocus
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
    End Sub

    Private Sub lbSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lbSearch.Click
        dgView.Focus()
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
    End Sub

    Private Sub lbSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lbSearch.TextChanged
        dgView.Focus()
        If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
    End Sub

    Private Sub OperationsForm_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        ResizeGridColumns()
    End Sub

    ''' <summary>
    ''' Spreads the usable grid width over the shown columns in proportion to WidthCoefficient. The
    ''' usable width is the grid width, minus the row header, minus the scrollbar when not all rows
    ''' fit, minus 4.
    ''' </summary>
    Private Sub ResizeGridColumns()
        Dim coefficient As Double
        Dim totalWidth As Integer
        Dim i As Integer
        Dim lastWidth As Integer

        coefficient = dgView.Width - dgView.TableStyles("Operations").RowHeaderWidth
        If Not IsNothing(dgView.DataSource) Then
            If CType(dgView.DataSource, DataView).Count > dgView.VisibleRowCount Then _
            coefficient -= SystemInformation.VerticalScrollBarWidth
        End If
        coefficient -= 4
        Dim strLastColumnName As String = _
        dgView.TableStyles("Operations").GridColumnStyles _
        (dgView.TableStyles("Operations").GridColumnStyles.Count - 1).MappingName
        ' The last column is set to zero first and is given the remainder at the end.
        dgView.TableStyles("Operations").GridColumnStyles(strLastColumnName).Width = 0
        totalWidth = 0
        ' Columns whose names are not in WidthCoefficient add no weight and are not resized by the
        ' next loop.
        For i = 0 To dgView.TableStyles("Operations").GridColumnStyles.Count - 1
            Select Case dgView.TableStyles("Operations").GridColumnStyles(i).MappingName
                Case "Code"
                    totalWidth = totalWidth + WidthCoefficient.Code
                Case "Name"
                    totalWidth = totalWidth + WidthCoefficient.Name
                Case "Measure1"
                    totalWidth = totalWidth + WidthCoefficient.Measure1
                Case "Quantity"
                    totalWidth = totalWidth + WidthCoefficient.Quantity
                Case "PriceIn"
                    totalWidth = totalWidth + WidthCoefficient.PriceIn
                Case "PriceOut"
                    totalWidth = totalWidth + WidthCoefficient.PriceOut
            End Select
        Next
        ' Pixels per unit of weight. For example, with 510 usable pixels and all six columns, 510
        ' / 102 = 5.
        coefficient = coefficient / totalWidth
        lastWidth = 0
        For i = 0 To dgView.TableStyles("Operations").GridColumnStyles.Count - 2
            Select Case dgView.TableStyles("Operations").GridColumnStyles(i).MappingName
                Case "Code"
                    ' The product is rounded to whole pixels, and lastWidth sums the widths
                    ' actually set.
                    dgView.TableStyles("Operations").GridColumnStyles("Code").Width() = WidthCoefficient.Code * coefficient
                    lastWidth = lastWidth + dgView.TableStyles("Operations").GridColumnStyles("Code").Width
                Case "Name"
                    dgView.TableStyles("Operations").GridColumnStyles("Name").Width() = WidthCoefficient.Name * coefficient
                    lastWidth = lastWidth + dgView.TableStyles("Operations").GridColumnStyles("Name").Width
                Case "Measure1"
                    dgView.TableStyles("Operations").GridColumnStyles("Measure1").Width() = WidthCoefficient.Measure1 * coefficient
                    lastWidth = lastWidth + dgView.TableStyles("Operations").GridColumnStyles("Measure1").Width
                Case "Quantity"
                    dgView.TableStyles("Operations").GridColumnStyles("Quantity").Width() = WidthCoefficient.Quantity * coefficient
                    lastWidth = lastWidth + dgView.TableStyles("Operations").GridColumnStyles("Quantity").Width
                Case "PriceIn"
                    dgView.TableStyles("Operations").GridColumnStyles("PriceIn").Width() = WidthCoefficient.PriceIn * coefficient
                    lastWidth = lastWidth + dgView.TableStyles("Operations").GridColumnStyles("PriceIn").Width
                Case "PriceOut"
                    dgView.TableStyles("Operations").GridColumnStyles("PriceOut").Width() = WidthCoefficient.PriceOut * coefficient
                    lastWidth = lastWidth + dgView.TableStyles("Operations").GridColumnStyles("PriceOut").Width
            End Select
        Next

        ' The last column takes what is left, so rounding never leaves a gap or an overflow.
        ' Continuing the example, with Quantity last the others take 470 and Quantity gets 510 −
        ' 470 = 40.
        dgView.TableStyles("Operations").GridColumnStyles(strLastColumnName).Width = coefficient * totalWidth - lastWidth


    End Sub


    ''' <summary>
    ''' False clears the selection. True walks every row of the view, loading each one into
    ''' m_Operation.Operation and adding it when it qualifies and is not already listed.
    ''' </summary>
    Private Sub GetSelectedOperations(ByVal ControlPressed As Boolean)
        If Not ControlPressed Then
            ' remove from collection:
            m_Operation.SelectedOperations.Clear()
        Else
            Dim i As Integer

            For i = 0 To CType(dgView.DataSource, DataView).Count - 1
                m_Operation.LoadOperation(i)
                ' The current row always counts; the other selected rows only with multiple selection.
                If ((m_Operation.MultipleRowSelection AndAlso dgView.IsSelected(i)) OrElse i = dgView.CurrentRowIndex) _
                AndAlso m_Operation.SelectedOperations.IndexOf(m_Operation.Operation) = -1 Then
                    m_Operation.SelectedOperations.Add(m_Operation.Operation)
                End If
            Next
            ' The current row is loaded again so that Operation reflects the current row once the
            ' walk ends.
            m_Operation.LoadOperation(dgView.CurrentRowIndex)
        End If
    End Sub

    Private Sub SetSelectedOperations()
        ' When nothing was collected, the current row is highlighted so that one row is still
        ' shown as chosen.
        If m_Operation.SelectedOperations.Count = 0 Then
            If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
        End If
    End Sub

    Private Sub dgView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgView.DoubleClick
        ' When the form is used to pick an item, a double click chooses the row like OK; otherwise
        ' it opens the editor.
        If m_Operation.pInOperation Then
            btnOK_Click(sender, e)
        Else
            If btnEdit.Enabled And btnEdit.Visible Then btnEdit_Click(sender, e)
        End If
    End Sub

    Private Sub FormatCols()
        ' Each column is formatted in its own Try, so a column missing from the table style does
        ' not stop the others. Printing also reuses these formats.
        Try
            CType(dgView.TableStyles("Operations").GridColumnStyles("PriceIn"), DataGridTextBoxColumn).Format = m_Operation.pPriceFormat
        Catch
        End Try
        Try
            CType(dgView.TableStyles("Operations").GridColumnStyles("PriceOut"), DataGridTextBoxColumn).Format = m_Operation.pPriceFormat
        Catch
        End Try
        Try
            CType(dgView.TableStyles("Operations").GridColumnStyles("Quantity"), DataGridTextBoxColumn).Format = m_Operation.pQuantityFormat
        Catch
        End Try
    End Sub

    Private Sub RefreshGroupsList(ByVal frmSender As OperationsEditForm, _
    ByVal oldGroupCode As String, _
    ByVal oldOperationID As Integer)
        Dim NewExpNodesCode As New ArrayList()
        ' The tree is rebuilt only when the edit form reports that groups changed, and it
        ' reselects the group that was selected before the dialog.
        If frmSender.RefreshGroups Then
            ' FillTree works on a clone. Any codes that AfterExpand adds to ExpNodesCode while the
            ' tree is refilled are dropped when ExpNodesCode is replaced by the clone below.
            NewExpNodesCode = ExpNodesCode.Clone
            m_Groups.FillTree(trvGroups, NewExpNodesCode, oldGroupCode)
            ' When the old group is gone, the items of no group are listed.
            If IsNothing(trvGroups.SelectedNode) Then trvGroups_AfterSelect(trvGroups, Nothing)

            If frmSender.FormResult = DialogResult.OK Then
                ' If the edit form closed with OK but no group selected, the first root node is
                ' selected here, when the tree holds one.
                If IsNothing(frmSender.trvGroups.SelectedNode) AndAlso trvGroups.Nodes.Count > 0 Then
                    trvGroups.SelectedNode = trvGroups.Nodes(0)
                End If
            End If
            ExpNodesCode.Clear()
            ExpNodesCode = NewExpNodesCode
        End If

    End Sub

    Private Sub trvGroups_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvGroups.AfterSelect
        ' Holding Ctrl while changing group collects the current selection; otherwise the
        ' selection is cleared.
        If Control.ModifierKeys = Keys.Control Then
            GetSelectedOperations(True)
        Else
            GetSelectedOperations(False)
        End If

        ' The filter is applied while the tree is shown, or when a CheckBox calls this handler
        ' before the tree has been made visible.
        If trvGroups.Visible OrElse TypeOf sender Is CheckBox Then
            Dim tempID As Integer = 0
            Dim GroupID As Integer
            If Not IsNothing(trvGroups.SelectedNode) Then GroupID = m_Groups.GetID(trvGroups.SelectedNode.Tag.ToString)
            If dgView.VisibleRowCount > 0 Then tempID = m_Operation.GetID(dgView.CurrentRowIndex)
            ' GetID giving 0, or no node being selected, becomes the filter "GroupID=-1". A node
            ' whose ID is 5 gives "GroupID=5".
            If GroupID = 0 Then
                GroupID = -1
            End If

            m_Operation.Filter = "GroupID=" & GroupID
            ' Active search text is re-applied within the new group; without search text, the
            ' previously current item is found again if it is still listed.
            If lbSearch.Text <> "" Then
                m_Operation.Find(lbSearch.Text, chbFilter.Checked)
            ElseIf tempID <> 0 Then
                If dgView.VisibleRowCount > 0 Then
                    m_Operation.Find(tempID)
                End If
            End If
            ResizeGridColumns()
            If dgView.VisibleRowCount > 0 Then dgView.Select(dgView.CurrentRowIndex)
            SetSelectedOperations()
        End If

    End Sub
    ''' <summary>
    ''' Each expansion appends its code. A collapse removes only the first matching entry.
    ''' </summary>
    Private Sub trvGroups_AfterExpand(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles trvGroups.AfterExpand
        ExpNodesCode.Add(e.Node.Tag)
    End Sub

    Private Sub trvGroups_AfterCollapse(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles trvGroups.AfterCollapse
        ExpNodesCode.Remove(e.Node.Tag)
    End Sub

    ''' <summary>
    ''' Dragging a row of the grid carries the item's ID; dropping it on a group moves the item there.
    ''' </summary>
    Private Sub dgView_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dgView.MouseMove
        If e.Button = MouseButtons.Left AndAlso dgView.HitTest(e.X, e.Y).Type = DataGrid.HitTestType.Cell Then
            ' The drag carries the current row's ID as an Integer, which is the only data type the
            ' tree accepts.
            dgView.DoDragDrop(m_Operation.GetID(dgView.CurrentRowIndex), DragDropEffects.Move)
        End If
    End Sub

    Private Sub trvGroups_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles trvGroups.DragEnter
        ' Anything other than an Integer shows no drop effect, so other drags are refused.
        If e.Data.GetDataPresent(GetType(Integer)) Then e.Effect = DragDropEffects.Move
    End Sub

    Private Sub trvGroups_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles trvGroups.DragOver
        If e.Data.GetDataPresent(GetType(Integer)) Then e.Effect = DragDropEffects.Move
    End Sub

    Private Sub trvGroups_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles trvGroups.DragDrop
        ' The drop point arrives in screen coordinates and is converted to the tree's own
        ' coordinates before the node under it is looked up. A drop outside any node does nothing.
        Dim ndGroup As TreeNode = trvGroups.GetNodeAt(trvGroups.PointToClient(New System.Drawing.Point(e.X, e.Y)))
        If Not IsNothing(ndGroup) Then
            m_Operation.ChangeOperationGroup(CInt(e.Data.GetData(GetType(Integer))), m_Groups.GetID(ndGroup.Tag.ToString))
            ' The columns are resized because moving the item may change how many rows the current
            ' filter shows.
            ResizeGridColumns()
        End If
    End Sub
#End Region

End Class
