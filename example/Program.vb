''' <summary>
''' Does the host's part: opens the database file named by the first argument through the SQL
''' Server stand-in (creating it from Telbebex.sql when the file is new), then shows the items
''' dialog, or the price dialog when the second argument is "prices", and prints the result.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim bNew As Boolean = Not IO.File.Exists(args(0))
        Dim cnDatabase As New SqlServerConnection(args(0))
        cnDatabase.Open()
        If bNew Then
            Dim cmd As IDbCommand = cnDatabase.CreateCommand()
            cmd.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Telbebex.sql"))
            cmd.ExecuteNonQuery()
        End If

        Dim Items As New Operations
        Items.Init(cnDatabase)
        Items.Load()
        If args.Length > 1 AndAlso args(1) = "prices" Then
            Console.WriteLine(Items.ShowPriceForm(Nothing))
            Return
        End If

        Console.WriteLine(Items.ShowForm())
        PrintItem("Chosen", Items.Operation)
        For Each Item As Operations.TOperation In Items.SelectedOperations
            PrintItem("Selected", Item)
        Next
    End Sub

    Private Sub PrintItem(ByVal strLabel As String, ByVal Item As Operations.TOperation)
        Console.WriteLine("{0}: {1} {2} {3}", strLabel, Item.Code, Item.Name, Item.Qtty)
    End Sub

End Module
