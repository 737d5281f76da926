Imports System.ComponentModel

''' <summary>
''' Keeps a grid of operations (items) with their stock quantities and one current record in
''' Operation. Call order matters: Init opens the connection, then a Load overload fills the view
''' and sets Cm, and only after that can Find, ReturnResult or any other member that moves Cm be
''' used. Searches move the grid and copy the found row into Operation. Add, Edit, Delete and
''' ChangeOperationGroup write to the database and then reload.
''' </summary>
Public Class Operations

#Region "Declarations"

    ''' <summary>
    ''' One operation record held in memory. LoadOperation and FindByBarcode fill it. Add and Edit
    ''' write it back. NominalQtty maps to the NormalQtty column. Qtty is filled only by
    ''' LoadOperation, from the computed Quantity column. Search holds the text that Find looks for.
    ''' </summary>
    Public Structure TOperation
        Public ID As Integer
        Public Code As String
        Public BarCode1 As String
        Public BarCode2 As String
        Public BarCode3 As String
        Public Catalog1 As String
        Public Catalog2 As String
        Public Catalog3 As String
        Public Name As String
        Public Measure1 As String
        Public Measure2 As String
        Public Ratio As Double
        Public PriceIn As Double
        Public PriceOut1 As Double
        Public PriceOut2 As Double
        Public PriceOut3 As Double
        Public PriceOut4 As Double
        Public PriceOut5 As Double
        Public PriceOut6 As Double
        Public PriceOut7 As Double
        Public PriceOut8 As Double
        Public PriceOut9 As Double
        Public PriceOut10 As Double
        Public Qtty As Double
        Public MinQtty As Double
        Public NominalQtty As Double
        Public Description As String
        Public Type As OperationType
        Public IsRecipe As Boolean
        Public TaxGroup As OperationTaxGroup
        Public IsVeryUsed As Boolean
        Public Search As String
        Public GroupID As Integer
    End Structure

    ''' <summary>
    ''' OperationID carries the found row's ID only when Result is ExactMatch. The ReturnResult
    ''' overloads set it to 0 for a partial match.
    ''' </summary>
    Public Structure SearchResult
        Public OperationID As Integer
        Public Result As SearchResultsType
    End Structure

    Public Enum SearchResultsType As Byte
        ExactMatch
        PartialMatch
    End Enum

    ''' <summary>
    ''' Add and Edit write the numeric value through CStr, and LoadOperation casts the stored number
    ''' back. Inserting or reordering members therefore changes what existing rows mean, for example
    ''' Bar = 3.
    ''' </summary>
    Public Enum OperationType As Byte
        All
        ColdKitchen
        WarmKitchen
        Bar
        AirBar
        Other
    End Enum

    Public Enum OperationTaxGroup As Byte
        All
        Other
    End Enum

    ''' <summary>
    ''' Every command is created on this one connection. Init opens it if it is closed.
    ''' </summary>
    Public pConnection As IDbConnection
    ''' <summary>
    ''' Replaced by a new DataSet on each load, so rows from an earlier load are not kept.
    ''' </summary>
    Dim m_Dataset As New DataSet
    ''' <summary>
    ''' Declared WithEvents so that OnListChanged follows the view. LoadOperationsObject assigns the
    ''' new table's DefaultView here, and the handler moves with that assignment.
    ''' </summary>
    Friend WithEvents m_Dataview As New DataView
    ''' <summary>
    ''' Stays Nothing until the first successful load binds the grid. Find and the ReturnResult
    ''' overloads set Cm.Position, so calling them earlier raises NullReferenceException.
    ''' </summary>
    Public Cm As CurrencyManager
    Private m_OperationsForm As New OperationsForm(Me)
    Private m_OperationsPriceForm As New OperationsPriceForm(Me)
    ''' <summary>
    ''' The current record. Most search, load and write members read or overwrite it in place.
    ''' </summary>
    Public Operation As TOperation

    ''' <summary>
    ''' When True, Find narrows the grid to matching rows. When False, Find keeps the grid's rows
    ''' and only moves to the first match. Find overloads that take a flag store it here, and it
    ''' persists for later calls.
    ''' </summary>
    Public bApplyFilter As Boolean
    ''' <summary>
    ''' Names the column that leads the sort after IsVeryUsed. GetSearchArray orders the key for
    ''' DataView.Find from it, so it must agree with m_Dataview.Sort.
    ''' </summary>
    Public strSortColumn As String
    ''' <summary>
    ''' Values of one row in a fixed order: IsVeryUsed, Name, Code, Measure1, PriceIn, PriceOut,
    ''' Quantity, ID. GetSearchArray reorders them to match the current sort.
    ''' </summary>
    Private SearchArray(7) As Object
    ''' <summary>
    ''' An extra RowFilter condition that is ANDed onto search filters and reapplied after every
    ''' reload.
    ''' </summary>
    Private m_filter As String
    ''' <summary>
    ''' 0 selects the query that sums stock over all objects. Any other value sums only that
    ''' object's stock.
    ''' </summary>
    Private m_ObjectID As Long
    ''' <summary>
    ''' Either 0 (use PriceOut1) or a 1-based PriceOut column number. Only the three-argument Load
    ''' sets it, and the other Load overloads keep whatever value it already has.
    ''' </summary>
    Private m_PartnerPriceGroup As Integer
    Public SelectedOperations As New ArrayList
    Private m_MultipleRowSelection As Boolean
    Private m_GroupCode As String
    Private m_OperationID As Integer
    Public pPriceFormat As String
    Public pQuantityFormat As String
    Public pInOperation As Boolean

    ''' <summary>
    ''' Shared resource manager that reads string resources under the given base name from this
    ''' class's assembly.
    ''' </summary>
    Public Shared Rm As System.Resources.ResourceManager = New System.Resources.ResourceManager("Telbebex.Operations", GetType(Operations).Assembly)

#End Region

#Region "Properties"

    Public Property GroupCode() As String
        Get
            Return m_GroupCode
        End Get
        Set(ByVal Value As String)
            m_GroupCode = Value
        End Set
    End Property

    Public ReadOnly Property MultipleRowSelection() As Boolean
        Get
            Return m_MultipleRowSelection
        End Get
    End Property

    Public Property OperationID() As Integer
        Get
            Return m_OperationID
        End Get
        Set(ByVal Value As Integer)
            m_OperationID = Value
        End Set
    End Property

    ''' <summary>
    ''' A negative value is clamped to 0, which selects the all-objects query. The Load overloads
    ''' write the field directly, so they bypass this clamp.
    ''' </summary>
    Public Property ObjectID() As Long
        Get
            Return m_ObjectID
        End Get
        Set(ByVal Value As Long)
            m_ObjectID = Value
            If m_ObjectID < 0 Then m_ObjectID = 0
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps any search condition already in the view and replaces only a trailing group
    ''' condition. Everything from " AND GroupID=" (or from a leading "GroupID=") onward is cut off,
    ''' then the new value is appended. For example, "Name LIKE 'ab%' AND GroupID=5" set to
    ''' "GroupID=7" becomes "Name LIKE 'ab%' AND GroupID=7". "GroupID=5" alone is cut to "" and
    ''' becomes "GroupID=7".
    ''' </summary>
    Public Property Filter() As String
        Get
            Return m_filter
        End Get
        Set(ByVal Value As String)
            m_filter = Value
            If m_Dataview.RowFilter <> "" And m_filter <> "" Then
                Dim index As Integer = m_Dataview.RowFilter.IndexOf(" AND GroupID=")
                If index <> -1 Then m_Dataview.RowFilter = m_Dataview.RowFilter.Substring(0, index)
                index = m_Dataview.RowFilter.IndexOf("GroupID=")
                If index <> -1 Then m_Dataview.RowFilter = m_Dataview.RowFilter.Substring(0, index)
                If m_Dataview.RowFilter = "" Then
                    m_Dataview.RowFilter = m_filter
                Else
                    m_Dataview.RowFilter = m_Dataview.RowFilter + " AND " + m_filter
                End If
            ElseIf m_Dataview.RowFilter = "" And m_filter <> "" Then
                m_Dataview.RowFilter = m_filter
            ElseIf m_Dataview.RowFilter <> "" And m_filter = "" Then
                Dim index As Integer = m_Dataview.RowFilter.IndexOf(" AND GroupID=")
                If index <> -1 Then m_Dataview.RowFilter = m_Dataview.RowFilter.Substring(0, index)
                index = m_Dataview.RowFilter.IndexOf("GroupID=")
                If index <> -1 Then m_Dataview.RowFilter = m_Dataview.RowFilter.Substring(0, index)
            Else
                m_Dataview.RowFilter = ""
            End If
        End Set
    End Property

    Public Shared ReadOnly Property GetPath() As String
        Get
            ' Returns the full file path of the first module of the assembly that contains this
            ' code.
            Return System.Reflection.Assembly.GetExecutingAssembly().GetModules()(0).FullyQualifiedName
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs on every change of the bound list. It may rebind the grid, then it reapplies the sort
    ''' that strSortColumn names.
    ''' </summary>
    Private Sub OnListChanged(ByVal sender As Object, ByVal args As ListChangedEventArgs) _
    Handles m_Dataview.ListChanged
        ' A list that fills again after it was empty is bound anew, before the grid moves to its
        ' first row: Mono's grid would move there while it still has no rows, and take no clicks.
        If Not IsNothing(Cm) AndAlso Cm.Position = -1 AndAlso m_Dataview.Count > 0 Then
            m_OperationsForm.dgView.DataSource = Nothing
            m_OperationsForm.dgView.DataSource = m_Dataview
        End If
        ' Every sort starts with IsVeryUsed, so rows are grouped by that flag first. Every sort
        ' ends with ID, which makes the full key unique, so DataView.Find on that key hits at most
        ' one row. An unknown strSortColumn leaves the current sort as it is.
        Select Case strSortColumn
            Case "Code"
                m_Dataview.Sort = "IsVeryUsed, Code, Name, Measure1, PriceIn, PriceOut, Quantity, ID"
            Case "Name"
                m_Dataview.Sort = "IsVeryUsed, Name, Code, Measure1, PriceIn, PriceOut, Quantity, ID"
            Case "Measure1"
                m_Dataview.Sort = "IsVeryUsed, Measure1, Name, Code, PriceIn, PriceOut, Quantity, ID"
            Case "PriceIn"
                m_Dataview.Sort = "IsVeryUsed, PriceIn, Name, Code, Measure1, PriceOut, Quantity, ID"
            Case "PriceOut"
                m_Dataview.Sort = "IsVeryUsed, PriceOut, Name, Code, Measure1, PriceIn, Quantity, ID"
            Case "Quantity"
                m_Dataview.Sort = "IsVeryUsed, Quantity, Name, Code, Measure1, PriceIn, PriceOut, ID"
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Returns False only when opening a closed connection throws. A connection that is already
    ''' open, or in any state other than Closed, is used as it is. The group filter is cleared here.
    ''' </summary>
    Public Function Init(ByVal Connection As IDbConnection, Optional ByVal InOperation As Boolean = False) As Boolean
        pConnection = Connection
        m_filter = ""
        pInOperation = InOperation

        'Нah предиране задаваме
        pPriceFormat = "0"
        pQuantityFormat = "0"

        Try
            If pConnection.State = ConnectionState.Closed Then pConnection.Open()
        Catch
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' ExecuteNonQuery, ExecuteReader and ExecuteScalar each build a fresh command through
    ''' CreateCommand. A reader returned by ExecuteReader belongs to the caller, who must close it.
    ''' </summary>
    Friend Function ExecuteNonQuery(ByVal strSQL As String, ByVal ParamArray Values() As Object) As Integer
        Return CreateCommand(strSQL, Values).ExecuteNonQuery()
    End Function

    Friend Function ExecuteReader(ByVal strSQL As String, ByVal ParamArray Values() As Object) As IDataReader
        Return CreateCommand(strSQL, Values).ExecuteReader()
    End Function

    Friend Function ExecuteScalar(ByVal strSQL As String, ByVal ParamArray Values() As Object) As Object
        Return CreateCommand(strSQL, Values).ExecuteScalar()
    End Function

    ''' <summary>
    ''' The values are handed on as the parameters @p0, @p1, ... of the statement.
    ''' </summary>
    Private Function CreateCommand(ByVal strSQL As String, ByVal Values() As Object) As IDbCommand
        ' The calls shown in this class pass no values, so the loop adds no parameters and the SQL
        ' text is sent exactly as built.
        Dim cmd As IDbCommand = pConnection.CreateCommand()
        cmd.CommandText = strSQL
        For i As Integer = 0 To Values.Length - 1
            Dim prm As IDbDataParameter = cmd.CreateParameter()
            prm.ParameterName = "@p" & i
            prm.Value = Values(i)
            cmd.Parameters.Add(prm)
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Load() reuses the object, selection mode and price group left by earlier calls.
    ''' </summary>
    Public Function Load() As Boolean
        Return LoadOperationsObject()
    End Function

    Public Function Load(ByVal MultipleRowSelection As Boolean) As Boolean
        Me.m_MultipleRowSelection = MultipleRowSelection
        Return LoadOperationsObject()
    End Function

    Public Function Load(ByVal ObjectID As Long) As Boolean
        Me.m_ObjectID = ObjectID
        Return LoadOperationsObject()
    End Function

    Public Function Load(ByVal ObjectID As Long, ByVal MultipleRowSelection As Boolean) As Boolean
        Me.m_MultipleRowSelection = MultipleRowSelection
        Me.m_ObjectID = ObjectID
        Return LoadOperationsObject()
    End Function

    Public Function Load(ByVal ObjectID As Long, ByVal MultipleRowSelection As Boolean, ByVal PartnerPriceGroup As Integer) As Boolean
        Me.m_MultipleRowSelection = MultipleRowSelection
        Me.m_ObjectID = ObjectID
        ' Stored 1-based because the price columns are PriceOut1 to PriceOut10 while groups are
        ' 0-based, and 0 in the field means no group. For example, group 2 stores 3, and the query
        ' reads PriceOut3 AS PriceOut, the same column that PriceOut(2) returns.
        Me.m_PartnerPriceGroup = PartnerPriceGroup + 1
        Return LoadOperationsObject()
    End Function

    ''' <summary>
    ''' Picks one of three queries, loads the result into a new table, rebinds the grid and restores
    ''' the row that was current. Returns False on any exception, and whatever was assigned before
    ''' the failure stays assigned.
    ''' </summary>
    Private Function LoadOperationsObject() As Boolean
        Dim strSQL As String

        If Me.m_ObjectID = 0 Then
            ' With all objects, Quantity is the total store Qtty per operation. ISNULL turns the
            ' NULL sum of an operation with no store rows into 0. PriceOut is taken from
            ' PriceOut2. Each selected non-aggregate column must also appear in GROUP BY, so the
            ' two lists have to change together.
            strSQL = "  SELECT Operations.ID, Operations.Code, Operations.Name, Operations.Barcode1, Operations.Barcode2, Operations.Barcode3," + _
                     " Operations.Measure1, Operations.Measure2, Operations.Catalog1, Operations.Catalog2, Operations.Catalog3," + _
                     " Operations.Ratio, Operations.PriceIn, Operations.PriceOut2 AS PriceOut, Operations.MinQtty, Operations.NormalQtty," + _
                     " Operations.PriceOut1, Operations.PriceOut2, Operations.PriceOut3, Operations.PriceOut4, Operations.PriceOut5," + _
                     " Operations.PriceOut6, Operations.PriceOut7, Operations.PriceOut8, Operations.PriceOut9, Operations.PriceOut10," + _
                     " Operations.Description, Operations.Type, Operations.IsRecipe, Operations.TaxGroup, Operations.IsVeryUsed, Operations.GroupID," + _
                     " ISNULL(SUM(Qtty),0) AS Quantity" + _
                     " FROM Operations" + _
                     " LEFT JOIN store ON Operations.ID = store.OperationID" + _
                     " GROUP BY Operations.ID, Operations.Code, Operations.Name, Operations.Barcode1, Operations.Barcode2, Operations.Barcode3," + _
                     " Operations.Measure1, Operations.Measure2, Operations.Catalog1, Operations.Catalog2, Operations.Catalog3," + _
                     " Operations.PriceOut1, Operations.PriceOut2, Operations.PriceOut3, Operations.PriceOut4, Operations.PriceOut5," + _
                     " Operations.PriceOut6, Operations.PriceOut7, Operations.PriceOut8, Operations.PriceOut9, Operations.PriceOut10," + _
                     " Operations.Ratio, Operations.PriceIn, Operations.PriceOut1, Operations.MinQtty, Operations.NormalQtty," + _
                     " Operations.Description, Operations.Type, Operations.IsRecipe, Operations.TaxGroup, Operations.IsVeryUsed, Operations.GroupID"
        Else
            If Me.m_PartnerPriceGroup = 0 Then

                ' For one object, the CASE adds Qtty only from store rows of that object. An
                ' operation with no store rows joins to a NULL objects.ID, falls to ELSE 0, and
                ' gets Quantity 0 rather than NULL.
                strSQL = "  SELECT Operations.ID, Operations.Code, Operations.Name, Operations.Barcode1, Operations.Barcode2, Operations.Barcode3," + _
                         " Operations.Measure1, Operations.Measure2, Operations.Catalog1, Operations.Catalog2, Operations.Catalog3," + _
                         " Operations.Ratio, Operations.PriceIn, Operations.PriceOut1 AS PriceOut, Operations.MinQtty, Operations.NormalQtty," + _
                         " Operations.PriceOut1, Operations.PriceOut2, Operations.PriceOut3, Operations.PriceOut4, Operations.PriceOut5," + _
                         " Operations.PriceOut6, Operations.PriceOut7, Operations.PriceOut8, Operations.PriceOut9, Operations.PriceOut10," + _
                         " Operations.Description, Operations.Type, Operations.IsRecipe, Operations.TaxGroup, Operations.IsVeryUsed, Operations.GroupID," + _
                         " SUM(CASE objects.ID WHEN " & m_ObjectID & " THEN Qtty ELSE 0 END) AS Quantity" + _
                         " FROM ((Operations" + _
                         " LEFT JOIN store ON Operations.ID = store.OperationID) LEFT JOIN objects ON store.ObjectID = objects.ID)" + _
                         " GROUP BY Operations.ID, Operations.Code, Operations.Name, Operations.Barcode1, Operations.Barcode2, Operations.Barcode3," + _
                         " Operations.Measure1, Operations.Measure2, Operations.Catalog1, Operations.Catalog2, Operations.Catalog3," + _
                         " Operations.PriceOut1, Operations.PriceOut2, Operations.PriceOut3, Operations.PriceOut4, Operations.PriceOut5," + _
                         " Operations.PriceOut6, Operations.PriceOut7, Operations.PriceOut8, Operations.PriceOut9, Operations.PriceOut10," + _
                         " Operations.Ratio, Operations.PriceIn, Operations.PriceOut1, Operations.MinQtty, Operations.NormalQtty," + _
                         " Operations.Description, Operations.Type, Operations.IsRecipe, Operations.TaxGroup, Operations.IsVeryUsed, Operations.GroupID"

            Else

                ' Same query as above, but PriceOut comes from the column numbered by
                ' m_PartnerPriceGroup. A stored value of 4, for example, reads PriceOut4.
                strSQL = "  SELECT Operations.ID, Operations.Code, Operations.Name, Operations.Barcode1, Operations.Barcode2, Operations.Barcode3, " + _
                         " Operations.Measure1, Operations.Measure2, Operations.Catalog1, Operations.Catalog2, Operations.Catalog3, " + _
                         " Operations.Ratio, Operations.PriceIn, Operations.PriceOut" + Me.m_PartnerPriceGroup.ToString + " AS PriceOut, Operations.MinQtty, Operations.NormalQtty, " + _
                         " Operations.PriceOut1, Operations.PriceOut2, Operations.PriceOut3, Operations.PriceOut4, Operations.PriceOut5, " + _
                         " Operations.PriceOut6, Operations.PriceOut7, Operations.PriceOut8, Operations.PriceOut9, Operations.PriceOut10, " + _
                         " Operations.Description, Operations.Type, Operations.IsRecipe, Operations.TaxGroup, Operations.IsVeryUsed, Operations.GroupID, " + _
                         " SUM(CASE objects.ID WHEN " & m_ObjectID & " THEN Qtty ELSE 0 END) AS Quantity " + _
                         " FROM ((Operations" + _
                         " LEFT JOIN store ON Operations.ID = store.OperationID) LEFT JOIN objects ON store.ObjectID = objects.ID)" + _
                         " GROUP BY Operations.ID, Operations.Code, Operations.Name, Operations.Barcode1, Operations.Barcode2, Operations.Barcode3," + _
                         " Operations.Measure1, Operations.Measure2, Operations.Catalog1, Operations.Catalog2, Operations.Catalog3," + _
                         " Operations.PriceOut1, Operations.PriceOut2, Operations.PriceOut3, Operations.PriceOut4, Operations.PriceOut5," + _
                         " Operations.PriceOut6, Operations.PriceOut7, Operations.PriceOut8, Operations.PriceOut9, Operations.PriceOut10," + _
                         " Operations.Ratio, Operations.PriceIn, Operations.PriceOut1, Operations.MinQtty, Operations.NormalQtty," + _
                         " Operations.Description, Operations.Type, Operations.IsRecipe, Operations.TaxGroup, Operations.IsVeryUsed, Operations.GroupID"
            End If
        End If

        Try
            ' A position of 0, or no earlier binding, leaves RowIndex at 0, and the grid then
            ' keeps the position the new binding gives it.
            Dim RowIndex As Integer = 0
            If Not IsNothing(Me.Cm) Then
                If Cm.Position <> 0 Then
                    RowIndex = Me.Cm.Position ' Излизаме от заредения ред
                End If
            End If
            m_Dataset = New DataSet
            m_Dataset.Tables.Add("Operations").Load(ExecuteReader(strSQL))
            ' The view is replaced by the new table's DefaultView. Its Sort starts empty, so the
            ' next branch rebuilds the sort from strSortColumn.
            m_Dataview = m_Dataset.Tables("Operations").DefaultView
            ' The grid is read-only: without a new row, an empty list can get the focus.
            m_Dataview.AllowNew = False
            ' On the first load the sort defaults to Name, and the sort combo box is set to index
            ' 1 to show it. Find uses index 0 for Code.
            If strSortColumn = "" Then
                strSortColumn = "Name"
                m_OperationsForm.cbSort.SelectedIndex = 1
                m_Dataview.Sort = "IsVeryUsed, Name, Code, Measure1, PriceIn, PriceOut, Quantity, ID"
            ElseIf m_Dataview.Sort = "" Then
                Select Case strSortColumn
                    Case "Code"
                        m_Dataview.Sort = "IsVeryUsed, Code, Name, Measure1, PriceIn, PriceOut, Quantity, ID"
                    Case "Name"
                        m_Dataview.Sort = "IsVeryUsed, Name, Code, Measure1, PriceIn, PriceOut, Quantity, ID"
                    Case "Measure1"
                        m_Dataview.Sort = "IsVeryUsed, Measure1, Name, Code, PriceIn, PriceOut, Quantity, ID"
                    Case "PriceIn"
                        m_Dataview.Sort = "IsVeryUsed, PriceIn, Name, Code, Measure1, PriceOut, Quantity, ID"
                    Case "PriceOut"
                        m_Dataview.Sort = "IsVeryUsed, PriceOut, Name, Code, Measure1, PriceIn, Quantity, ID"
                    Case "Quantity"
                        m_Dataview.Sort = "IsVeryUsed, Quantity, Name, Code, Measure1, PriceIn, PriceOut, ID"
                    Case Else
                End Select
            End If
            ' Only the group filter is reapplied. A search condition that Find had set on the old
            ' view is not carried over.
            If Filter <> "" Then m_Dataview.RowFilter = Filter
            ' Mono's grid moves its current row only once it has a window, so it gets one before the
            ' dialog is first shown; and it lets go of its selected rows before it takes the new
            ' list, which can be shorter.
            Dim hGrid As IntPtr = m_OperationsForm.dgView.Handle
            If Not IsNothing(Cm) Then Cm.Refresh()
            m_OperationsForm.dgView.DataSource = m_Dataview
            ' Each data source has its own CurrencyManager in the grid's BindingContext, so Cm has
            ' to be fetched again for the new view.
            Cm = CType(m_OperationsForm.dgView.BindingContext(m_Dataview), CurrencyManager)
            If RowIndex <> 0 Then
                Cm.Position = RowIndex ' Заставаме на зареденият ред
            End If
        Catch
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Shows the price dialog modally and returns its result. The argument is not read.
    ''' </summary>
    Public Function ShowPriceForm(ByVal Statusbar As Object) As DialogResult
        Return m_OperationsPriceForm.ShowDialog()
    End Function

    ''' <summary>
    ''' Returns the form's own FormResult rather than the value that ShowDialog returns. Any
    ''' exception while showing the form gives Cancel.
    ''' </summary>
    Public Function ShowForm() As DialogResult
        Try
            m_OperationsForm.ShowDialog()
            Return m_OperationsForm.FormResult
        Catch
            Return DialogResult.Cancel
        End Try
    End Function

    ''' <summary>
    ''' strSortColumn is not updated here. A sort string given here must keep the column order that
    ''' strSortColumn implies, or keyed finds through GetSearchArray will search with a key in the
    ''' wrong order.
    ''' </summary>
    Public Sub SortGridByString(ByVal SortString As String)
        m_Dataview.Sort = SortString
    End Sub

    ''' <summary>
    ''' Field values are written into the SQL text as literals, with text fields inside single
    ''' quotes. Validate turns empty strings into a single space. CInt(True) is -1 in Visual Basic,
    ''' so IsRecipe and IsVeryUsed are stored as -1 or 0. Enums are written as their numbers.
    ''' </summary>
    Public Function Add() As Boolean
        Dim strSQL As String

        strSQL = "INSERT INTO Operations (Code, Name, Barcode1, Barcode2, Barcode3, " + _
                 " Catalog1, Catalog2, Catalog3, Measure1, Measure2, Ratio, " + _
                 " PriceIn, PriceOut1, PriceOut2, PriceOut3, PriceOut4, PriceOut5, " + _
                 " PriceOut6, PriceOut7, PriceOut8, PriceOut9, PriceOut10, MinQtty, NormalQtty, Description, " + _
                 " Type, IsRecipe, TaxGroup, IsVeryUsed,GroupID) VALUES (" + _
                 "'" & Operation.Code & "', " + _
                 "'" & Operation.Name & "', " + _
                 "'" & Operation.BarCode1 & "', " + _
                 "'" & Operation.BarCode2 & "', " + _
                 "'" & Operation.BarCode3 & "', " + _
                 "'" & Operation.Catalog1 & "', " + _
                 "'" & Operation.Catalog2 & "', " + _
                 "'" & Operation.Catalog3 & "', " + _
                 "'" & Operation.Measure1 & "', " + _
                 "'" & Operation.Measure2 & "', " & _
                  Operation.Ratio & ", " & _
                  Operation.PriceIn & ", " & _
                  Operation.PriceOut1 & ", " & _
                  Operation.PriceOut2 & ", " & _
                  Operation.PriceOut3 & ", " & _
                  Operation.PriceOut4 & ", " & _
                  Operation.PriceOut5 & ", " & _
                  Operation.PriceOut6 & ", " & _
                  Operation.PriceOut7 & ", " & _
                  Operation.PriceOut8 & ", " & _
                  Operation.PriceOut9 & ", " & _
                  Operation.PriceOut10 & ", " & _
                  Operation.MinQtty & ", " & _
                  Operation.NominalQtty & ", " & _
                 "'" & Operation.Description & "', " & _
                  CStr(Operation.Type) & ", " & _
                  CInt(Operation.IsRecipe).ToString & ", " & _
                  CStr(Operation.TaxGroup) & ", " & _
                  CInt(Operation.IsVeryUsed).ToString & ", " & _
                  Operation.GroupID & ")"

        ExecuteNonQuery(strSQL)
        ' @@IDENTITY is read on the same connection right after the insert, which gives the ID of
        ' the row just added. Load then refreshes the grid without changing the object or price
        ' group.
        Operation.ID = CInt(ExecuteScalar("SELECT @@IDENTITY"))
        Load()
        Return True
    End Function

    Public Function Edit() As Boolean
        Dim strSQL As String

        ' Writes every descriptive field of the row with ID Operation.ID. PriceIn and the ten
        ' PriceOut columns are not part of this statement, so their stored values stay as they
        ' are.
        strSQL = "UPDATE Operations SET " + _
                 " Code = '" & Operation.Code & "', " + _
                 " Name = '" & Operation.Name & "', " + _
                 " BarCode1 = '" & Operation.BarCode1 & "', " + _
                 " BarCode2 = '" & Operation.BarCode2 & "', " + _
                 " BarCode3 = '" & Operation.BarCode3 & "', " + _
                 " Catalog1 = '" & Operation.Catalog1 & "', " + _
                 " Catalog2 = '" & Operation.Catalog2 & "', " + _
                 " Catalog3 = '" & Operation.Catalog3 & "', " + _
                 " Measure1 = '" & Operation.Measure1 & "', " + _
                 " Measure2 = '" & Operation.Measure2 & "', " + _
                 " Ratio = " & Operation.Ratio & ", " + _
                 " MinQtty = " & Operation.MinQtty & ", " + _
                 " NormalQtty = " & Operation.NominalQtty & ", " + _
                 " Description = '" & Operation.Description & "', " + _
                 " Type = " & CStr(Operation.Type) & ", " + _
                 " IsRecipe = " & CInt(Operation.IsRecipe).ToString & ", " + _
                 " TaxGroup = " & CStr(Operation.TaxGroup) & ", " + _
                 " IsVeryUsed = " & CInt(Operation.IsVeryUsed).ToString & ", " + _
                 " GroupID = " & Operation.GroupID & _
                 " WHERE ID = " & Operation.ID
        ExecuteNonQuery(strSQL)

        Load()

        Return True
    End Function

    ''' <summary>
    ''' Moves one operation to another group by ID, without touching Operation, then reloads so the
    ''' new GroupID is visible to group filters.
    ''' </summary>
    Public Sub ChangeOperationGroup(ByVal OperationID As Integer, ByVal groupID As Integer)
        Dim strSQL As String = "UPDATE Operations SET " + _
                 " GroupID = " & groupID & _
                 " WHERE ID = " & OperationID
        ExecuteNonQuery(strSQL)
        Load()
    End Sub

    Public Function Delete() As Boolean
        Dim strSQL As String

        ' The store rows for the operation are deleted as well, so later stock sums no longer
        ' count it. Operation.ID must hold the row to delete.
        strSQL = "DELETE FROM Operations WHERE ID = " & Operation.ID
        ExecuteNonQuery(strSQL)
        strSQL = "DELETE FROM store WHERE OperationID = " & Operation.ID
        ExecuteNonQuery(strSQL)
        Load()
        Return True
    End Function

    ''' <summary>
    ''' Returns True when the query finds any row for Operation.ID. A query that fails for any
    ''' reason returns False, the same as "not used". Using closes the reader even on the early
    ''' return.
    ''' </summary>
    Public Function IsUsed() As Boolean
        Dim strSQL As String

        Try
            strSQL = " SELECT TOP 1 ID FROM operations " + _
                    " WHERE OperationID = " & Operation.ID
            Using drUsed As IDataReader = ExecuteReader(strSQL)
                If drUsed.Read() Then Return True
            End Using
        Catch
            Return False
        End Try
        Return False
    End Function

    ''' <summary>
    ''' In Visual Basic, Nothing = "" is True, so null fields become a single space as well as empty
    ''' ones.
    ''' </summary>
    Public Sub Validate()
        Try
            If Operation.Code = "" Then Operation.Code = " "
            If Operation.Name = "" Then Operation.Name = " "
            If Operation.BarCode1 = "" Then Operation.BarCode1 = " "
            If Operation.BarCode2 = "" Then Operation.BarCode2 = " "
            If Operation.BarCode3 = "" Then Operation.BarCode3 = " "
            If Operation.Catalog1 = "" Then Operation.Catalog1 = " "
            If Operation.Catalog2 = "" Then Operation.Catalog2 = " "
            If Operation.Catalog3 = "" Then Operation.Catalog3 = " "
            If Operation.Measure1 = "" Then Operation.Measure1 = " "
            If Operation.Measure2 = "" Then Operation.Measure2 = " "
            If Operation.Description = "" Then Operation.Description = " "
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Copies row RecordIndex of the current view, in its sorted and filtered order, into
    ''' Operation. The guard skips an empty view. An InvalidCastException, for example from a DBNull
    ''' value in a numeric column, stops the copy at that field, and the fields after it keep their
    ''' earlier values.
    ''' </summary>
    Public Sub LoadOperation(ByVal RecordIndex As Integer)
        If Not (RecordIndex > m_Dataview.Count Or m_Dataview.Count = 0) Then
            Try
                Operation.ID = CInt(m_Dataview.Item(RecordIndex)("ID"))
                Operation.Code = m_Dataview.Item(RecordIndex)("Code").ToString
                Operation.Name = m_Dataview.Item(RecordIndex)("Name").ToString
                Operation.BarCode1 = m_Dataview.Item(RecordIndex)("BarCode1").ToString
                Operation.BarCode2 = m_Dataview.Item(RecordIndex)("BarCode2").ToString
                Operation.BarCode3 = m_Dataview.Item(RecordIndex)("BarCode3").ToString
                Operation.Catalog1 = m_Dataview.Item(RecordIndex)("Catalog1").ToString
                Operation.Catalog2 = m_Dataview.Item(RecordIndex)("Catalog2").ToString
                Operation.Catalog3 = m_Dataview.Item(RecordIndex)("Catalog3").ToString
                Operation.Measure1 = m_Dataview.Item(RecordIndex)("Measure1").ToString
                Operation.Measure2 = m_Dataview.Item(RecordIndex)("Measure2").ToString
                Operation.Ratio = CDbl(m_Dataview.Item(RecordIndex)("Ratio"))
                Operation.PriceIn = CDbl(m_Dataview.Item(RecordIndex)("PriceIn"))
                Operation.PriceOut1 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut1"))
                Operation.PriceOut2 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut2"))
                Operation.PriceOut3 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut3"))
                Operation.PriceOut4 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut4"))
                Operation.PriceOut5 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut5"))
                Operation.PriceOut6 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut6"))
                Operation.PriceOut7 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut7"))
                Operation.PriceOut8 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut8"))
                Operation.PriceOut9 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut9"))
                Operation.PriceOut10 = CDbl(m_Dataview.Item(RecordIndex)("PriceOut10"))
                Operation.MinQtty = CDbl(m_Dataview.Item(RecordIndex)("MinQtty"))
                ' Here the NormalQtty column fills NominalQtty, and the computed Quantity column
                ' fills Qtty.
                Operation.NominalQtty = CDbl(m_Dataview.Item(RecordIndex)("NormalQtty"))
                Operation.Description = m_Dataview.Item(RecordIndex)("Description").ToString
                Operation.Type = CType(m_Dataview.Item(RecordIndex)("Type"), OperationType)
                Operation.IsRecipe = CBool(m_Dataview.Item(RecordIndex)("IsRecipe"))
                Operation.TaxGroup = CType(m_Dataview.Item(RecordIndex)("TaxGroup"), OperationTaxGroup)
                Operation.IsVeryUsed = CBool(m_Dataview.Item(RecordIndex)("IsVeryUsed"))
                Operation.GroupID = CInt(m_Dataview.Item(RecordIndex)("GroupID"))
                Operation.Qtty = CDbl(m_Dataview.Item(RecordIndex)("Quantity"))
            Catch eInvalidCast As InvalidCastException
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Numeric search text is matched against Code. Other text is first tried as an exact Code,
    ''' then matched against Name. IsNumeric("") is False, so empty text takes the Name route. Every
    ''' route changes the sort, the combo box, the grid position and Operation.
    ''' </summary>
    Public Function Find() As SearchResult
        If IsNumeric(Operation.Search) Then
            strSortColumn = "Code"
            m_Dataview.Sort = "IsVeryUsed, Code, Name, Measure1, PriceIn, PriceOut, Quantity, ID"
            m_OperationsForm.cbSort.SelectedIndex = 0
            If bApplyFilter = True Then
                ' For example, with search "12" and codes "12" and "120" that have the same
                ' IsVeryUsed value, the view keeps both, and row 0 is "12". That equals the
                ' search, so the result is ExactMatch. An empty view goes to
                ' ReturnResult(PartialMatch), and LoadOperation then leaves Operation unchanged.
                m_Dataview.RowFilter = "Code LIKE '" & EscapeFilterValue(Operation.Search) & "%'"
                If m_filter <> "" Then m_Dataview.RowFilter = m_Dataview.RowFilter + " AND " + m_filter
                If m_Dataview.Count > 0 Then
                    If m_Dataview.Item(0)("Code").ToString = Operation.Search Then
                        Return (ReturnResult(SearchResultsType.ExactMatch))
                    Else
                        Return (ReturnResult(SearchResultsType.PartialMatch))
                    End If
                Else
                    Return (ReturnResult(SearchResultsType.PartialMatch))
                End If
            Else
                ' Without filtering, only the group filter stays, and FindInternal moves the grid
                ' to the first code that starts with the search text.
                If m_filter <> "" Then
                    m_Dataview.RowFilter = m_filter
                Else
                    m_Dataview.RowFilter = ""
                End If
                Return (FindInternal("Code"))
            End If
        Else
            ' This call uses the sort and row filter the view has at this moment. A row hidden by
            ' an earlier search filter cannot be found here.
            Dim r As SearchResult = FindInternal("Code")
            If r.Result = SearchResultsType.ExactMatch Then
                Return (r)
            Else
                strSortColumn = "Name"
                m_Dataview.Sort = "IsVeryUsed, Name, Code, Measure1, PriceIn, PriceOut, Quantity, ID"
                m_OperationsForm.cbSort.SelectedIndex = 1
                If bApplyFilter = True Then
                    ' A leading "~" turns the prefix match into a contains match on the rest of
                    ' the text. For example, "~ola" filters Name LIKE '%ola%'. The exact-match
                    ' test below compares with the full text, "~" included.
                    If Operation.Search.Length > 0 AndAlso Operation.Search.Substring(0, 1) = "~" Then
                        m_Dataview.RowFilter = "Name LIKE '%" & EscapeFilterValue(Operation.Search.Substring(1)) & "%'"
                    Else
                        m_Dataview.RowFilter = "Name LIKE '" & EscapeFilterValue(Operation.Search) & "%'"
                    End If

                    If m_filter <> "" Then m_Dataview.RowFilter = m_Dataview.RowFilter + " AND " + m_filter
                    If m_Dataview.Count > 0 Then
                        If m_Dataview.Item(0)("Name").ToString = Operation.Search Then
                            Return (ReturnResult(SearchResultsType.ExactMatch))
                        Else
                            Return (ReturnResult(SearchResultsType.PartialMatch))
                        End If
                    Else
                        Return (ReturnResult(SearchResultsType.PartialMatch))
                    End If
                Else
                    If m_filter <> "" Then
                        m_Dataview.RowFilter = m_filter
                    Else
                        m_Dataview.RowFilter = ""
                    End If
                    Return (FindInternal("Name"))
                End If
            End If
        End If
    End Function

    Public Function Find(ByVal strSearch As String) As SearchResult
        Operation.Search = strSearch
        Return (Find())
    End Function

    Public Function Find(ByVal bFilter As Boolean) As SearchResult
        Me.bApplyFilter = bFilter
        Return (Find())
    End Function

    Public Function Find(ByVal strSearch As String, ByVal bFilter As Boolean) As SearchResult
        Operation.Search = strSearch
        Me.bApplyFilter = bFilter
        Return (Find())
    End Function

    ''' <summary>
    ''' When bNoChangeSort is True, the sort string is restored after the search. strSortColumn and
    ''' the combo box still show what Find chose.
    ''' </summary>
    Public Function Find(ByVal strSearch As String, ByVal bFilter As Boolean, ByVal bNoChangeSort As Boolean) As SearchResult
        Dim sSort As String

        Operation.Search = strSearch
        Me.bApplyFilter = bFilter

        If bNoChangeSort = True Then
            sSort = m_Dataview.Sort
            Find = Find()
            m_Dataview.Sort = sSort
        Else
            Return (Find())
        End If
    End Function

    ''' <summary>
    ''' The group filter and any row filter are dropped before the search, so the whole table is
    ''' searched. With bGroupPos, Operation.ID is copied into OperationID whether or not the match
    ''' was exact. For an empty search, Operation.ID is not copied and PartialMatch with ID 0 is
    ''' returned.
    ''' </summary>
    Public Function Find(ByVal bGroupPos As Boolean, ByVal strSearch As String) As SearchResult
        Dim result As New Operations.SearchResult

        result.Result = Operations.SearchResultsType.PartialMatch
        m_filter = ""
        m_Dataview.RowFilter = ""

        If strSearch = "" Then
            Return (result)
        Else
            result = Find(strSearch)
        End If

        If bGroupPos = True Then
            OperationID = Operation.ID
        End If

        Return result
    End Function

    ''' <summary>
    ''' Finds the row with this ID in a second view over the whole table, which has the grid's sort
    ''' and group filter. It then locates the same row in the grid by its full sort key. If the
    ''' grid's current filter hides that row, the filter is reset to the group filter and the lookup
    ''' is tried again.
    ''' </summary>
    Public Function Find(ByVal ID As Integer) As SearchResult
        Dim Positions As New DataView(m_Dataview.Table)
        Dim result As New Operations.SearchResult

        Positions.Sort = m_Dataview.Sort

        result.OperationID = 0
        result.Result = Operations.SearchResultsType.PartialMatch

        If m_filter <> "" Then
            Positions.RowFilter = "ID = " + ID.ToString + " AND " + m_filter
        Else
            Positions.RowFilter = "ID = " + ID.ToString
        End If

        If Positions.Count = 0 Then
            Return result
        End If

        SearchArray(0) = Positions.Item(0)("IsVeryUsed")
        SearchArray(1) = Positions.Item(0)("Name")
        SearchArray(2) = Positions.Item(0)("Code")
        SearchArray(3) = Positions.Item(0)("Measure1")
        SearchArray(4) = Positions.Item(0)("PriceIn")
        SearchArray(5) = Positions.Item(0)("PriceOut")
        SearchArray(6) = Positions.Item(0)("Quantity")
        SearchArray(7) = Positions.Item(0)("ID")

        ' DataView.Find returns -1 when there is no match. Otherwise it returns the row's index in
        ' the grid's own view, and that index is what Cm.Position needs.
        Dim Result1 As Integer = m_Dataview.Find(GetSearchArray)

        If Result1 <= Positions.Table.Rows.Count AndAlso Result1 >= 0 Then
            Return ReturnResult(Operations.SearchResultsType.ExactMatch, Result1)
        Else
            If Me.m_filter <> "" Then
                m_Dataview.RowFilter = Me.m_filter
            Else
                m_Dataview.RowFilter = ""
            End If

            Result1 = m_Dataview.Find(GetSearchArray)
            If Result1 <= Me.m_Dataview.Table.Rows.Count AndAlso Result1 >= 0 Then
                Return ReturnResult(Operations.SearchResultsType.ExactMatch, Result1)
            Else
                Return result
            End If
        End If
    End Function

    Private Function FindInternal(ByVal FindColumn As String) As SearchResult
        ' The grid view is not filtered here. A separate view over the same table, with the same
        ' sort, picks the first row whose column starts with the search text, honouring the group
        ' filter.
        Dim Positions As New DataView(m_Dataview.Table)
        Dim result As New Operations.SearchResult

        Positions.Sort = m_Dataview.Sort
        If IsNumeric(Operation.Search) Then
            ' For a numeric search, IsVeryUsed is removed from the sort so the lowest matching
            ' code wins whatever its flag. The grid's own sort keeps IsVeryUsed, and the key from
            ' GetSearchArray keeps it in first place as well.
            Positions.Sort = Positions.Sort.Replace("IsVeryUsed,", "")
        End If

        result.OperationID = 0
        result.Result = Operations.SearchResultsType.PartialMatch

        If Me.m_filter <> "" Then
            Positions.RowFilter = FindColumn + " LIKE '" + EscapeFilterValue(Operation.Search) + "%' AND " + Me.m_filter
        Else
            Positions.RowFilter = FindColumn + " LIKE '" + EscapeFilterValue(Operation.Search) + "%'"
        End If

        If Positions.Count = 0 Then
            Return result
        Else
            SearchArray(0) = Positions.Item(0)("IsVeryUsed")
            SearchArray(1) = Positions.Item(0)("Name")
            SearchArray(2) = Positions.Item(0)("Code")
            SearchArray(3) = Positions.Item(0)("Measure1")
            SearchArray(4) = Positions.Item(0)("PriceIn")
            SearchArray(5) = Positions.Item(0)("PriceOut")
            SearchArray(6) = Positions.Item(0)("Quantity")
            SearchArray(7) = Positions.Item(0)("ID")

            Dim Result1 As Integer
            Result1 = m_Dataview.Find(GetSearchArray)
            If Result1 <= Me.m_Dataview.Table.Rows.Count AndAlso Result1 >= 0 Then
                Cm.Position = Result1
                ' The match counts as exact if Name equals the text case-sensitively, or Code
                ' equals it ignoring case. For example, search "abc" against Code "ABC" is exact.
                ' If the row is hidden by the grid's filter, PartialMatch with ID 0 is returned
                ' and the grid does not move.
                If Operation.Search <> "" And _
                (m_Dataview.Item(Result1)("Name").ToString = Operation.Search Or _
                m_Dataview.Item(Result1)("Code").ToString.ToLower = Operation.Search.ToLower) Then
                    Return (Me.ReturnResult(Operations.SearchResultsType.ExactMatch, Result1))
                Else
                    Return (Me.ReturnResult(Operations.SearchResultsType.PartialMatch, Result1))
                End If
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Single quotes are doubled so the text stays inside a RowFilter literal. For example, O'Neil
    ''' becomes O''Neil. Nothing gives "". LIKE wildcards in the text are passed through unchanged.
    ''' </summary>
    Private Shared Function EscapeFilterValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Orders SearchArray like the columns of the sort that strSortColumn names. For "PriceIn", the
    ''' sort is IsVeryUsed, PriceIn, Name, Code, Measure1, PriceOut, Quantity, ID, so the indexes
    ''' are 0, 4, 1, 2, 3, 5, 6, 7. Any other column name returns Nothing.
    ''' </summary>
    Private Function GetSearchArray() As Object()
        'Bug 3577 corrected assign data to array
        Dim returnArray() As Object = Nothing

        Select Case strSortColumn
            Case "Code"
                returnArray = New Object() {SearchArray(0), SearchArray(2), SearchArray(1), _
                                            SearchArray(3), SearchArray(4), SearchArray(5), SearchArray(6), SearchArray(7)}
            Case "Name"
                returnArray = New Object() {SearchArray(0), SearchArray(1), SearchArray(2), _
                                            SearchArray(3), SearchArray(4), SearchArray(5), SearchArray(6), SearchArray(7)}
            Case "Measure1"
                returnArray = New Object() {SearchArray(0), SearchArray(3), SearchArray(1), SearchArray(2), _
                                            SearchArray(4), SearchArray(5), SearchArray(6), SearchArray(7)}
            Case "PriceIn"
                returnArray = New Object() {SearchArray(0), SearchArray(4), SearchArray(1), SearchArray(2), _
                                            SearchArray(3), SearchArray(5), SearchArray(6), SearchArray(7)}
            Case "PriceOut"
                returnArray = New Object() {SearchArray(0), SearchArray(5), SearchArray(1), SearchArray(2), _
                                            SearchArray(3), SearchArray(4), SearchArray(6), SearchArray(7)}
            Case "Quantity"
                returnArray = New Object() {SearchArray(0), SearchArray(6), SearchArray(1), SearchArray(2), _
                                            SearchArray(3), SearchArray(4), SearchArray(5), SearchArray(7)}
        End Select
        Return returnArray
    End Function

    ''' <summary>
    ''' Moves the grid to row 0 and copies that row into Operation. For a partial match, the ID is
    ''' reported as 0.
    ''' </summary>
    Private Function ReturnResult(ByVal Match As SearchResultsType) As SearchResult
        Dim Result As New SearchResult

        Cm.Position = 0
        LoadOperation(0)
        If Match = Operations.SearchResultsType.PartialMatch Then
            Result.OperationID = 0
            Result.Result = Operations.SearchResultsType.PartialMatch
        Else
            Result.OperationID = Operation.ID
            Result.Result = Operations.SearchResultsType.ExactMatch
        End If

        Return (Result)
    End Function

    ''' <summary>
    ''' Moves the grid to Position and loads that row. Position must be an index in the grid's
    ''' current view.
    ''' </summary>
    Private Function ReturnResult(ByVal Match As SearchResultsType, ByVal Position As Integer) As SearchResult
        Dim Result As New SearchResult

        Cm.Position = Position
        LoadOperation(Position)

        If Match = Operations.SearchResultsType.PartialMatch Then
            Result.OperationID = 0
            Result.Result = Operations.SearchResultsType.PartialMatch
        Else
            Result.OperationID = Operation.ID
            Result.Result = Operations.SearchResultsType.ExactMatch
        End If

        Return (Result)
    End Function

    ''' <summary>
    ''' Looks for an exact value in any of the three barcodes or the three catalog numbers. Empty or
    ''' blank input returns False without a query. When several rows match, only the first row the
    ''' reader returns is used. The grid does not move, and Qtty is not set.
    ''' </summary>
    Public Function FindByBarcode(ByVal Search As String) As Boolean
        Dim strSQL As String

        If Trim(Search) = "" Then
            Return False
        Else
            strSQL = "SELECT * FROM Operations WHERE (Barcode1 = '" & Search & "'" + _
                     " OR Barcode2 = '" & Search & "'" + _
                     " OR Barcode3 = '" & Search & "'" + _
                     " OR Catalog1 = '" & Search & "'" + _
                     " OR Catalog2 = '" & Search & "'" + _
                     " OR Catalog3 = '" & Search & "')"
        End If

        Dim drOperations As IDataReader = ExecuteReader(strSQL)

        If drOperations.Read() Then
            Try
                Operation.ID = CInt(drOperations("ID"))
                Operation.Code = drOperations("Code").ToString
                Operation.Name = drOperations("Name").ToString
                Operation.BarCode1 = drOperations("BarCode1").ToString
                Operation.BarCode2 = drOperations("BarCode2").ToString
                Operation.BarCode3 = drOperations("BarCode3").ToString
                Operation.Catalog1 = drOperations("Catalog1").ToString
                Operation.Catalog2 = drOperations("Catalog2").ToString
                Operation.Catalog3 = drOperations("Catalog3").ToString
                Operation.Measure1 = drOperations("Measure1").ToString
                Operation.Measure2 = drOperations("Measure2").ToString
                Operation.Ratio = CDbl(drOperations("Ratio"))
                Operation.PriceIn = CDbl(drOperations("PriceIn"))
                Operation.PriceOut1 = CDbl(drOperations("PriceOut1"))
                Operation.PriceOut2 = CDbl(drOperations("PriceOut2"))
                Operation.PriceOut3 = CDbl(drOperations("PriceOut3"))
                Operation.PriceOut4 = CDbl(drOperations("PriceOut4"))
                Operation.PriceOut5 = CDbl(drOperations("PriceOut5"))
                Operation.PriceOut6 = CDbl(drOperations("PriceOut6"))
                Operation.PriceOut7 = CDbl(drOperations("PriceOut7"))
                Operation.PriceOut8 = CDbl(drOperations("PriceOut8"))
                Operation.PriceOut9 = CDbl(drOperations("PriceOut9"))
                Operation.PriceOut10 = CDbl(drOperations("PriceOut10"))

                Operation.MinQtty = CDbl(drOperations("MinQtty"))
                Operation.NominalQtty = CDbl(drOperations("NormalQtty"))
                Operation.Description = drOperations("Description").ToString
                Operation.Type = CType(drOperations("Type"), OperationType)
                Operation.IsRecipe = CBool(drOperations("IsRecipe"))
                Operation.TaxGroup = CType(drOperations("TaxGroup"), OperationTaxGroup)
                Operation.IsVeryUsed = CBool(drOperations("IsVeryUsed"))
                Operation.GroupID = CInt(drOperations("GroupID"))

            Catch eInvalidCast As InvalidCastException
            End Try
            drOperations.Close()
            drOperations.Dispose()
            Return True
        Else
            drOperations.Close()
            drOperations.Dispose()
            Return False
        End If

    End Function

    ''' <summary>
    ''' A negative index returns 0, and so does any failure such as an index past the end. Row 0 of
    ''' a view with no rows fails in the same way.
    ''' </summary>
    Public Function GetID(ByVal rowIndex As Integer) As Integer
        Try
            If rowIndex >= 0 Then
                Return CInt(m_Dataview.Item(rowIndex)("ID"))
            Else
                Return 0
            End If
        Catch
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Replaces %1, %2 and so on with the parameters in order. For example, "%1 of %2" with "3" and
    ''' "5" gives "3 of 5". With no parameters, GetUpperBound(0) is -1, the loop runs zero times and
    ''' the text is returned unchanged.
    ''' </summary>
    Public Function GetResStringWithParams(ByVal ResourceString As String, ByVal ParamArray Parameters() As String) As String
        Dim i As Integer
        Dim c As Integer

        c = Parameters.GetUpperBound(0) + 1
        For i = 1 To c
            ResourceString = ResourceString.Replace("%" & i.ToString(), Parameters(i - 1))
        Next

        Return ResourceString
    End Function

    ''' <summary>
    ''' Group numbers are 0-based, so group 4 gives PriceOut5. Values outside 0 to 9 give 0.
    ''' </summary>
    Public Function PriceOut(ByVal PartnerPriceGroup As Integer) As Double
        Dim pPrice As Double

        Select Case PartnerPriceGroup
            Case 0
                pPrice = Operation.PriceOut1
            Case 1
                pPrice = Operation.PriceOut2
            Case 2
                pPrice = Operation.PriceOut3
            Case 3
                pPrice = Operation.PriceOut4
            Case 4
                pPrice = Operation.PriceOut5
            Case 5
                pPrice = Operation.PriceOut6
            Case 6
                pPrice = Operation.PriceOut7
            Case 7
                pPrice = Operation.PriceOut8
            Case 8
                pPrice = Operation.PriceOut9
            Case 9
                pPrice = Operation.PriceOut10
            Case Else
                pPrice = 0
        End Select

        Return pPrice
    End Function

    ''' <summary>
    ''' Same mapping as the overload above, but it reads the record passed in. The parameter hides
    ''' the Operation field.
    ''' </summary>
    Public Function PriceOut(ByVal Operation As TOperation, ByVal PartnerPriceGroup As Integer) As Double
        Dim pPrice As Double

        Select Case PartnerPriceGroup
            Case 0
                pPrice = Operation.PriceOut1
            Case 1
                pPrice = Operation.PriceOut2
            Case 2
                pPrice = Operation.PriceOut3
            Case 3
                pPrice = Operation.PriceOut4
            Case 4
                pPrice = Operation.PriceOut5
            Case 5
                pPrice = Operation.PriceOut6
            Case 6
                pPrice = Operation.PriceOut7
            Case 7
                pPrice = Operation.PriceOut8
            Case 8
                pPrice = Operation.PriceOut9
            Case 9
                pPrice = Operation.PriceOut10
            Case Else
                pPrice = 0
        End Select

        Return pPrice
    End Function

    Private Function SetVisibleColumns(ByVal ParamArray ColumnsName() As String) As Boolean
        Try
            Dim ts1, ts2 As New DataGridTableStyle

            ts1 = m_OperationsForm.dgView.TableStyles.Item("Operations")
            ts2.MappingName = ts1.MappingName
            ts2.RowHeaderWidth = ts1.RowHeaderWidth
            ts2.AlternatingBackColor = ts1.AlternatingBackColor

            For Each strColumn As String In ColumnsName

                If ts1.GridColumnStyles.Item(strColumn) IsNot Nothing Then
                    ts2.GridColumnStyles.Add(ts1.GridColumnStyles.Item(strColumn))
                End If

            Next

            m_OperationsForm.dgView.TableStyles.Clear()
            m_OperationsForm.dgView.TableStyles.Add(ts2)
        Catch
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Typed text from the previous call. Complete compares lengths with it to tell typing forward
    ''' from deleting.
    ''' </summary>
    Private strOldText As String = ""
    ' Променлива указваща че в момента се задава текст програмно
    Private flNoUpdate As Boolean

    ''' <summary>
    ''' Autocompletes a text box from the Name of the best match. Find(True, text) also narrows the
    ''' grid to matches. When the name starts with the typed text, ignoring case, and the text has
    ''' grown, the full name is shown with the added tail selected. Typing "ap" against "Apple", for
    ''' example, selects "ple".
    ''' </summary>
    Public Sub Complete(ByRef cTextBox As TextBox)
        Dim TextBoxLength As Integer
        Dim ItemName As String = ""

        ' Setting Text below can raise TextChanged again. The flag makes such a nested call return
        ' at once.
        If flNoUpdate Then
            Exit Sub
        End If

        TextBoxLength = cTextBox.Text.Length

        ' Автоматично попълване текст
        If TextBoxLength > 1 Then
            Try 'Bug 2880
                Me.Filter = "" 'Bug 3205 премахва се предишно зададен Filter
                Me.Find(True, cTextBox.Text)
            Catch msex As MissingMethodException
                Exit Sub
            End Try
            If Not IsNothing(Operation.Name) Then
                ItemName = Operation.Name
            End If

            Try
                ' The length test comes first because AndAlso stops there, so the Substring call
                ' on ItemName cannot run past its end. An empty ItemName fails that test.
                If cTextBox.Text.Length <= ItemName.Length AndAlso cTextBox.Text.Substring(0, TextBoxLength).ToUpper = ItemName.Substring(0, TextBoxLength).ToUpper AndAlso strOldText.Length < cTextBox.Text.Length Then

                    flNoUpdate = True
                    cTextBox.Text = ItemName
                    flNoUpdate = False
                    cTextBox.SelectionStart = TextBoxLength
                    cTextBox.SelectionLength = cTextBox.Text.Length - TextBoxLength
                End If
            Catch ex As ArgumentException
                Exit Sub
            End Try
        End If

        ' Only the typed part is kept, not the completion. After "ap" is completed to "Apple",
        ' strOldText is "ap". Typing "p" gives "app", which is longer, so completion runs again.
        ' Backspace leaves "ap", which is not longer, so that deletion is not undone.
        strOldText = cTextBox.Text.Substring(0, TextBoxLength)
    End Sub

#End Region

End Class
