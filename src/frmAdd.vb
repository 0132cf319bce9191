Imports System.Data.DataRow
Imports System.IO
Imports System.IO.FileStream
Imports System.Xml
Public Class frmAdd

    'This sub event is the main event for adding a reagent to the database.  It
    'takes the textbox values and converts them into the necessary variables.
    Private Sub btnAddReagent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddReagent.Click
        Dim boolError As Boolean = False
        Dim strReagent As String
        Dim intNumberofVials As Long
        Dim strValidationMethod, strOther As String
        Dim dateExpiration, dateValidation, dateReceived, dateOpened As Date
        Dim objAddReagent() As Object
        Dim strLotNumber As String
        Dim dtblReadFile As DataTable
        Dim drowReadFile As DataRow
        Dim drowColReadFile As DataRowCollection
        Dim fsStreamToFile As FileStream
        Dim swStreamToXmlformat As StreamWriter
        ' Initialize error Logic to false and clear all existing errors on the error provider for a fresh check 
        errorProvider1.Clear()
        ' Error icons stay steady instead of flashing on every click.
        errorProvider1.BlinkStyle = ErrorBlinkStyle.NeverBlink

        ' Input Data Validation Check 
        If (txtReagent.Text = "") Then
            errorProvider1.SetError(txtReagent, "Cannot leave field blank")
            boolError = True
        Else
            errorProvider1.SetError(txtReagent, "")
        End If
        If (txtLotNumber.Text = "") Then
            errorProvider1.SetError(txtLotNumber, "Cannot leave field blank")
            boolError = True
        Else
            errorProvider1.SetError(txtLotNumber, "")
        End If
        If (txtNumberofVials.Text = "" Or Not IsNumeric(txtNumberofVials.Text)) Then
            errorProvider1.SetError(txtNumberofVials, "A numeric value must be entered")
            boolError = True
        Else
            errorProvider1.SetError(txtNumberofVials, "")
        End If
        If (txtValidationMethod.Text = "") Then
            errorProvider1.SetError(txtValidationMethod, "Cannot leave field blank")
            boolError = True
        Else
            errorProvider1.SetError(txtValidationMethod, "")
        End If
        If (txtOther.Text = "") Then
            errorProvider1.SetError(txtOther, "Cannot leave field blank")
            boolError = True
        Else
            errorProvider1.SetError(txtOther, "")
        End If
        ' Val ignores trailing characters, so "3x" counts as 3 for this range check.
        If (txtMonthExp.Text = "" Or Val(txtMonthExp.Text) < 1 Or Val(txtMonthExp.Text) > 12) Then
            errorProvider1.SetError(txtMonthExp, "Enter a value between 1 and 12")
            boolError = True
        Else
            errorProvider1.SetError(txtMonthExp, "")
        End If
        If (txtDayExp.Text = "" Or Val(txtDayExp.Text) < 1 Or Val(txtDayExp.Text) > daysInMonth(txtMonthExp, txtYearExp)) Then
            errorProvider1.SetError(txtDayExp, "Enter a value between 1 and " & daysInMonth(txtMonthExp, txtYearExp))
            boolError = True
        Else
            errorProvider1.SetError(txtDayExp, "")
        End If
        If (txtYearExp.Text = "" Or Val(txtYearExp.Text) < 1950 Or Val(txtYearExp.Text) > 2099) Then
            errorProvider1.SetError(txtYearExp, "Enter a value between 1950 and 2099")
            boolError = True
        Else
            errorProvider1.SetError(txtYearExp, "")
        End If
        If (txtMonthVal.Text = "" Or Val(txtMonthVal.Text) < 1 Or Val(txtMonthVal.Text) > 12) Then
            errorProvider1.SetError(txtMonthVal, "Enter a value between 1 and 12")
            boolError = True
        Else
            errorProvider1.SetError(txtMonthVal, "")
        End If
        If (txtDayVal.Text = "" Or Val(txtDayVal.Text) < 1 Or Val(txtDayVal.Text) > daysInMonth(txtMonthVal, txtYearVal)) Then
            errorProvider1.SetError(txtDayVal, "Enter a value between 1 and " & daysInMonth(txtMonthVal, txtYearVal))
            boolError = True
        Else
            errorProvider1.SetError(txtDayVal, "")
        End If
        If (txtYearVal.Text = "" Or Val(txtYearVal.Text) < 1950 Or Val(txtYearVal.Text) > 2099) Then
            errorProvider1.SetError(txtYearVal, "Enter a value between 1950 and 2099")
            boolError = True
        Else
            errorProvider1.SetError(txtYearVal, "")
        End If
        If (txtMonthRec.Text = "" Or Val(txtMonthRec.Text) < 1 Or Val(txtMonthRec.Text) > 12) Then
            errorProvider1.SetError(txtMonthRec, "Enter a value between 1 and 12")
            boolError = True
        Else
            errorProvider1.SetError(txtMonthRec, "")
        End If
        If (txtDayRec.Text = "" Or Val(txtDayRec.Text) < 1 Or Val(txtDayRec.Text) > daysInMonth(txtMonthRec, txtYearRec)) Then
            errorProvider1.SetError(txtDayRec, "Enter a value between 1 and " & daysInMonth(txtMonthRec, txtYearRec))
            boolError = True
        Else
            errorProvider1.SetError(txtDayRec, "")
        End If
        If (txtYearRec.Text = "" Or Val(txtYearRec.Text) < 1950 Or Val(txtYearRec.Text) > 2099) Then
            errorProvider1.SetError(txtYearRec, "Enter a value between 1950 and 2099")
            boolError = True
        Else
            errorProvider1.SetError(txtYearRec, "")
        End If
        If (txtMonthOpen.Text = "" Or Val(txtMonthOpen.Text) < 1 Or Val(txtMonthOpen.Text) > 12) Then
            errorProvider1.SetError(txtMonthOpen, "Enter a value between 1 and 12")
            boolError = True
        Else
            errorProvider1.SetError(txtMonthOpen, "")
        End If
        If (txtDayOpen.Text = "" Or Val(txtDayOpen.Text) < 1 Or Val(txtDayOpen.Text) > daysInMonth(txtMonthOpen, txtYearOpen)) Then
            errorProvider1.SetError(txtDayOpen, "Enter a value between 1 and " & daysInMonth(txtMonthOpen, txtYearOpen))
            boolError = True
        Else
            errorProvider1.SetError(txtDayOpen, "")
        End If
        If (txtYearOpen.Text = "" Or Val(txtYearOpen.Text) < 1950 Or Val(txtYearOpen.Text) > 2099) Then
            errorProvider1.SetError(txtYearOpen, "Enter a value between 1950 and 2099")
            boolError = True
        Else
            errorProvider1.SetError(txtYearOpen, "")
        End If

        ' Every field is checked before exiting, so all bad fields show their errors at the same
        ' time.
        If boolError.Equals(True) Then
            ' Terminates Sub When error flag is Enabled 
            Exit Sub
        End If

        ' If input data is validated without errors , add data to the database 
        strReagent = txtReagent.Text.Trim()
        strLotNumber = txtLotNumber.Text.Trim()
        ' Val reads the leading number, and the result is rounded when it is stored in a Long. For
        ' example, "2.5" becomes 2 and "3.5" becomes 4.
        intNumberofVials = Val(txtNumberofVials.Text)
        strValidationMethod = txtValidationMethod.Text.Trim()
        strOther = txtOther.Text.Trim()
        ' The checks above bound each day to the length of its month, so New Date gets a real day.
        ' Val reads each part as the checks did, so "3x" is month 3 here too.
        dateExpiration = New Date(Val(txtYearExp.Text), Val(txtMonthExp.Text), Val(txtDayExp.Text))
        dateValidation = New Date(Val(txtYearVal.Text), Val(txtMonthVal.Text), Val(txtDayVal.Text))
        dateReceived = New Date(Val(txtYearRec.Text), Val(txtMonthRec.Text), Val(txtDayRec.Text))
        dateOpened = New Date(Val(txtYearOpen.Text), Val(txtMonthOpen.Text), Val(txtDayOpen.Text))

        ' A reagent name has to be unique. We check if it is unique or else we reject the data. We look at the data file
        ' check if the data we are going to write already exists or is same as the new one. If unique,  we write the data.
        objAddReagent = {strReagent, strLotNumber, intNumberofVials, strValidationMethod, strOther, dateExpiration.ToOADate,
                         dateValidation.ToOADate, dateReceived.ToOADate, dateOpened.ToOADate}
        ' The duplicate check reads the data file before the file-existence step below runs.
        dtblReadFile = modData.retrieveDataFromFile(strFilePath)
        drowColReadFile = dtblReadFile.Rows

        ' Check for reagent name in each row of the data file to validate that reagent name is unique 
        For Each drowReadFile In drowColReadFile
            ' The match is exact and case-sensitive, so only a return of 0 rejects the name.
            ' "Saline" and "saline" are both accepted, and the other two cases fall through to the
            ' next row.
            Select Case strReagent.CompareTo(drowReadFile.Item("Reagent"))
                Case Is = 0
                    MessageBox.Show("Reagent names must be unique, please enter a new reagent name.")
                    txtReagent.Focus()
                    Exit Sub
                Case Is < 0
                Case Is > 0
            End Select
        Next

        'Check for and create data file if it doesn't exist
        If Not (File.Exists(strFilePath)) Then
            fsStreamToFile = New FileStream(strFilePath, FileMode.Create)
            swStreamToXmlformat = New StreamWriter(fsStreamToFile)
            modData.createXmlFile(swStreamToXmlformat)
            fsStreamToFile.Close()
            fsStreamToFile.Dispose()
            swStreamToXmlformat.Close()
            swStreamToXmlformat.Dispose()
        End If


        'Write the reagent into the XML
        modData.addRow(strFilePath, objAddReagent)
        'Clear the Textboxes
        clearTextboxes()
        MessageBox.Show("Reagent added to the database", "Action", MessageBoxButtons.OK)
        ' The list is refreshed after the save so the new row appears in it.
        modData.refreshDataGrid()
    End Sub

    'Clears all the the textboxes in the form by setting the text of them to "".
    Sub clearTextboxes()
        ' Only direct children of the form are visited. GetType Is matches TextBox exactly, so
        ' subclasses of TextBox are skipped.
        For Each item As Control In Me.Controls
            If item.GetType Is GetType(TextBox) Then
                DirectCast(item, TextBox).Clear()
            End If
        Next
    End Sub

    'Returns the number of days in the month that the month and year textboxes hold, or 31 while
    'either is out of range (its own check marks it then).
    Function daysInMonth(ByVal monthTextbox As TextBox, ByVal yearTextbox As TextBox) As Integer
        If Val(monthTextbox.Text) < 1 Or Val(monthTextbox.Text) > 12 Or Val(yearTextbox.Text) < 1950 Or Val(yearTextbox.Text) > 2099 Then
            Return 31
        End If
        Return Date.DaysInMonth(Val(yearTextbox.Text), Val(monthTextbox.Text))
    End Function

    'Close the Form
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    'Clean up the error provider and set the form reference to nothing if closing event is registered
    Private Sub frmAdd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Errors are cleared on close so they do not remain on the controls.
        errorProvider1.Clear()
        frmAdd1 = Nothing
    End Sub

    'Set the FormBorderStyle when the form loads
    Private Sub frmAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This replaces the Fixed3D border set in the designer each time the form loads.
        FormBorderStyle = FormBorderStyle.FixedDialog
    End Sub
End Class
