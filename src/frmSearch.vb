''' <summary>
''' Reagent search form: it checks the criteria typed into the entry boxes, copies them into a
''' Reagent object and binds what modData.searchDataFromFile returns to the results grid. On a
''' search click, btnSearch_Click clears old error marks and checks the vial count. It then runs
''' validateDateTextboxes on all eight From/To date groups and asks nullTextboxes whether everything
''' is blank, and searches only when no error was flagged and at least one box holds text. The other
''' handlers open or focus sibling forms through shared references such as frmViewReagent1 and
''' frmAdd1, and closing this form resets frmSearch1 so a later open builds a fresh instance.
''' </summary>
Public Class frmSearch

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click


        ' The grid is emptied before any checks, so results from an earlier search never stay on
        ' screen after a failed validation or a search that throws.
        dgSearchResults.DataSource = Nothing

        Dim reag As Reagent
        Dim errorFound As Boolean = False

        Dim dateExpire As Date
        Dim dateExpire2 As Date
        Dim validateDate As Date
        Dim validateDate2 As Date
        Dim dateOpen As Date
        Dim dateOpen2 As Date
        Dim dateRec As Date
        Dim dateRec2 As Date

        ' Error icons from the previous click are removed first, so only problems in the current
        ' input are marked.
        ErrorProvider1.Clear()

        reag = New Reagent


        'Check for numeric content
        If txtNumberofVials.Text.Length > 0 And Not IsNumeric(txtNumberofVials.Text) Then
            ' A blank vial box is allowed and means no vial criterion; only non-numeric text such
            ' as "3x" is flagged.
            ErrorProvider1.SetError(txtNumberofVials, "A numeric value must be entered")
            errorFound = True
        End If


        'This group of code performs validation for the textboxes for the dates. 
        'If the textboxes are empty, exit out of script, but if one textbox is filled 
        'out with data but the rest are not, throw an error.

        Dim verifyExpireDateFilled As Boolean = validateDateTextboxes(txtMonthExp, txtDayExp, txtYearExp)
        ' All eight groups are checked into separate variables before they are combined, so every
        ' bad date part gets its own error icon in one click rather than stopping at the first.
        Dim verifyExpireDateFilled1 As Boolean = validateDateTextboxes(txtMonthExp1, txtDayExp1, txtYearExp1)
        Dim verifyValidateDateFilled As Boolean = validateDateTextboxes(txtMonthVal, txtDayVal, txtYearVal)
        Dim verifyValidateDateFilled1 As Boolean = validateDateTextboxes(txtMonthVal1, txtDayVal1, txtYearVal1)
        Dim verifyReceivedDateFilled As Boolean = validateDateTextboxes(txtMonthRec, txtDayRec, txtYearRec)
        Dim verifyReceivedDateFilled1 As Boolean = validateDateTextboxes(txtMonthRec1, txtDayRec1, txtYearRec1)
        Dim verifyOpenedDateFilled As Boolean = validateDateTextboxes(txtMonthOpen, txtDayOpen, txtYearOpen)
        Dim verifyOpenedDateFilled1 As Boolean = validateDateTextboxes(txtMonthOpen1, txtDayOpen1, txtYearOpen1)

        'If one of the date group textboxes aren't valid, this statement will ensure that it returns it as true so 
        'unusual data does not skip past error checking

        If Not errorFound And Not verifyExpireDateFilled And Not verifyExpireDateFilled1 _
            And Not verifyValidateDateFilled And Not verifyValidateDateFilled1 _
            And Not verifyReceivedDateFilled And Not verifyReceivedDateFilled1 _
            And Not verifyOpenedDateFilled And Not verifyOpenedDateFilled1 Then
            errorFound = False
        Else
            ' Reached when the vial check failed or any date group reported an error;
            ' validateDateTextboxes returns True on error, not on filled.
            errorFound = True
        End If

        'If a user leaves all of the fields blank and hits the search button, this statement will skip the search
        Dim testNullValue = nullTextboxes()

        ' The search runs only when nothing was flagged and nullTextboxes found at least one
        ' non-empty box; otherwise the grid stays empty and the click does nothing further.
        If errorFound.Equals(False) And testNullValue = False Then


            Try
                Dim searchCriteria As New System.Text.StringBuilder

                If txtReagent.Text <> "" Then

                    ' Name and lot number are trimmed, but the validation method and other text
                    ' below are stored exactly as typed.
                    reag.Name = txtReagent.Text.Trim
                    searchCriteria.Append("ReagentList/Reagent/Name[@Value='" & reag.Name & "']")

                Else
                    reag.Name = Nothing
                End If

                If txtLotNumber.Text <> "" Then

                    reag.LotNumber = txtLotNumber.Text.Trim
                    searchCriteria.Append("ReagentList/Reagent/LotNumber[@Value='" & reag.LotNumber & "']")

                Else
                    reag.LotNumber = Nothing
                End If

                If txtNumberofVials.Text <> "" And IsNumeric(txtNumberofVials.Text) Then

                    ' Val then CInt rounds to even, so "3.6" becomes 4 and "2.5" becomes 2; an
                    ' empty or non-numeric box sets -1 instead.
                    reag.NumberOfVials = CInt(Val(txtNumberofVials.Text))
                    searchCriteria.Append("ReagentList/Reagent/NumberOfVials[@Value='" & reag.NumberOfVials & "']")

                Else
                    ' Every property of reag is assigned on each path, either from input or to
                    ' Nothing or -1, so the object handed to the search never keeps a stale value.
                    reag.NumberOfVials = -1
                End If

                'These strings accept the validation method and comment

                If txtValidationMethod.Text <> "" Then

                    reag.ValidationMethod = txtValidationMethod.Text
                    searchCriteria.Append("ReagentList/Reagent/ValidationMethod[@Value='" & reag.ValidationMethod & "']")

                Else
                    reag.ValidationMethod = Nothing
                End If

                If txtOther.Text <> "" Then

                    reag.Other = txtOther.Text
                    searchCriteria.Append("ReagentList/Reagent/Other[@Value='" & reag.Other & "']")

                Else
                    reag.Other = Nothing
                End If


                'This section focuses on evaluating the date textboxes in the main form and inserting its value into the object.
                Dim dateCheckTextboxes = ((txtMonthExp.Text <> "") And (txtDayExp.Text <> "") And (txtYearExp.Text <> ""))
                ' Year first, so IsDate reads the parts in this order whatever the culture's day and month order.
                Dim dateCheck = txtYearExp.Text & "-" & txtMonthExp.Text & "-" & txtDayExp.Text

                ' A range criterion is set only when both the From and To dates are complete and
                ' real calendar dates. For example, month 2, day 31, year 2020 passes the 1 to 31
                ' range check but fails IsDate, so both expiration properties become Nothing.
                If dateCheckTextboxes And IsDate(dateCheck) Then

                    Dim dateCheckTextboxes1 = ((txtMonthExp1.Text <> "") And (txtDayExp1.Text <> "") And (txtYearExp1.Text <> ""))
                    Dim dateCheck1 As String = txtYearExp1.Text & "-" & txtMonthExp1.Text & "-" & txtDayExp1.Text

                    If dateCheckTextboxes1 And IsDate(dateCheck1) Then

                        ' The string parts convert implicitly to Integer; the IsDate checks above
                        ' keep this constructor from receiving an impossible day such as 30
                        ' February.
                        dateExpire = New Date(txtYearExp.Text, txtMonthExp.Text, txtDayExp.Text)
                        reag.ExpirationDate = dateExpire
                        dateExpire2 = New Date(txtYearExp1.Text, txtMonthExp1.Text, txtDayExp1.Text)
                        reag.ExpirationDate2 = dateExpire2

                        ' Dates are written as OLE Automation doubles so the From/To bounds
                        ' compare as numbers; the From date is not required to be earlier than the
                        ' To date.
                        searchCriteria.Append("ReagentList/Reagent/ExpirationDate[@Value>='" & reag.ExpirationDate.ToOADate & "' and @Value<='" & dateExpire2.ToOADate & "']")

                    Else

                        ' Assigning Nothing to a Date gives its default value (midnight, 1 January
                        ' of year 1), not a null.
                        reag.ExpirationDate = Nothing
                        reag.ExpirationDate2 = Nothing
                    End If


                Else
                    reag.ExpirationDate = Nothing
                    reag.ExpirationDate2 = Nothing

                End If


                ' In Visual Basic an empty string equals Nothing in a comparison, so these tests
                ' behave the same as the <> "" tests used for the expiration group.
                Dim dateCheckTextboxesVal As Boolean = ((txtMonthVal.Text <> Nothing) And (txtDayVal.Text <> Nothing) And (txtYearVal.Text <> Nothing))
                Dim dateCheckVal As String = txtYearVal.Text & "-" & txtMonthVal.Text & "-" & txtDayVal.Text

                Dim dateCheck1Val As String
                If dateCheckTextboxesVal And IsDate(dateCheckVal) Then

                    Dim dateCheckTextboxes1Val As Boolean = ((txtMonthVal1.Text <> Nothing) And (txtDayVal1.Text <> Nothing) And (txtYearVal1.Text <> Nothing))
                    dateCheck1Val = txtYearVal1.Text & "-" & txtMonthVal1.Text & "-" & txtDayVal1.Text

                    If dateCheckTextboxes1Val And IsDate(dateCheck1Val) Then

                        ' The From date is built from its year, month and day parts, like the To date.
                        validateDate = New Date(txtYearVal.Text, txtMonthVal.Text, txtDayVal.Text)
                        reag.ValidationDate = validateDate
                        validateDate2 = New Date(txtYearVal1.Text, txtMonthVal1.Text, txtDayVal1.Text)
                        reag.ValidationDate2 = validateDate2

                        searchCriteria.Append("ReagentList/Reagent/ValidationDate[@Value>='" & reag.ValidationDate.ToOADate & "' and @Value<='" & validateDate2.ToOADate & "']")

                    Else

                        ' A valid From date with an incomplete or invalid To date drops the whole
                        ' validation-date criterion, not just the To half.
                        reag.ValidationDate = Nothing
                        reag.ValidationDate2 = Nothing
                    End If


                Else
                    reag.ValidationDate = Nothing
                    reag.ValidationDate2 = Nothing
                End If


                Dim dateCheckTextboxesRec As Boolean = ((txtMonthRec.Text <> Nothing) And (txtDayRec.Text <> Nothing) And (txtYearRec.Text <> Nothing))
                Dim dateCheckRec As String = txtYearRec.Text & "-" & txtMonthRec.Text & "-" & txtDayRec.Text


                If dateCheckTextboxesRec And IsDate(dateCheckRec) Then

                    Dim dateCheckTextboxes1Rec As Boolean = ((txtMonthRec1.Text <> Nothing) And (txtDayRec1.Text <> Nothing) And (txtYearRec1.Text <> Nothing))
                    Dim dateCheck1Rec As String = txtYearRec1.Text & "-" & txtMonthRec1.Text & "-" & txtDayRec1.Text

                    If dateCheckTextboxes1Rec And IsDate(dateCheck1Rec) Then

                        dateRec = New Date(txtYearRec.Text, txtMonthRec.Text, txtDayRec.Text)
                        reag.ReceivedDate = dateRec
                        dateRec2 = New Date(txtYearRec1.Text, txtMonthRec1.Text, txtDayRec1.Text)
                        reag.ReceivedDate2 = dateRec2

                        ' Same From/To pairing as the expiration and validation groups, applied to
                        ' the received dates.
                        searchCriteria.Append("ReagentList/Reagent/ReceivedDate[@Value>='" & reag.ReceivedDate.ToOADate & "' and @Value<='" & dateRec2.ToOADate & "']")

                    Else

                        reag.ReceivedDate = Nothing
                        reag.ReceivedDate2 = Nothing
                    End If


                Else
                    reag.ReceivedDate = Nothing
                    reag.ReceivedDate2 = Nothing
                End If

                'Open

                Dim dateCheckTextboxesOpen As Boolean = ((txtMonthOpen.Text <> Nothing) And (txtDayOpen.Text <> Nothing) And (txtYearOpen.Text <> Nothing))
                Dim dateCheckOpen As String = txtYearOpen.Text & "-" & txtMonthOpen.Text & "-" & txtDayOpen.Text


                If dateCheckTextboxesOpen And IsDate(dateCheckOpen) Then

                    Dim dateCheckTextboxes1Open As Boolean = ((txtMonthOpen1.Text <> Nothing) And (txtDayOpen1.Text <> Nothing) And (txtYearOpen1.Text <> Nothing))
                    Dim dateCheck1Open As String = txtYearOpen1.Text & "-" & txtMonthOpen1.Text & "-" & txtDayOpen1.Text

                    If dateCheckTextboxes1Open And IsDate(dateCheck1Open) Then

                        dateOpen = New Date(txtYearOpen.Text, txtMonthOpen.Text, txtDayOpen.Text)
                        reag.DateOpened = dateOpen
                        dateOpen2 = New Date(txtYearOpen1.Text, txtMonthOpen1.Text, txtDayOpen1.Text)
                        reag.DateOpened2 = dateOpen2

                        ' The opened-date range follows the same pattern; both DateOpened
                        ' properties are set together or cleared together.
                        searchCriteria.Append("ReagentList/Reagent/DateOpened[@Value>='" & reag.DateOpened.ToOADate & "' and @Value<='" & dateOpen2.ToOADate & "']")

                    Else

                        reag.DateOpened = Nothing
                        reag.DateOpened2 = Nothing
                    End If


                Else
                    reag.DateOpened = Nothing
                    reag.DateOpened2 = Nothing
                End If

                'The reagent object will call this function and has its data checked against the data within the
                'XML file. Positive matches are stored in a dataset that is called and displayed by this return.

                dgSearchResults.DataSource = modData.searchDataFromFile(modAppVariables.strFilePath, reag)

            Catch ex As Exception
                ' Any exception from parsing, building dates or reading the file ends the search
                ' with the full exception text in a message box, and the grid stays empty.
                MessageBox.Show(ex.ToString)

            End Try

        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close raises FormClosing, which clears the shared frmSearch1 reference.
        Me.Close()
    End Sub

    Private Sub frmSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releasing the shared reference lets the menu code elsewhere create a new search form
        ' instead of trying to reuse a closed one.
        frmSearch1 = Nothing
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing the list asks the same exit question as its own Exit Program.
        frmViewReagent1.Close()
    End Sub

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtReagent.Focus()
    End Sub

    Private Sub ReagentListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReagentListToolStripMenuItem.Click
        ' An existing list form is brought forward rather than opening a second copy; a new one is
        ' shown modelessly so both forms stay usable.
        If frmViewReagent1 Is Nothing = False Then
            frmViewReagent1.BringToFront()
        Else
            frmViewReagent1 = New frmViewReagent
            frmViewReagent1.Show()
        End If
    End Sub

    Private Sub AddReagentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddReagentToolStripMenuItem.Click
        If frmAdd1 Is Nothing = False Then
            frmAdd1.BringToFront()
        Else
            frmAdd1 = New frmAdd
            ' ShowDialog makes the add form modal, so this search form is blocked until it closes.
            frmAdd1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when it flags an error, False when the group is valid or entirely blank. Three
    ''' cases are handled: all three parts filled (range-check each), all blank (no criterion), or
    ''' partly filled (every part is checked and blanks are flagged). For example, day "", month
    ''' "5", year "2020" takes the partial branch, marks the day box and returns True.
    ''' </summary>
    Public Function validateDateTextboxes(ByRef monthTextbox As TextBox, ByRef dayTextbox As TextBox, ByRef yearTextbox As TextBox) As Boolean

        Dim errorFound As Boolean = False

        'If the date part textboxes are filled then proceed to validate each part
        If dayTextbox.Text.Length > 0 And monthTextbox.Text.Length > 0 And yearTextbox.Text.Length > 0 Then


            'Check to see if this date textbox contains data and is in a range
            If Val(dayTextbox.Text) < 1 Or Val(dayTextbox.Text) > 31 Or Not IsNumeric(dayTextbox.Text) Then
                ' Val reads leading digits only, so "12x" yields 12 and passes the range test; the
                ' IsNumeric test is what catches it.
                ErrorProvider1.SetError(dayTextbox, "Enter a value between 1 and 31")
                errorFound = True
            End If
            If Val(monthTextbox.Text) < 1 Or Val(monthTextbox.Text) > 12 Or Not IsNumeric(monthTextbox.Text) Then
                ErrorProvider1.SetError(monthTextbox, "Enter a value between 1 and 12")
                errorFound = True
            End If
            If Val(yearTextbox.Text) < 1950 Or Val(yearTextbox.Text) > 2099 Or Not IsNumeric(yearTextbox.Text) Then
                ' The year range is 1950 to 2099, so "20" or "1949" is flagged even though IsDate
                ' would accept them.
                ErrorProvider1.SetError(yearTextbox, "Enter a value between 1950 and 2099")
                errorFound = True
            End If

            'If the date part textboxes are all empty then ignore
        ElseIf dayTextbox.Text.Length = 0 And monthTextbox.Text.Length = 0 And yearTextbox.Text.Length = 0 Then
            ' A wholly empty group is not an error; the caller treats it as no date criterion.
            errorFound = False
        Else


            'Check to see if this date textbox contains data and is in a range
            If Val(dayTextbox.Text) < 1 Or Val(dayTextbox.Text) > 31 Or Not IsNumeric(dayTextbox.Text) Or dayTextbox.Text.Length = 0 Then
                ' In the partial branch an empty part also fails, because Val("") is 0, which is
                ' below 1.
                ErrorProvider1.SetError(dayTextbox, "Enter a value between 1 and 31")
                errorFound = True
            End If
            If Val(monthTextbox.Text) < 1 Or Val(monthTextbox.Text) > 12 Or Not IsNumeric(monthTextbox.Text) Or monthTextbox.Text.Length = 0 Then
                ErrorProvider1.SetError(monthTextbox, "Enter a value between 1 and 12")
                errorFound = True
            End If
            If Val(yearTextbox.Text) < 1950 Or Val(yearTextbox.Text) > 2099 Or Not IsNumeric(yearTextbox.Text) Or yearTextbox.Text.Length = 0 Then
                ErrorProvider1.SetError(yearTextbox, "Enter a value between 1950 and 2099")
                errorFound = True
            End If

        End If

        Return errorFound

    End Function

    ''' <summary>
    ''' Returns True only when every counted text box is empty, which lets the caller skip a search
    ''' with no criteria.
    ''' </summary>
    Public Function nullTextboxes() As Boolean

        Dim cnt As Control
        Dim nullCount As Integer = 0

        'Loops through all of the textboxes within the data entry groupbox and checks if its equal to "". 
        'If they are equal to "", increment the integer. If the integer is equal to 29, every textbox is empty.
        For Each cnt In Me.grpSearchReage.Controls
            ' The exact type comparison counts plain TextBox controls only, and only those placed
            ' directly in grpSearchReage; boxes nested in another container inside it are not
            ' visited.
            If cnt.GetType Is GetType(TextBox) And cnt.Text = "" Then
                nullCount += 1
            End If
        Next

        ' The test is for exactly 29, so a different number of empty direct-child text boxes in
        ' the group gives False and a search is attempted.
        If nullCount = 29 Then

            Return True

        Else
            Return False
        End If

    End Function

    Private Sub pInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pInfoToolStripMenuItem.Click
        ' Same reuse pattern as the reagent list: an open program-info form is raised, otherwise a
        ' new one is shown modelessly.
        If frmProgramInfo1 Is Nothing = False Then
            frmProgramInfo1.BringToFront()
        Else
            frmProgramInfo1 = New frmProgramInfo
            frmProgramInfo1.Show()
        End If
    End Sub
End Class
