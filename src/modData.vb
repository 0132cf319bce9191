' Keeps reagent records in an XML file whose ReagentList root holds Reagent elements, each with
' nine child elements that carry one field in a Value attribute. createXmlFile writes the empty
' root that addRow and deleteRecordFile later load, edit and save back. retrieveDataFromFile
' streams the file into a typed DataTable, and refreshDataGrid binds that table to the viewer
' form's grid, so it needs frmViewReagent1 to exist; addRow calls it after each save.
' searchDataFromFile filters that table in memory through a DataTable.Select expression built from
' whichever criteria are set.
Imports System.Xml
Module modData

    ''' <summary>
    ''' Writes a standalone XML declaration, a comment and an empty ReagentList element to the given
    ''' writer. Closing the XmlTextWriter also closes the StreamWriter passed in, so the caller
    ''' cannot write to it afterwards.
    ''' </summary>
    Sub createXmlFile(ByVal textWriter As System.IO.StreamWriter)
        Dim xmlWriter As New XmlTextWriter(textWriter)
        'create XMLWriter object
        With xmlWriter
            .Formatting = Formatting.Indented
            'make data indented
            .Indentation = 2
            'make indentation 2 spaces
            .WriteStartDocument(True)
            .WriteComment("Data file for reagent program")
            'write comment to document
            .WriteStartElement("ReagentList")
        End With
        'create ReagentList Node
        xmlWriter.WriteEndElement()
        'complete ReagentList
        xmlWriter.Close()
        'close XMLWriter object
    End Sub
    ''' <summary>
    ''' Appends one Reagent record to the file at filePath and saves the whole document back. data
    ''' must hold nine values in this order: name, lot number, vial count, validation method, other,
    ''' then the expiration, validation, received and opened dates. Each value becomes the text of a
    ''' Value attribute. retrieveDataFromFile reads the four dates back with CDbl and
    ''' Date.FromOADate, so they must be stored as numeric OLE Automation dates, such as the result
    ''' of ToOADate, or reading the file stops at that record.
    ''' </summary>
    Sub addRow(ByVal filePath As String, ByVal data() As Object)
        Try

            'Load in the current XML document
            Dim xmlAtt As XmlAttribute
            Dim xmlDoc As New XmlDataDocument
            ' Clearing the resolver keeps Load from fetching external resources such as a DTD the
            ' file refers to.
            xmlDoc.XmlResolver = Nothing
            ' A file that fails to parse, including one with no root element, raises XmlException,
            ' the only exception handled here; I/O errors such as a missing file reach the caller.
            xmlDoc.Load(filePath)

            'Find the root node, if none exists throw an error
            Dim xmlRoot = xmlDoc.DocumentElement

            'Add a new record
            Dim xmlRecord As XmlElement
            xmlRecord = xmlDoc.CreateElement("Reagent")
            xmlRoot.AppendChild(xmlRecord)

            'Add the first element
            Dim xmlName
            xmlName = xmlDoc.CreateElement("Name")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(0)
            xmlName.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlName)

            'Add the second element
            Dim xmlLotNumber
            xmlLotNumber = xmlDoc.CreateElement("LotNumber")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(1)
            xmlLotNumber.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlLotNumber)

            'Add the third element
            Dim xmlNumberOfVials
            xmlNumberOfVials = xmlDoc.CreateElement("NumberOfVials")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(2)
            xmlNumberOfVials.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlNumberOfVials)

            'Add the fourth element
            Dim xmlValidationMethod
            xmlValidationMethod = xmlDoc.CreateElement("ValidationMethod")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(3)
            xmlValidationMethod.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlValidationMethod)

            'Add the fifth element
            Dim xmlOther
            xmlOther = xmlDoc.CreateElement("Other")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(4)
            xmlOther.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlOther)

            'Add the sixth element
            Dim xmlExpirationDate
            xmlExpirationDate = xmlDoc.CreateElement("ExpirationDate")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(5)
            xmlExpirationDate.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlExpirationDate)

            'Add the seventh element
            Dim xmlValidationDate
            xmlValidationDate = xmlDoc.CreateElement("ValidationDate")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(6)
            xmlValidationDate.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlValidationDate)

            'Add the eighth element
            Dim xmlReceivedDate
            xmlReceivedDate = xmlDoc.CreateElement("ReceivedDate")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(7)
            xmlReceivedDate.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlReceivedDate)

            'Add the last element
            Dim xmlDateOpened
            ' DateOpened must stay the last child, because retrieveDataFromFile adds a row only
            ' when it reaches this element.
            xmlDateOpened = xmlDoc.CreateElement("DateOpened")
            xmlAtt = xmlDoc.CreateAttribute("Value")
            xmlAtt.Value = data(8)
            xmlDateOpened.Attributes.Append(xmlAtt)
            xmlRecord.AppendChild(xmlDateOpened)

            'Write out the XML to the file
            Dim xtw As New XmlTextWriter(filePath, System.Text.Encoding.Unicode)
            ' The writer opened on filePath replaces the file's contents and encodes them as
            ' UTF-16; closing it releases the file for the reload below.
            xmlDoc.Save(xtw)
            xtw.Close()

            ' The reload reads the file in the startup folder rather than filePath, so the grid
            ' shows the new row only when both name the same file.
            refreshDataGrid()

        Catch exc As XmlException
            MessageBox.Show("Error " + exc.Message)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reads the reagent file into a nine-column DataTable whose four date columns are typed
    ''' DateTime. The columns are created only when the file exists, so a missing file yields a
    ''' table with no columns and no rows, which searchDataFromFile checks for. Any exception while
    ''' reading is shown in a message box, and the rows added so far are returned.
    ''' </summary>
    Function retrieveDataFromFile(ByVal strFilePath As String) As DataTable
        Dim dtTable As New DataTable("Reagents")
        Dim expDateColumn As DataColumn
        Dim newRow As DataRow

        Dim xtr As XmlTextReader
        Dim fsReadXml As System.IO.FileStream

        Dim rgNew As Reagent
        Try
            If System.IO.File.Exists(strFilePath) Then
                fsReadXml = New System.IO.FileStream(strFilePath, System.IO.FileMode.Open)
                xtr = New XmlTextReader(fsReadXml)
                xtr.XmlResolver = Nothing
                ' One Reagent instance is reused for every record, so a field missing from a
                ' record keeps the previous record's value; each row copies the values, so rows
                ' already added are unaffected.
                rgNew = New Reagent

                dtTable.Columns.Add("Reagent")
                dtTable.Columns.Add("Lot Number")
                dtTable.Columns.Add("Number of Vial")
                dtTable.Columns.Add("Validation Method")
                dtTable.Columns.Add("Other")
                dtTable.Columns.Add("Expiration Date")
                expDateColumn = dtTable.Columns.Item("Expiration Date")
                ' DateTime columns let the grid sort, and the filter in searchDataFromFile
                ' compare, these values as dates rather than text.
                expDateColumn.DataType = Type.GetType("System.DateTime")
                dtTable.Columns.Add("Validation Date")
                dtTable.Columns("Validation Date").DataType = Type.GetType("System.DateTime")
                dtTable.Columns.Add("Received Date")
                dtTable.Columns("Received Date").DataType = Type.GetType("System.DateTime")
                dtTable.Columns.Add("Date Opened")
                dtTable.Columns("Date Opened").DataType = Type.GetType("System.DateTime")
                'Read the XML from the file
                While xtr.Read()
                    ' MoveToContent skips the declaration, comments and whitespace, so the checks
                    ' below see an element or an end tag.
                    xtr.MoveToContent()
                    ' At the root start tag the reader steps onward, and again past a directly
                    ' following Reagent start tag, so the first record's Name element is handled
                    ' in this same pass.
                    If (xtr.NodeType = XmlNodeType.Element And xtr.Name = "ReagentList") Then
                        xtr.Read()
                        If (xtr.NodeType = XmlNodeType.Element And xtr.Name = "Reagent") Then
                            xtr.Read()
                        End If
                    End If
                    ' The ReagentList and Reagent cases are reached on end tags and on start tags
                    ' the block above did not pass. Each advances one extra node, and the next
                    ' MoveToContent skips any whitespace this lands on.
                    Select Case xtr.Name
                        Case "Name"
                            If xtr.HasAttributes Then
                                ' MoveToNextAttribute moves to the element's first attribute,
                                ' which addRow writes as Value; the loop's next Read moves on from
                                ' the attribute to the following node.
                                xtr.MoveToNextAttribute()
                                rgNew.Name = xtr.Value
                            End If
                        Case "LotNumber"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                rgNew.LotNumber = xtr.Value
                            End If
                        Case "NumberOfVials"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                ' Val takes the leading number of the text and gives 0 when there
                                ' is none, so "12 box" becomes 12 and "box" becomes 0; a bad count
                                ' does not stop the load.
                                rgNew.NumberOfVials = CInt(Val(xtr.Value))
                            End If
                        Case "ValidationMethod"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                rgNew.ValidationMethod = xtr.Value
                            End If
                        Case "Other"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                rgNew.Other = xtr.Value
                            End If
                        Case "ExpirationDate"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                ' CDbl throws on text that is not a number, such as a formatted
                                ' date, which ends the load at this record. As an example, 2.5
                                ' gives noon two days after the OLE Automation base date.
                                rgNew.ExpirationDate = Date.FromOADate(CDbl(xtr.Value))
                            End If
                        Case "ValidationDate"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                rgNew.ValidationDate = Date.FromOADate(CDbl(xtr.Value))
                            End If
                        Case "ReceivedDate"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                rgNew.ReceivedDate = Date.FromOADate(CDbl(xtr.Value))
                            End If
                        Case "DateOpened"
                            If xtr.HasAttributes Then
                                xtr.MoveToNextAttribute()
                                rgNew.DateOpened = Date.FromOADate(CDbl(xtr.Value))
                                ' A row is added only here, so a record without a DateOpened Value
                                ' attribute produces no row, and its values can carry into the
                                ' next record.
                                newRow = dtTable.NewRow()
                                newRow(0) = rgNew.Name
                                newRow(1) = rgNew.LotNumber
                                newRow(2) = rgNew.NumberOfVials
                                newRow(3) = rgNew.ValidationMethod
                                newRow(4) = rgNew.Other
                                newRow(5) = rgNew.ExpirationDate
                                newRow(6) = rgNew.ValidationDate
                                newRow(7) = rgNew.ReceivedDate
                                newRow(8) = rgNew.DateOpened
                                dtTable.Rows.Add(newRow)
                            End If
                        Case "ReagentList"
                            xtr.Read()
                        Case "Reagent"
                            xtr.Read()
                    End Select
                End While
            End If

        Catch exc As Exception
            ' The message shows the full exception text, and the table keeps the rows added before
            ' the failure.
            MessageBox.Show(exc.ToString())
        Finally
            ' Closing releases the file, after a read error too, so addRow and deleteRecordFile can
            ' write to it afterwards.
            If fsReadXml IsNot Nothing Then
                fsReadXml.Close()
                xtr.Close()
            End If
        End Try

        Return dtTable
    End Function

    ''' <summary>
    ''' Loads the whole file, then returns a copy of the rows that match every criterion set on
    ''' reagentToSearch. An empty string, a vial count of -1, or a date range with either bound left
    ''' at the default Date (whose ToOADate is 0) sets no condition for that field. Conditions are
    ''' joined with and. When none are set, the filter is empty and every row is returned.
    ''' </summary>
    Function searchDataFromFile(ByVal strFilePath As String, ByVal reagentToSearch As Reagent) As DataTable
        Dim dtReagentTable As DataTable
        dtReagentTable = retrieveDataFromFile(strFilePath)
        ' A missing file gives a table with no columns, and so no rows to search.
        If dtReagentTable.Columns.Count = 0 Then
            Return dtReagentTable
        End If

        ' Renaming removes the spaces, so the names can appear unbracketed in the filter below;
        ' the new names apply only to this loaded copy.
        dtReagentTable.Columns(0).ColumnName = "Name"
        dtReagentTable.Columns(1).ColumnName = "LotNumber"
        dtReagentTable.Columns(2).ColumnName = "NumberofVial"
        dtReagentTable.Columns(3).ColumnName = "ValidationMethod"
        dtReagentTable.Columns(4).ColumnName = "Other"
        dtReagentTable.Columns(5).ColumnName = "ExpirationDate"
        dtReagentTable.Columns(6).ColumnName = "ValidationDate"
        dtReagentTable.Columns(7).ColumnName = "ReceivedDate"
        dtReagentTable.Columns(8).ColumnName = "DateOpened"

        Dim dtResults As DataTable
        Dim sbWhereClause As New System.Text.StringBuilder
        ' Records whether a condition has been written yet, and so whether the next condition
        ' needs a leading and.
        Dim blnReagentCriteria As Boolean = False

        'add name to the clause
        If reagentToSearch.Name <> "" Then
            ' Doubling single quotes keeps the value inside the quoted literal, so a'b becomes
            ' 'a''b'; the condition matches the whole value, not part of it.
            sbWhereClause.Append("Name = '" + Replace(reagentToSearch.Name, "'", "''") + "'")
            'Set the flag to true
            blnReagentCriteria = True
        End If

        'add lot Number to the clause
        If reagentToSearch.LotNumber <> "" Then
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and LotNumber = '" + Replace(reagentToSearch.LotNumber, "'", "''") + "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("LotNumber = '" + Replace(reagentToSearch.LotNumber, "'", "''") + "'")
                blnReagentCriteria = True
            End If
        End If

        'add number of vials to the clause
        If reagentToSearch.NumberOfVials <> -1 Then
            If blnReagentCriteria = True Then
                ' The vial column was added without a type and holds text, so the count is
                ' compared as a quoted string; for example, 3 matches a stored "3".
                sbWhereClause.Append(" and NumberofVial = '" & reagentToSearch.NumberOfVials & "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("NumberofVial = '" & reagentToSearch.NumberOfVials & "'")
                blnReagentCriteria = True
            End If
        End If
        'add validation method to the clause
        If reagentToSearch.ValidationMethod <> "" Then
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and ValidationMethod = '" + Replace(reagentToSearch.ValidationMethod, "'", "''") + "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("ValidationMethod = '" + Replace(reagentToSearch.ValidationMethod, "'", "''") + "'")
                blnReagentCriteria = True
            End If
        End If
        'add other  to the clause
        If reagentToSearch.Other <> "" Then
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and Other = '" + Replace(reagentToSearch.Other, "'", "''") + "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("Other = '" + Replace(reagentToSearch.Other, "'", "''") + "'")
                blnReagentCriteria = True
            End If
        End If

        'add expiration date to the clause
        If reagentToSearch.ExpirationDate.ToOADate <> 0 And reagentToSearch.ExpirationDate2.ToOADate <> 0 Then
            ' Both bounds are inclusive, and the dates are inserted as text in the current
            ' culture's default date format.
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and ExpirationDate >= '" & reagentToSearch.ExpirationDate & "' And ExpirationDate <= '" & reagentToSearch.ExpirationDate2 & "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("ExpirationDate >= '" & reagentToSearch.ExpirationDate & "' And ExpirationDate <= '" & reagentToSearch.ExpirationDate2 & "'")
                blnReagentCriteria = True
            End If
        End If

        'add validation date to the clause
        If reagentToSearch.ValidationDate.ToOADate <> 0 And reagentToSearch.ValidationDate2.ToOADate <> 0 Then
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and ValidationDate >= '" & reagentToSearch.ValidationDate & "' And ValidationDate <= '" & reagentToSearch.ValidationDate2 & "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("ValidationDate >= '" & reagentToSearch.ValidationDate & "' And ValidationDate <= '" & reagentToSearch.ValidationDate2 & "'")
                blnReagentCriteria = True
            End If
        End If

        'add received date to the clause
        If reagentToSearch.ReceivedDate.ToOADate <> 0 And reagentToSearch.ReceivedDate2.ToOADate <> 0 Then
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and ReceivedDate >= '" & reagentToSearch.ReceivedDate & "' And ReceivedDate <= '" & reagentToSearch.ReceivedDate2 & "'")
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("ReceivedDate >= '" & reagentToSearch.ReceivedDate & "' And ReceivedDate <= '" & reagentToSearch.ReceivedDate2 & "'")
                blnReagentCriteria = True
            End If
        End If

        'add date opened to the clause
        If reagentToSearch.DateOpened.ToOADate <> 0 And reagentToSearch.DateOpened2.ToOADate <> 0 Then
            If blnReagentCriteria = True Then
                'if any pre existing conditions add the 'AND' clause
                sbWhereClause.Append(" and DateOpened >= '" & reagentToSearch.DateOpened & "' And DateOpened <= '" & reagentToSearch.DateOpened2 & "'")
                ' Only the DateOpened criterion shows the built filter text in a message box
                ' before the search runs.
                MessageBox.Show(sbWhereClause.ToString)
                blnReagentCriteria = True
            Else
                sbWhereClause.Append("DateOpened >= '" & reagentToSearch.DateOpened & "' And DateOpened <= '" & reagentToSearch.DateOpened2 & "'")
                MessageBox.Show(sbWhereClause.ToString)
                blnReagentCriteria = True
            End If
        End If
        ' Clone copies only the schema, so dtResults starts empty and receives the matching rows.
        dtResults = dtReagentTable.Clone
        ' Select with an empty string returns all rows; an exception from a filter the expression
        ' parser cannot read is not caught here.
        Dim rows() As DataRow = dtReagentTable.Select(sbWhereClause.ToString)
        'Test if the rows exist
        For Each dr As DataRow In rows
            If dr IsNot Nothing Then
                dtResults.ImportRow(dr)
                ' Logs the column names, not the row's values, once for each imported row.
                Console.WriteLine(dtResults.Columns(0).ToString + " " + dtResults.Columns(1).ToString + " " + dtResults.Columns(2).ToString + " " + dtResults.Columns(3).ToString + " " + dtResults.Columns(4).ToString + " " + dtResults.Columns(5).ToString + " " + dtResults.Columns(6).ToString + " " + dtResults.Columns(7).ToString + " " + dtResults.Columns(8).ToString)
            End If
        Next
        Return dtResults
    End Function


    ''' <summary>
    ''' Removes the first Reagent, in document order, whose Name Value equals reagentToDelete.Name
    ''' exactly; the other fields are ignored, so records that share a name lose only the earliest
    ''' one per call. When nothing matches, the file is not rewritten. The grid is not refreshed
    ''' here, and any error, including a missing file, is shown in a message box.
    ''' </summary>
    Sub deleteRecordFile(ByVal reagentToDelete As Reagent, ByVal fileToAccess As String)

        Dim xmlDoc As New Xml.XmlDocument

        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(fileToAccess)
            Dim delNode As Xml.XmlNode = Nothing
            For Each nameNode As Xml.XmlNode In xmlDoc.SelectNodes("//Reagent/Name")
                If nameNode.Attributes("Value") IsNot Nothing AndAlso nameNode.Attributes("Value").Value = reagentToDelete.Name Then
                    delNode = nameNode
                    Exit For
                End If
            Next
            If Not delNode Is Nothing Then
                ' The navigator sits on the Name element's parent Reagent, so DeleteSelf removes
                ' the whole record with all its fields.
                Dim nav As Xml.XPath.XPathNavigator = delNode.ParentNode.CreateNavigator
                nav.DeleteSelf()
                xmlDoc.Save(fileToAccess)
            End If
        Catch ne As System.IO.IOException
            MessageBox.Show(ne.Message)
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the table from the file in the startup folder, binds it to the viewer's grid and
    ''' sorts the grid ascending by the first column, the reagent name. frmViewReagent1 must already
    ''' be assigned, which Main does before showing the viewer.
    ''' </summary>
    Sub refreshDataGrid()
        frmViewReagent1.dtReagentListTable = retrieveDataFromFile(Application.StartupPath + "\ReagentList.xml")
        frmViewReagent1.dgViewReagent.DataSource = frmViewReagent1.dtReagentListTable
        frmViewReagent1.dgViewReagent.Sort(frmViewReagent1.dgViewReagent.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub
End Module
