''' <summary>
''' Shows the reagent list from strFilePath in a grid sorted by its first column, and hosts adding,
''' searching, deleting, printing and closing.
''' </summary>
Public Class frmViewReagent

    ' boolean variable to check if there is changes made to the reagent list

    Public changes As Boolean = False

    ' global data table to keep track of the data in the data grid

    Public dtReagentListTable As DataTable = modData.retrieveDataFromFile(strFilePath)

    ' integer variables which keeps track of the total pages and the current page of the print out

    Public intCurrentPageNum As Integer
    Private intTotalPages As Integer

    ' Checks if the file exists if it doesn't then it will create a new xml file

    Private Sub frmViewReagent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the file is missing an empty XML file is created instead, and the grid stays
        ' unbound until the form is loaded again.
        If IO.File.Exists(strFilePath) Then
            dgViewReagent.DataSource = modData.retrieveDataFromFile(strFilePath)
            dgViewReagent.SelectionMode = DataGridViewSelectionMode.CellSelect
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            ' Sorting puts the grid's row order out of step with the order of rows in the file.
            dgViewReagent.Sort(dgViewReagent.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        Else
            Dim writer As IO.StreamWriter
            writer = New IO.StreamWriter(strFilePath)
            modData.createXmlFile(writer)
        End If

    End Sub

    ' Closes the form when the X is pressed at the top-right corner

    Private Sub frmViewReagent_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' OK lets the close go ahead and Cancel keeps the form open.
        If MessageBox.Show("This will shut down the application. Hit OK to cancel the application", "Exit?", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then

            ' Clears the shared reference so it no longer points at this closing form.
            frmViewReagent1 = Nothing

            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The add form is modal, so this form stays blocked until it closes.
    ''' </summary>
    Private Sub AddReagentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddReagentToolStripMenuItem.Click
        If frmAdd1 IsNot Nothing Then
            frmAdd1.BringToFront()
        Else
            frmAdd1 = New frmAdd()
            frmAdd1.ShowDialog()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With PageSetupDialog1
            .PageSettings = New Printing.PageSettings
            .AllowPaper = True
            .AllowMargins = True
            .AllowPaper = False
            .MinMargins = New Printing.Margins(50, 50, 50, 50)


            Dim left, right As Single
            Dim landscape As Boolean
            Dim paperSize As System.Drawing.Printing.PaperKind

            If .ShowDialog <> Windows.Forms.DialogResult.OK Then
            Else
                left = .PageSettings.Margins.Left
                right = .PageSettings.Margins.Right
                landscape = .PageSettings.Landscape
                paperSize = .PageSettings.PaperSize.Kind
                .Document = printDoc1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Margins are in hundredths of an inch, so 50 gives half an inch on each side of a landscape
    ''' page.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        Try
            With printDoc1.DefaultPageSettings
                .Landscape = True
                .Margins.Left = 50
                .Margins.Right = 50
                .Margins.Top = 50
                .Margins.Bottom = 50
            End With

            PrintPreviewDialog1.Document = printDoc1
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The search form is modeless, so when it is already open it is brought forward rather than
    ''' opened again.
    ''' </summary>
    Private Sub SearchReagentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchReagentToolStripMenuItem.Click
        If frmSearch1 IsNot Nothing Then
            frmSearch1.BringToFront()
        Else

            ' shows the the searching form of the program
            frmSearch1 = New frmSearch()
            frmSearch1.Show()
        End If
    End Sub

    ' shows the print dialog for printing your document

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        ' shows the print dialog if your choice is OK you will be able
        ' to print your document
        If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Print raises BeginPrint once and then PrintPage for each page.
            printDoc1.Print()
        End If
    End Sub

    ' Exits the program

    Private Sub btnExitProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitProgram.Click
        Me.Close()
    End Sub



    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If frmAdd1 IsNot Nothing Then
            frmAdd1.BringToFront()
        Else
            frmAdd1 = New frmAdd()
            frmAdd1.ShowDialog()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Nothing happens when no row is current.
        If dgViewReagent.CurrentRow IsNot Nothing Then
            Dim selectedRow As New DataGridViewRowEventArgs(dgViewReagent.CurrentRow)
            dgViewReagent_UserDeletedRow(sender, selectedRow)
        End If
    End Sub

    ' shows the indexing numbers on the data grid rows

    Private Sub dgViewReagent_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgViewReagent.RowPostPaint

        ' The number drawn is the zero-based RowIndex, so the first row shows 0; the offsets of 14
        ' and 4 place it inside the row header.
        Dim myfont As Drawing.Font = New Drawing.Font("Times new Roman", 9)
        Using b As New SolidBrush(dgViewReagent.RowHeadersDefaultCellStyle.ForeColor)

            e.Graphics.DrawString(e.RowIndex.ToString(System.Globalization.CultureInfo.CurrentUICulture), myfont, _
                                  Brushes.Black, e.RowBounds.Location.X + 14, e.RowBounds.Location.Y + 4)

            '               |                                  |            |            |                                           '
            ' Draw String   |  Indexing Value                  |  Font      |  Brush     |  Row Location by X and Y coordinates      '
            '               |                                  |            |            |                                           '
        End Using
        myfont.Dispose()
    End Sub


    Private Sub dgViewReagent_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgViewReagent.UserDeletedRow
        Dim deletedRow As Reagent = New Reagent
        ' e.Row is the deleted row; after the Delete key the current row is already another one.
        With e.Row
            ' Cells are read by position, so the grid columns must stay in the order name, lot,
            ' vials, method, other, expiration, validation, received, opened.
            deletedRow.Name = .Cells(0).Value
            deletedRow.LotNumber = .Cells(1).Value
            deletedRow.NumberOfVials = .Cells(2).Value
            deletedRow.ValidationMethod = .Cells(3).Value
            deletedRow.Other = .Cells(4).Value
            deletedRow.ExpirationDate = .Cells(5).Value
            deletedRow.ValidationDate = .Cells(6).Value
            deletedRow.ReceivedDate = .Cells(7).Value
            deletedRow.DateOpened = .Cells(8).Value
        End With

        ' The cell values are copied above before this removal, because the row they come from is
        ' gone afterwards. The grid is sorted, so its row index is not the table's; the table row is
        ' found by name, as the file's record is.
        For Each tableRow As DataRow In dtReagentListTable.Rows
            If tableRow("Reagent") = deletedRow.Name Then
                dtReagentListTable.Rows.Remove(tableRow)
                Exit For
            End If
        Next

        Dim progressMessage As frmMessagebox

        modData.deleteRecordFile(deletedRow, strFilePath)

        modData.refreshDataGrid()

        progressMessage = New frmMessagebox()
        ' The message form is modal, so the handler returns only after it is closed.
        progressMessage.ShowDialog()

    End Sub

    ' Occurs before a row is deleted to the data grid

    Private Sub dgViewReagent_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgViewReagent.UserDeletingRow
        ' Answering No cancels the deletion and the row stays in the grid.
        Dim box As DialogResult = (MessageBox.Show("Do you want to delete this reagent?", "Warning", MessageBoxButtons.YesNo))
        If box = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ' Checks if the printing dialog is start printing your document and the current page number is set to 0 it
    ' tells you that you have not printed any pages if you have not yet started

    Private Sub printDoc1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles printDoc1.BeginPrint
        ' Reset on every run so that a preview followed by a print both count from zero.
        intCurrentPageNum = 0
    End Sub

    ' Handles the print document 

    Private Sub printDoc1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc1.PrintPage

        Dim columnCount As Integer = dgViewReagent.ColumnCount - 1
        ' This is the last row index, not the count; an empty grid gives -1 and the row loop draws
        ' nothing.
        Dim rowCount As Integer = dgViewReagent.RowCount - 1
        Dim g As Graphics = e.Graphics
        Dim headerOffset As Size

        Dim rect As Rectangle = New Rectangle
        Dim columnCell As DataGridViewCell
        Dim myFont As Drawing.Font = dgViewReagent.Font
        If dgViewReagent.Columns.Count > 0 Then
            'Draw headers
            Dim y As Single = dgViewReagent.Columns(0).HeaderCell.ContentBounds.Y
            For i As Integer = 0 To columnCount
                columnCell = dgViewReagent.Columns(i).HeaderCell

                rect.Height = columnCell.Size.Height
                rect.Width = columnCell.Size.Width

                ' Header boxes start at x 90 and move right by each header's own width, because
                ' headerOffset adds each header size; widths of 100 and 120 give boxes at 90 and 190.
                g.DrawRectangle(Pens.Black, headerOffset.Width + 90, rect.Y, rect.Width, rect.Height)

                g.DrawString(dgViewReagent.Columns(i).HeaderText, myFont, Brushes.Black, headerOffset.Width + 93, y)
                headerOffset += rect.Size
            Next

            ' Data boxes are a fixed 100 wide at x = 100*(i+1)-10, so column 0 sits at 90 and
            ' column 1 at 190, lining up with the headers only where a header is 100 wide.
            Dim xCord As Integer = 100
            Dim rectHeight As Integer = 22
            Dim yCord As Integer = 0
            For r As Integer = 0 To rowCount
                For i As Integer = 0 To columnCount
                    columnCell = dgViewReagent.Rows(r).Cells(i)

                    'keeps the rows and columns alined

                    g.DrawRectangle(Pens.Black, xCord * (i + 1) - 10, 32 + yCord, xCord, rectHeight)
                    g.DrawString(columnCell.Value, myFont, Brushes.Black, xCord * (i + 1) - 8, 37 + yCord)

                Next
                ' Rows are 23 apart while each box is 22 high, which leaves a one-pixel gap
                ' between rows.
                yCord = yCord + 23
            Next

            ' Everything goes on one page; rows past the bottom edge are not carried onto a next
            ' page.
            e.HasMorePages = False

            intCurrentPageNum = intCurrentPageNum + 1
        End If
    End Sub

    ''' <summary>
    ''' The program info form is modeless, like the search form.
    ''' </summary>
    Private Sub pInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pInfoToolStripMenuItem.Click
        If frmProgramInfo1 IsNot Nothing Then
            frmProgramInfo1.BringToFront()
        Else
            frmProgramInfo1 = New frmProgramInfo()
            frmProgramInfo1.Show()
        End If
    End Sub
End Class
