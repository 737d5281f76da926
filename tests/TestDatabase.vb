''' <summary>
''' Helpers of the tests: a new database file through the SQL Server stand-in, items added
''' through Operations.Add, and answers to the dialogs that a test opens modally.
''' </summary>
Friend Module TestDatabase

    Public Function NewOperations() As Operations
        Dim cnDatabase As New SqlServerConnection(IO.Path.GetTempFileName())
        cnDatabase.Open()
        Execute(cnDatabase, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Telbebex.sql")))
        Dim Items As New Operations
        Items.Init(cnDatabase)
        Items.Load()
        Return Items
    End Function

    Public Sub Execute(ByVal cnDatabase As IDbConnection, ByVal strSQL As String)
        Dim cmd As IDbCommand = cnDatabase.CreateCommand()
        cmd.CommandText = strSQL
        cmd.ExecuteNonQuery()
    End Sub

    Public Function AddItem(ByVal Items As Operations, ByVal strCode As String, ByVal strName As String, _
    Optional ByVal strBarcode As String = "", Optional ByVal strCatalog As String = "", Optional ByVal GroupID As Integer = -1) As Integer
        Items.Operation = New Operations.TOperation
        Items.Operation.Code = strCode
        Items.Operation.Name = strName
        Items.Operation.BarCode1 = strBarcode
        Items.Operation.Catalog1 = strCatalog
        Items.Operation.GroupID = GroupID
        Items.Validate()
        Items.Add()
        Return Items.Operation.ID
    End Function

    ''' <summary>Loads the listed item with this ID into Operation; False when it is not listed.</summary>
    Public Function LoadItem(ByVal Items As Operations, ByVal ID As Integer) As Boolean
        Dim dvItems As DataView = CType(Items.Cm.List, DataView)
        For i As Integer = 0 To dvItems.Count - 1
            If CInt(dvItems(i)("ID")) = ID Then
                Items.LoadOperation(i)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Runs Action on the next form of type T that shows, from its message loop.</summary>
    Public Sub Answer(Of T As Form)(ByVal Action As Action(Of T), Optional ByVal strTypeName As String = Nothing)
        Dim Handler As EventHandler = Nothing
        Handler = Sub(sender As Object, e As EventArgs)
                      For Each frm As Form In Application.OpenForms
                          If TypeOf frm Is T AndAlso frm.Visible AndAlso (strTypeName Is Nothing OrElse frm.GetType().Name = strTypeName) Then
                              RemoveHandler Application.Idle, Handler
                              Try
                                  Action(CType(frm, T))
                              Catch ex As Exception
                                  Console.WriteLine(ex)
                                  frm.Close()
                              End Try
                              Return
                          End If
                      Next
                  End Sub
        AddHandler Application.Idle, Handler
    End Sub

    ''' <summary>Clicks the button strButton of the next message box that shows.</summary>
    Public Sub AnswerMessageBox(ByVal strButton As String)
        Answer(Of Form)(Sub(frm As Form)
                            For Each ctl As Control In frm.Controls
                                If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = strButton Then CType(ctl, Button).PerformClick()
                            Next
                        End Sub, "MessageBoxForm")
    End Sub

    ''' <summary>Answers the next input box with strText and OK.</summary>
    Public Sub AnswerInputBox(ByVal strText As String)
        Answer(Of Form)(Sub(frm As Form)
                            frm.Controls.OfType(Of TextBox).First.Text = strText
                            frm.Controls.OfType(Of Button).First(Function(btn) btn.Text = "OK").PerformClick()
                        End Sub, "Form")
    End Sub

    ''' <summary>Presses the key in the items dialog as the dialog's key handling sees it.</summary>
    Public Sub PressKey(ByVal frm As OperationsForm, ByVal Key As Keys)
        GetType(OperationsForm).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(frm, New Object() {New Message, Key})
    End Sub

    ''' <summary>Presses the left button on a row of the items grid, through the grid's own mouse handling.</summary>
    Public Sub PressRow(ByVal frm As OperationsForm, ByVal Row As Integer)
        Dim rcCell As System.Drawing.Rectangle = frm.dgView.GetCellBounds(Row, 1)
        GetType(DataGrid).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(frm.dgView, New Object() {New MouseEventArgs(MouseButtons.Left, 1, rcCell.X + 2, rcCell.Y + 2, 0)})
    End Sub

    ''' <summary>Types the text into the items dialog as its search as you type sees it.</summary>
    Public Sub TypeKeys(ByVal frm As OperationsForm, ByVal strKeys As String)
        Dim KeyPress As Reflection.MethodInfo = GetType(OperationsForm).GetMethod("OperationsForm_KeyPress", _
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each chKey As Char In strKeys
            KeyPress.Invoke(frm, New Object() {frm, New KeyPressEventArgs(chKey)})
        Next
    End Sub

End Module
