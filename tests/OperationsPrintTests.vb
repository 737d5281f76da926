''' <summary>
''' Prints the items of one group through OperationsForm and checks the printed text. Apple juice is
''' added without a group (AddItem's default GroupID of -1), so it must be missing from the output.
''' The PDF is found by polling the PDF folder for a file written after the test started. Its text
''' is then read through the pdftotext command, whose "-" argument sends the text to standard
''' output.
''' </summary>
Public Class OperationsPrintTests

    ''' <summary>
    ''' Prints through the default printer, the PDF queue of stubs/printer.sh, and reads the text
    ''' of the PDF that it writes under ~/PDF.
    ''' </summary>
    <Fact>
    Public Sub PrintWritesTheListedItems()
        Dim Items As Operations = NewOperations()
        Dim Groups As New OperationGroups(Items)
        Dim GroupID As Integer = Groups.GetID(Groups.Add(Nothing, "Food"))
        AddItem(Items, "200", "Bread", , , GroupID)
        AddItem(Items, "300", "Cheese", , , GroupID)
        AddItem(Items, "100", "Apple juice")
        Dim strPDF As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' One second earlier, so a PDF stamped within the same second as the print still passes
        ' the time filter.
        Dim Started As DateTime = DateTime.Now.AddSeconds(-1)

        Answer(Of OperationsForm)(Sub(frm As OperationsForm)
                                      ' The test expects selecting the first tree node to limit
                                      ' the print to Bread and Cheese.
                                      frm.trvGroups.SelectedNode = frm.trvGroups.Nodes(0)
                                      frm.btnPrint.PerformClick()
                                      ' Cancel closes the modal dialog so that ShowForm returns.
                                      frm.btnCancel.PerformClick()
                                  End Sub)
        Items.ShowForm()

        Dim strFile As String = Nothing
        ' Polls at most 60 times, 500 ms apart, about 30 seconds, until the PDF appears.
        For i As Integer = 1 To 60
            If IO.Directory.Exists(strPDF) Then
                strFile = IO.Directory.GetFiles(strPDF, "*.pdf").Where(Function(f) IO.File.GetLastWriteTime(f) >= Started).FirstOrDefault
            End If
            If strFile IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(strFile)
        ' Gives the writer a moment to finish the file before it is read.
        Threading.Thread.Sleep(500)
        Dim pdfToText As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & strFile & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Output is read to the end before WaitForExit, so a full output pipe cannot block the
        ' child process.
        Dim strText As String = pdfToText.StandardOutput.ReadToEnd()
        pdfToText.WaitForExit()

        Assert.Contains("Bread", strText)
        Assert.Contains("Cheese", strText)
        Assert.Contains("200", strText)
        Assert.Contains("300", strText)
        Assert.DoesNotContain("Apple juice", strText)
    End Sub

End Class
