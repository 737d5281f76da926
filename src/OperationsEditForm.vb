''' <summary>
''' A dialog that fills in one item record held by an Operations object, either a new one or an
''' existing one, and saves it through that object once duplicate checks against the Operations
''' table pass. The constructor loads the unit and type lists. Load builds the group tree from
''' OperationGroups, reopening the nodes listed in trvGroups.Tag, and Closing puts that list back
''' with the selected group appended. While the dialog is open, tree events keep the expanded-node
''' list current, and the group buttons change groups and set flags in RefreshGroups. FormResult
''' becomes OK only when btnOK_Click gets past its checks.
''' </summary>
Public Class OperationsEditForm

    ''' <summary>
    ''' The caller's object; every field written on OK lands in its Operation record, and its Add,
    ''' Edit and ExecuteReader do all database work here.
    ''' </summary>
    Private m_Operation As Operations
    Private m_Groups As OperationGroups
    ''' <summary>
    ''' Set once by the constructor; it decides whether prices are zeroed, whether the group starts
    ''' at -1 and which duplicate checks run.
    ''' </summary>
    Private m_Action As ActionType

    ''' <summary>
    ''' Tags of expanded group nodes, handed to every FillTree call so a redraw keeps the same
    ''' branches open; AfterExpand adds to it and AfterCollapse removes from it.
    ''' </summary>
    Private ExpNodesCode As New ArrayList

    Private m_FormResult As System.Windows.Forms.DialogResult

    ''' <summary>
    ''' The caller reads the outcome here instead of DialogResult; Load sets it to Cancel, so
    ''' closing by any route other than OK reports Cancel.
    ''' </summary>
    Public Property FormResult() As System.Windows.Forms.DialogResult
        Get
            Return m_FormResult
        End Get
        Set(ByVal Value As System.Windows.Forms.DialogResult)
            m_FormResult = Value
        End Set
    End Property

    ''' <summary>
    ''' Flags are combined with Or and never cleared here, so after a rename (Reload, 2) and a
    ''' selection (FindOnly, 4) the value is 6.
    ''' </summary>
    Private m_RefreshGroups As GroupsAction = GroupsAction.None
    Public Property RefreshGroups() As GroupsAction
        Get
            Return m_RefreshGroups
        End Get
        Set(ByVal Value As GroupsAction)
            m_RefreshGroups = Value
        End Set
    End Property

#Region " Constructor "

    ''' <summary>
    ''' InitializeComponent must run before the fills because they write into combos it creates;
    ''' filling here means the lists are ready before Load runs.
    ''' </summary>
    Public Sub New(ByRef Operation As Operations, ByRef cGroups As OperationGroups, ByVal edit As Boolean)
        MyBase.New()

        m_Operation = Operation
        m_Groups = cGroups

        If edit Then
            m_Action = ActionType.Edit
        Else
            m_Action = ActionType.Add
        End If


        Me.InitializeComponent()

        FillBaseMeasureCombo(Me.cbMeasure1, 0)
        FillExtraMeasureCombo(Me.cbMeasure2, 0)
        FillTypeCombo(0)

    End Sub

#End Region
    Public Enum GroupsAction As Byte
        None = 0
        Reload = 2
        FindOnly = 4
    End Enum

    Public Enum ActionType As Byte
        Add = 0
        Edit = 1
    End Enum

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' An empty name, or one of only spaces, keeps the dialog open on the first tab with the
        ' name box focused, and nothing is written to the item.
        If tbName.Text.Trim = "" Then
            tabOperations.SelectedIndex = 0
            tbName.Focus()
            Exit Sub
        End If

        ' RTrim drops only trailing spaces, so "  A1  " is stored as "  A1"; the name check above
        ' already refused a blank name.
        m_Operation.Operation.Code = RTrim(tbCode.Text)
        m_Operation.Operation.Name = RTrim(tbName.Text)
        m_Operation.Operation.BarCode1 = tbBarcode1.Text
        m_Operation.Operation.BarCode2 = tbBarcode2.Text
        m_Operation.Operation.BarCode3 = tbBarcode3.Text
        m_Operation.Operation.Catalog1 = tbCatalog1.Text
        m_Operation.Operation.Catalog2 = tbCatalog2.Text
        m_Operation.Operation.Catalog3 = tbCatalog3.Text
        m_Operation.Operation.Measure1 = cbMeasure1.Text
        m_Operation.Operation.Measure2 = cbMeasure2.Text

        ' A new item starts with every price at zero, while an edit keeps the stored PriceOut
        ' values.
        If m_Action = ActionType.Add Then
            m_Operation.Operation.PriceIn = 0
            m_Operation.Operation.PriceOut1 = 0
            m_Operation.Operation.PriceOut2 = 0
            m_Operation.Operation.PriceOut3 = 0
            m_Operation.Operation.PriceOut4 = 0
            m_Operation.Operation.PriceOut5 = 0
            m_Operation.Operation.PriceOut6 = 0
            m_Operation.Operation.PriceOut7 = 0
            m_Operation.Operation.PriceOut8 = 0
            m_Operation.Operation.PriceOut9 = 0
            m_Operation.Operation.PriceOut10 = 0
        End If

        m_Operation.Operation.Description = tbDescription.Text

        ' A blank box is set to "0" in the form as well. Text that does not parse, such as "abc",
        ' stores 0 through the catch. Parsing uses the current culture's decimal separator.
        If tbRatio.Text = "" Then tbRatio.Text = "0"

        Try
            m_Operation.Operation.Ratio = Convert.ToDouble(tbRatio.Text)
        Catch
            m_Operation.Operation.Ratio = 0
        End Try

        If tbMinQtty.Text = "" Then tbMinQtty.Text = "0"

        Try
            m_Operation.Operation.MinQtty = Convert.ToDouble(tbMinQtty.Text)
        Catch
            m_Operation.Operation.MinQtty = 0
        End Try

        If tbNominalQtty.Text = "" Then tbNominalQtty.Text = "0"

        Try
            m_Operation.Operation.NominalQtty = Convert.ToDouble(tbNominalQtty.Text)
        Catch
            m_Operation.Operation.NominalQtty = 0
        End Try

        ' The index is cast straight to OperationType, so position 0 to 5 in FillTypeCombo's list
        ' is the stored type.
        m_Operation.Operation.Type = CType(cbType.SelectedIndex, Operations.OperationType)

        m_Operation.Operation.IsVeryUsed = chbIsVeryUsed.Checked

        ' Group choice is read only when the tree tab is present. A new item gets -1 unless a node
        ' is selected, and an edited item keeps its group unless one is selected.
        If tabOperations.TabCount = 3 Then
            If m_Action = ActionType.Add Then
                m_Operation.Operation.GroupID = -1
            End If
            If Not IsNothing(Me.trvGroups.SelectedNode) Then m_Operation.Operation.GroupID = m_Groups.GetID(Me.trvGroups.SelectedNode.Tag.ToString)
        End If

        ' Group 0 is stored as -1, the same mapping Load applies before drawing the tree.
        If m_Operation.Operation.GroupID = 0 Then
            m_Operation.Operation.GroupID = -1
        End If

        ' PriceIn is reset for both actions, not only on Add.
        m_Operation.Operation.PriceIn = 0

        m_Operation.Validate()

        Dim SqlStmt As String

        ' Add refuses a repeated code or name. Edit checks only the code and excludes the item's
        ' own ID. If a query or the save throws, the empty catch lets the dialog still close with
        ' OK.
        Select Case m_Action

            Case ActionType.Add
                Try
                    SqlStmt = "SELECT Code FROM Operations WHERE Code = '" & m_Operation.Operation.Code & "'"
                    If IsDuplicate(SqlStmt, tbCode) Then Exit Sub
                    SqlStmt = "SELECT Name FROM Operations WHERE Name = '" & m_Operation.Operation.Name & "'"
                    If IsDuplicate(SqlStmt, tbName) Then Exit Sub
                    m_Operation.Add()
                Catch
                End Try

            Case ActionType.Edit
                Try
                    SqlStmt = "SELECT Code FROM Operations WHERE Code = '" & m_Operation.Operation.Code & "'" & " AND ID <> " & m_Operation.Operation.ID
                    If IsDuplicate(SqlStmt, tbCode) Then Exit Sub
                    m_Operation.Edit()
                Catch
                End Try

        End Select

        Me.FormResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' True when the query finds another item with the box's value; the box is then marked and
    ''' focused, and the dialog stays open.
    ''' </summary>
    Private Function IsDuplicate(ByVal SqlStmt As String, ByVal tbBox As TextBox) As Boolean
        ' Any single row counts as a duplicate; the reader is closed before the result is
        ' returned.
        Dim drFound As IDataReader = m_Operation.ExecuteReader(SqlStmt)
        Dim bFound As Boolean = drFound.Read()
        drFound.Close()
        If bFound Then
            tabOperations.SelectedIndex = 0
            OperationErrorProvider.SetError(tbBox, Operations.Rm.GetString("strDuplicate"))
            tbBox.Focus()
        End If
        Return bFound
    End Function

    ''' <summary>
    ''' Adds the units that items already use, each once, after the standard ones.
    ''' </summary>
    Private Sub AddUsedMeasures(ByVal cbMeasure As System.Windows.Forms.ComboBox, ByVal SqlStmt As String)
        Dim drMeasures As IDataReader = m_Operation.ExecuteReader(SqlStmt)
        While drMeasures.Read()
            ' Contains compares text, so a used unit that matches a standard entry, or one already
            ' added, is not listed twice.
            If Not cbMeasure.Items.Contains(drMeasures(0).ToString) Then cbMeasure.Items.Add(drMeasures(0).ToString)
        End While
        drMeasures.Close()
    End Sub

    Private Sub FillBaseMeasureCombo(ByRef cbMeasure As System.Windows.Forms.ComboBox, ByVal selIndex As Integer)

        ' UNION merges both unit columns without repeats, so both combos offer every unit used in
        ' either column; rows holding a single space are skipped.
        Const BaseMeasuresSTD1 As String = "  SELECT DISTINCT Measure1 FROM Operations WHERE Measure1<>' ' "
        Const BaseMeasuresSTD2 As String = " UNION "
        Const BaseMeasuresSTD3 As String = " SELECT DISTINCT Measure2 FROM Operations WHERE Measure2<>' ' "

        cbMeasure.Items.Clear()

        ' The three base units come first from resources, so they always sit at positions 0 to 2
        ' before any used units.
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaNumber"))
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaKg"))
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaLitre"))

        Dim SqlStmt As String

        SqlStmt = BaseMeasuresSTD1 & BaseMeasuresSTD2 & BaseMeasuresSTD3
        AddUsedMeasures(cbMeasure, SqlStmt)

    End Sub

    Private Sub FillExtraMeasureCombo(ByRef cbMeasure As System.Windows.Forms.ComboBox, ByVal selIndex As Integer)

        Const ExtraMeasuresSTD1 As String = "  SELECT DISTINCT Measure1 FROM Operations WHERE Measure1<>' ' "
        Const ExtraMeasuresSTD2 As String = " UNION "
        Const ExtraMeasuresSTD3 As String = " SELECT DISTINCT Measure2 FROM Operations WHERE Measure2<>' ' "

        cbMeasure.Items.Clear()

        ' Five packing units come first here, followed by the same merged list of used units as
        ' the base combo.
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaPack"))
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaBox"))
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaPacking"))
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaPackage"))
        cbMeasure.Items.Add(Operations.Rm.GetString("strMeaCashbox"))

        Dim SqlStmt As String

        SqlStmt = ExtraMeasuresSTD1 & ExtraMeasuresSTD2 & ExtraMeasuresSTD3
        AddUsedMeasures(cbMeasure, SqlStmt)

    End Sub

    Private Sub FillTypeCombo(ByVal selIndex As Integer)

        Try
            cbType.Items.Clear()
            cbType.Items.Add(Operations.Rm.GetString("strTypeAll"))
            cbType.Items.Add(Operations.Rm.GetString("strTypeColdKitchen"))
            cbType.Items.Add(Operations.Rm.GetString("strTypeWarmKitchen"))
            cbType.Items.Add(Operations.Rm.GetString("strTypeBar"))
            cbType.Items.Add(Operations.Rm.GetString("strTypeAirBar"))
            cbType.Items.Add(Operations.Rm.GetString("strTypeOther"))
            ' The constructor passes 0; an index outside the six items throws and the catch falls
            ' back to the first one.
            cbType.SelectedIndex = selIndex
        Catch
            cbType.SelectedIndex = 0
        End Try


    End Sub

    Private Sub OperationsEditForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Activated fires each time the form regains focus, not only when it first opens.
        tbCode.Focus()

    End Sub

    Private Sub OperationsEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SavedNodesCode receives the expanded-node list the caller left in trvGroups.Tag. If that
        ' cast throws, the catch skips the remaining steps.
        Dim SavedNodesCode As ArrayList

        Try

            ' Cancel is set before anything can throw, so a failed load still reports Cancel.
            Me.FormResult = System.Windows.Forms.DialogResult.Cancel

            SavedNodesCode = CType(Me.trvGroups.Tag, ArrayList)

            If m_Operation.Operation.GroupID = 0 Then
                m_Operation.Operation.GroupID = -1
            End If

            Me.ExpNodesCode.Clear()

            If Not IsNothing(SavedNodesCode) Then
                ' The caller's list object itself is taken, so expand and collapse events from now
                ' on change that same list.
                Me.ExpNodesCode = SavedNodesCode
            End If
            ' The item's group code is passed so the tree opens with that group selected.
            m_Groups.FillTree(Me.trvGroups, Me.ExpNodesCode, m_Groups.GetCode(m_Operation.Operation.GroupID))

            tabOperations.SelectedIndex = 0

        Catch
        End Try

    End Sub

    Private Sub OperationsEditForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Not IsNothing(Me.trvGroups.SelectedNode) Then
            ' The selected group's tag, or "000" when nothing is selected, is added as the list's
            ' last entry; the list is then stored in trvGroups.Tag, where Load reads it.
            Me.ExpNodesCode.Add(Me.trvGroups.SelectedNode.Tag)
        Else
            Me.ExpNodesCode.Add("000")
        End If

        Me.trvGroups.Tag = Me.ExpNodesCode

    End Sub

    Private Sub OperationsEditForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' On the group tab, F2, F3 and Delete act as the three group buttons.
        If Me.tabOperations.SelectedTab Is TabPage3 Then
            If e.KeyCode = Keys.F2 Then btnNewGroup_Click(sender, e)
            If e.KeyCode = Keys.F3 Then btnEditGroup_Click(sender, e)
            If e.KeyCode = Keys.Delete Then btnDeleteGroup_Click(sender, e)
        End If

        ' The tree keeps the arrow keys for its own navigation. Elsewhere Down and Up move focus
        ' forward and back, and Right does nothing.
        If TypeOf Me.ActiveControl Is TreeView Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Down : SendKeys.Send("{TAB}")
            Case Keys.Right
            Case Keys.Up : SendKeys.Send("+{TAB}")
        End Select

    End Sub

    Private Sub btnNewGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGroup.Click

        Dim strParentCode As String

        ' With no selection the parent code stays Nothing when it is passed to Add.
        If Not IsNothing(Me.trvGroups.SelectedNode) Then
            strParentCode = Me.trvGroups.SelectedNode.Tag.ToString
        End If

        Dim strName As String = InputBox(Me.btnNewGroup.Text)
        ' InputBox returns an empty string on Cancel, so cancelling changes nothing. The code that
        ' Add returns is passed to FillTree so the new group is selected.
        If strName.Trim <> "" Then
            m_Groups.FillTree(Me.trvGroups, Me.ExpNodesCode, m_Groups.Add(strParentCode, strName))
            Me.m_RefreshGroups = Me.m_RefreshGroups Or GroupsAction.Reload
        End If

        Me.trvGroups.Focus()

    End Sub

    Private Sub btnEditGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditGroup.Click

        If Not IsNothing(Me.trvGroups.SelectedNode) Then
            Dim strName As String = InputBox(Me.btnEditGroup.Text, , Me.trvGroups.SelectedNode.Text)
            If strName.Trim <> "" Then
                m_Groups.Rename(Me.trvGroups.SelectedNode.Tag.ToString, strName)
                ' SelectedNode still refers to the renamed node here, so the refill reselects it.
                m_Groups.FillTree(Me.trvGroups, Me.ExpNodesCode, Me.trvGroups.SelectedNode.Tag.ToString)
                Me.m_RefreshGroups = Me.m_RefreshGroups Or GroupsAction.Reload
            End If
        End If

        Me.trvGroups.Focus()

    End Sub

    Private Sub btnDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGroup.Click

        Dim selNode As TreeNode = Me.trvGroups.SelectedNode

        If Not IsNothing(selNode) Then
            ' GetNodeCount(True) counts all descendants at every depth, so only a leaf group is
            ' deleted; the refill with "" then selects nothing.
            Dim nodeCount As Integer = selNode.GetNodeCount(True)
            ' A group with subgroups is not deleted.
            If nodeCount = 0 Then
                m_Groups.Delete(selNode.Tag.ToString)
                m_Groups.FillTree(Me.trvGroups, Me.ExpNodesCode, "")
                Me.m_RefreshGroups = Me.m_RefreshGroups Or GroupsAction.Reload
            End If
        End If

        Me.trvGroups.Focus()

    End Sub

    Private Sub trvGroups_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvGroups.AfterExpand
        ' A tag is added on every expansion, with no check for an existing entry.
        Me.ExpNodesCode.Add(e.Node.Tag)
    End Sub


    Private Sub trvGroups_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvGroups.AfterCollapse
        ' ArrayList.Remove takes out only the first matching tag.
        Me.ExpNodesCode.Remove(e.Node.Tag)
    End Sub

    Private Sub trvGroups_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvGroups.AfterSelect
        ' FindOnly is set on every selection change, so the caller sees that a group was picked
        ' even when no group changed.
        Me.m_RefreshGroups = Me.m_RefreshGroups Or GroupsAction.FindOnly
    End Sub


End Class
