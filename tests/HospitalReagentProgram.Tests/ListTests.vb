''' <summary>The reagent list and what it does to the file: view, add and delete (jobs 2 to 4).</summary>
Public Class ListTests
    Inherits LabTest

    ''' <summary>Fills every box of the add form with good values.</summary>
    Private Shared Sub Fill(add As frmAdd, name As String)
        For Each box As TextBox In add.Controls.OfType(Of TextBox)()
            box.Text = If(box.Name.StartsWith("txtMonth"), "3", If(box.Name.StartsWith("txtDay"), "15", If(box.Name.StartsWith("txtYear"), "2027", "5")))
        Next
        add.txtReagent.Text = name
    End Sub

    <Fact>
    Sub ListShowsTheFileSortedByName()
        WriteList(("Saline", "L2", #6/1/2027#), ("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Assert.Equal({"Ethanol", "Saline"}, GridNames(frmViewReagent1.dgViewReagent))
        Assert.Equal(#3/15/2027#, frmViewReagent1.dgViewReagent.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Sub ListCreatesAMissingFileEmpty()
        OpenList()
        Assert.Empty(FileNames())
        Assert.Equal(0, frmViewReagent1.dgViewReagent.RowCount)
    End Sub

    <Fact>
    Sub AddAppendsTheReagentShowsItAndClearsTheBoxes()
        WriteList(("Saline", "L2", #6/1/2027#))
        OpenList()
        Dim cleared As Boolean
        Drive(AddressOf frmViewReagent1.btnAdd.PerformClick,
              [Step]("frmAdd", Sub(f)
                                   Fill(f, "Ethanol")
                                   CType(f, frmAdd).btnAddReagent.PerformClick()
                                   cleared = f.Controls.OfType(Of TextBox).All(Function(b) b.Text = "")
                                   f.Close()
                               End Sub),
              Answer(DialogResult.OK))
        Assert.Equal({"Saline", "Ethanol"}, FileNames())
        Assert.Equal({"Ethanol", "Saline"}, GridNames(frmViewReagent1.dgViewReagent))
        Assert.True(cleared)
        Assert.Null(frmAdd1)
    End Sub

    <Fact>
    Sub AddMarksAnEmptyFieldAndWritesNothing()
        OpenList()
        Dim marks As String() = Nothing
        Drive(AddressOf frmViewReagent1.AddReagentToolStripMenuItem.PerformClick,
              [Step]("frmAdd", Sub(f)
                                   Dim add As frmAdd = CType(f, frmAdd)
                                   Fill(add, "Ethanol")
                                   add.txtLotNumber.Text = ""
                                   add.txtMonthExp.Text = "13"
                                   add.btnAddReagent.PerformClick()
                                   marks = add.Controls.OfType(Of TextBox).Where(Function(b) add.errorProvider1.GetError(b) <> "").Select(Function(b) b.Name).OrderBy(Function(n) n).ToArray()
                                   f.Close()
                               End Sub))
        Assert.Equal({"txtLotNumber", "txtMonthExp"}, marks)
        Assert.Empty(FileNames())
    End Sub

    <Fact>
    Sub AddRefusesANameAlreadyInTheFile()
        WriteList(("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Dim kept As String = Nothing
        Drive(AddressOf frmViewReagent1.btnAdd.PerformClick,
              [Step]("frmAdd", Sub(f)
                                   Fill(f, "Ethanol")
                                   CType(f, frmAdd).btnAddReagent.PerformClick()
                                   kept = CType(f, frmAdd).txtReagent.Text
                                   f.Close()
                               End Sub),
              Answer(DialogResult.OK))
        Assert.Equal({"Ethanol"}, FileNames())
        Assert.Equal("Ethanol", kept)
    End Sub

    <Fact>
    Sub DeleteRowRemovesTheCurrentReagentFromFileAndList()
        WriteList(("Saline", "L2", #6/1/2027#), ("Ethanol", "L1", #3/15/2027#))
        OpenList()
        Dim grid As DataGridView = frmViewReagent1.dgViewReagent
        grid.CurrentCell = grid.Rows(1).Cells(0)
        Drive(AddressOf frmViewReagent1.btnDelete.PerformClick)
        Assert.Equal({"Ethanol"}, FileNames())
        Assert.Equal({"Ethanol"}, GridNames(grid))
    End Sub
End Class
