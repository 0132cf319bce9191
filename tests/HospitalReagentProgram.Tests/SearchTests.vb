''' <summary>The search form.</summary>
Public Class SearchTests
    Inherits LabTest

    Private Shared Function OpenSearch() As frmSearch
        ' Ethanol and Acetone share lot L1, so a lot search alone returns two rows.
        WriteList(("Ethanol", "L1", #3/15/2027#), ("Saline", "L2", #6/1/2027#), ("Acetone", "L1", #9/1/2028#))
        OpenList()
        frmViewReagent1.SearchReagentToolStripMenuItem.PerformClick()
        Return frmSearch1
    End Function

    <Fact>
    Sub SearchFindsTheRowsMatchingTextAndDateRange()
        ' The boxes take month, day, year whatever the culture; here it puts the day first.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Dim search As frmSearch = OpenSearch()
            search.txtLotNumber.Text = "L1"
            ' The expiration range covers 2027, which drops Acetone, since it expires in 2028 and
            ' leaves Ethanol.
            search.txtMonthExp.Text = "1" : search.txtDayExp.Text = "1" : search.txtYearExp.Text = "2027"
            search.txtMonthExp1.Text = "12" : search.txtDayExp1.Text = "31" : search.txtYearExp1.Text = "2027"
            ' All three records share one validation date, so this narrow range must contain it or
            ' no row would match.
            search.txtMonthVal.Text = "1" : search.txtDayVal.Text = "9" : search.txtYearVal.Text = "2026"
            search.txtMonthVal1.Text = "1" : search.txtDayVal1.Text = "11" : search.txtYearVal1.Text = "2026"
            search.btnSearch.PerformClick()
            Assert.Equal({"Ethanol"}, GridNames(search.dgSearchResults))
        Finally
            ' Restores the culture, so later tests run under the culture they started with.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Sub SearchFindsNothingOnceTheFileIsGone()
        Dim search As frmSearch = OpenSearch()
        IO.File.Delete(strFilePath)
        search.txtReagent.Text = "Ethanol"
        ' Drive with no steps lets any message box the search shows stay open until the patience
        ' runs out, which then fails the test.
        Drive(AddressOf search.btnSearch.PerformClick)
        ' With the file gone, the search finds nothing, even though Ethanol was in it when the
        ' form opened.
        Assert.Empty(GridNames(search.dgSearchResults))
    End Sub

    <Fact>
    Sub SearchMarksAHalfFilledDateAndDoesNothingWhenAllBlank()
        Dim search As frmSearch = OpenSearch()
        search.txtReagent.Text = "Ethanol"
        search.txtMonthExp.Text = "3"
        search.btnSearch.PerformClick()
        ' With only the month given, the day and year boxes of that date are marked, the month box
        ' is not, and no search runs.
        Assert.NotEqual("", search.ErrorProvider1.GetError(search.txtDayExp))
        Assert.NotEqual("", search.ErrorProvider1.GetError(search.txtYearExp))
        Assert.Equal("", search.ErrorProvider1.GetError(search.txtMonthExp))
        Assert.Null(search.dgSearchResults.DataSource)

        search.txtReagent.Text = "" : search.txtMonthExp.Text = ""
        ' With every box blank, the search neither marks a box nor fills the results.
        search.btnSearch.PerformClick()
        Assert.Equal("", search.ErrorProvider1.GetError(search.txtDayExp))
        Assert.Null(search.dgSearchResults.DataSource)
    End Sub

    <Fact>
    Sub CancelClosesTheSearchForm()
        Dim search As frmSearch = OpenSearch()
        search.btnCancel.PerformClick()
        ' Cancel closes and disposes the form and clears its shared reference.
        Assert.Null(frmSearch1)
        Assert.True(search.IsDisposed)
    End Sub
End Class
