''' <summary>The reagent list: view, add, delete, print preview and print.</summary>
Public Class ListTests
    Inherits LabTest

    ''' <summary>Fills every box of the add form with good values.</summary>
    Private Shared Sub Fill(add As frmAdd, name As String)
        ' Month boxes get 3, day boxes 15, year boxes 2027 and every other box 5, so each date
        ' comes out as 3/15/2027 and the vial count as 5.
        For Each box As TextBox In add.Controls.OfType(Of TextBox)()
            box.Text = If(box.Name.StartsWith("txtMonth"), "3", If(box.Name.StartsWith("txtDay"), "15", If(box.Name.StartsWith("txtYear"), "2027", "5")))
        Next
        ' The loop also put 5 in the name box, so the name is set after it.
        add.txtReagent.Text = name
    End Sub

    <Fact>
    Sub ListShowsTheFileSortedByName()
        ' The file holds Saline before Ethanol, so Ethanol in the first row shows that the list
        ' sorts by name rather than keeping file order.
        WriteList(("Saline", "L2", #6/1/2027#), ("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Assert.Equal({"Ethanol", "Saline"}, GridNames(frmViewReagent1.dgViewReagent))
        ' Column 5 holds the expiration date read back from the number WriteList stores, and it
        ' must equal the date that was written.
        Assert.Equal(#3/15/2027#, frmViewReagent1.dgViewReagent.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Sub ListCreatesAMissingFileEmpty()
        ' With no file present, opening the list must create one with no records; FileNames would
        ' throw if nothing had been written.
        OpenList()
        Assert.Empty(FileNames())
        Assert.Equal(0, frmViewReagent1.dgViewReagent.RowCount)
    End Sub

    <Fact>
    Sub ListOpensPastABadDateAndLeavesTheFileFree()
        WriteList(("Saline", "L2", #6/1/2027#))
        ' Swaps the ValidationDate value that WriteList writes for text in month/day/year form,
        ' which the list must get past while loading.
        IO.File.WriteAllText(strFilePath, IO.File.ReadAllText(strFilePath).Replace("46032", "1/10/2026"))
        ' Each OK answer must find a message box open in time, so loading the bad file raises two
        ' of them before the list appears.
        Drive(AddressOf OpenList, Answer(DialogResult.OK), Answer(DialogResult.OK))
        Assert.Equal(9, frmViewReagent1.dgViewReagent.ColumnCount)
        ' Opening with FileShare.None throws if any handle to the file is still held, so this
        ' passes only if the list closed its reader after the error.
        IO.File.Open(strFilePath, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Close()
    End Sub

    <Fact>
    Sub AddAppendsTheReagentShowsItAndClearsTheBoxes()
        WriteList(("Saline", "L2", #6/1/2027#))
        OpenList()
        Dim cleared As Boolean
        ' The final OK answer closes the message box that follows a successful add; without it the
        ' drive would time out.
        Drive(AddressOf frmViewReagent1.btnAdd.PerformClick,
              [Step]("frmAdd", Sub(f)
                                   Fill(f, "Ethanol")
                                   ' A stray character after a date part is read past, as the range check reads it.
                                   CType(f, frmAdd).txtDayExp.Text = "15x"
                                   CType(f, frmAdd).btnAddReagent.PerformClick()
                                   ' Read before Close, because the check is that a successful add
                                   ' empties every box.
                                   cleared = f.Controls.OfType(Of TextBox).All(Function(b) b.Text = "")
                                   f.Close()
                               End Sub),
              Answer(DialogResult.OK))
        Assert.Equal({"Saline", "Ethanol"}, FileNames())
        Assert.Equal({"Ethanol", "Saline"}, GridNames(frmViewReagent1.dgViewReagent))
        Assert.Equal(#3/15/2027#, frmViewReagent1.dgViewReagent.Rows(0).Cells(5).Value)
        Assert.True(cleared)
        ' Closing the add form must leave its shared reference at Nothing, so that a later Add
        ' opens a fresh form.
        Assert.Null(frmAdd1)
    End Sub

    <Fact>
    Sub AddMarksAnEmptyFieldAndWritesNothing()
        OpenList()
        Dim marks As String() = Nothing
        ' No Answer step is given, so the refused add must show no message box; one left open
        ' would be closed only after the patience runs out, failing the drive.
        Drive(AddressOf frmViewReagent1.AddReagentToolStripMenuItem.PerformClick,
              [Step]("frmAdd", Sub(f)
                                   Dim add As frmAdd = CType(f, frmAdd)
                                   Fill(add, "Ethanol")
                                   add.txtLotNumber.Text = ""
                                   ' Month 13 is out of range; February 29 fails because Fill set
                                   ' the validation year to 2027, which is not a leap year.
                                   add.txtMonthExp.Text = "13"
                                   add.txtMonthVal.Text = "2"
                                   add.txtDayVal.Text = "29"
                                   add.btnAddReagent.PerformClick()
                                   ' Every box carrying an error mark, by name and sorted, so the
                                   ' assertion does not depend on the order of controls.
                                   marks = add.Controls.OfType(Of TextBox).Where(Function(b) add.errorProvider1.GetError(b) <> "").Select(Function(b) b.Name).OrderBy(Function(n) n).ToArray()
                                   f.Close()
                               End Sub))
        Assert.Equal({"txtDayVal", "txtLotNumber", "txtMonthExp"}, marks)
        ' OpenList created the file empty, so an empty name list shows nothing was written.
        Assert.Empty(FileNames())
    End Sub

    <Fact>
    Sub AddRefusesANameAlreadyInTheFile()
        WriteList(("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Dim kept As String = Nothing
        Drive(AddressOf frmViewReagent1.btnAdd.PerformClick,
              [Step]("frmAdd", Sub(f)
                                   ' Fill gives lot 5, which differs from the stored L1, so the
                                   ' refusal rests on the name alone.
                                   Fill(f, "Ethanol")
                                   CType(f, frmAdd).btnAddReagent.PerformClick()
                                   kept = CType(f, frmAdd).txtReagent.Text
                                   f.Close()
                               End Sub),
              Answer(DialogResult.OK))
        ' The OK answer closes the message box for the duplicate; the file still holds one record
        ' and the name box keeps its text.
        Assert.Equal({"Ethanol"}, FileNames())
        Assert.Equal("Ethanol", kept)
    End Sub

    <Fact>
    Sub DeleteRowRemovesTheCurrentReagentFromFileAndList()
        WriteList(("Saline", "L2", #6/1/2027#), ("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Dim grid As DataGridView = frmViewReagent1.dgViewReagent
        ' After sorting, row 1 is Saline, so Saline is the one deleted.
        grid.CurrentCell = grid.Rows(1).Cells(0)
        ' No steps means the delete must ask nothing; a confirmation box would be left until the
        ' patience ran out and would fail the drive.
        Drive(AddressOf frmViewReagent1.btnDelete.PerformClick)
        Assert.Equal({"Ethanol"}, FileNames())
        Assert.Equal({"Ethanol"}, GridNames(grid))
    End Sub

    <Fact>
    Sub PrintPreviewDrawsTheGridOnOnePage()
        WriteList(("Saline", "L2", #6/1/2027#), ("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Dim pages As Integer = -1
        Drive(AddressOf frmViewReagent1.PrintPreviewToolStripMenuItem.PerformClick,
              [Step]("PrintPreviewDialog", Sub(f)
                                               ' Lets the dialog finish rendering its pages before
                                               ' they are counted.
                                               Application.DoEvents()
                                               ' Mono's preview control keeps the rendered pages in this field.
                                               Dim preview As PrintPreviewControl = CType(f, PrintPreviewDialog).PrintPreviewControl
                                               pages = CType(preview.GetType().GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(preview), Array).Length
                                               f.Close()
                                           End Sub))
        ' The page counter ends at 1 once the preview has drawn its only page.
        Assert.Equal(1, frmViewReagent1.intCurrentPageNum)
        Assert.Equal(1, pages)
    End Sub

    <Fact>
    Sub PrintWritesTheHeadersAndReagentsToTheDefaultPrinter()
        WriteList(("Saline", "L2", #6/1/2027#), ("Ethanol", "L1", #3/15/2027#))
        OpenList()
        ' The printer stand-in (stubs/printer.sh) writes each job as a PDF into ~/PDF.
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the folder are noted so that only the PDF from this job is read.
        Dim before As String() = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder), {})
        Drive(AddressOf frmViewReagent1.PrintToolStripMenuItem.PerformClick,
              [Step]("DialogForm", Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()))
        Dim text As String = ""
        ' The PDF can appear after the click returns, so the folder is polled for up to 30 seconds
        ' until its text contains a reagent name.
        Dim deadline As Date = Date.Now.AddSeconds(30)
        While Not text.Contains("Saline") AndAlso Date.Now < deadline
            Threading.Thread.Sleep(300)
            Dim pdf As String = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then
                ' The trailing "-" makes pdftotext write the text to standard output, which is
                ' read here.
                Using pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    text = pdftotext.StandardOutput.ReadToEnd()
                End Using
            End If
        End While
        For Each expected In {"Reagent", "Lot Number", "Ethanol", "Saline"}
            Assert.Contains(expected, text)
        Next
    End Sub
End Class
