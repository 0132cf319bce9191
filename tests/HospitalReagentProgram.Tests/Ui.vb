''' <summary>
''' Drives the program's forms as a user would. Steps run on a WinForms timer, so they also run
''' inside the modal loops the program opens (its dialogs and message boxes).
''' </summary>
Friend Module Ui
    Private Const Patience As Integer = 20000

    Function [Step](formName As String, act As Action(Of Form)) As KeyValuePair(Of String, Action(Of Form))
        Return New KeyValuePair(Of String, Action(Of Form))(formName, act)
    End Function

    ''' <summary>Closes the next message box with the given answer.</summary>
    Function Answer(result As DialogResult) As KeyValuePair(Of String, Action(Of Form))
        Return [Step]("MessageBoxForm", Sub(f) f.DialogResult = result)
    End Function

    ''' <summary>
    ''' Runs start and, in turn, each step once a visible form of its type name is open. A dialog
    ''' still open after the patience runs out is closed and the drive fails, so no test hangs.
    ''' </summary>
    Sub Drive(start As Action, ParamArray steps() As KeyValuePair(Of String, Action(Of Form)))
        Dim done As Integer = 0
        Dim deadline As Integer = Environment.TickCount + Patience
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                If Environment.TickCount > deadline Then
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                        f.Close()
                    Next
                ElseIf done < steps.Length Then
                    Dim f As Form = OpenForm(steps(done).Key)
                    If f IsNot Nothing Then
                        done += 1
                        ' Posted rather than run here: a busy timer does not tick, so a step
                        ' that opens a modal loop would stop the steps after it.
                        f.BeginInvoke(steps(done - 1).Value, f)
                    End If
                End If
            End Sub
        timer.Start()
        Try
            start()
            While done < steps.Length AndAlso Environment.TickCount < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        Finally
            timer.Dispose()
        End Try
        Assert.True(done = steps.Length AndAlso Environment.TickCount <= deadline, "only " & done & " of " & steps.Length & " steps ran in time")
    End Sub

    Function OpenForm(typeName As String) As Form
        Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = typeName)
    End Function

    Function GridNames(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function
End Module

''' <summary>
''' Each test starts with no ReagentList.xml beside the program and no open forms, and leaves
''' none behind. Tests share the program's globals, so they never run in parallel.
''' </summary>
Public MustInherit Class LabTest
    Implements IDisposable

    Protected Sub New()
        IO.File.Delete(strFilePath)
    End Sub

    ''' <summary>Opens the reagent list as Sub Main does, without blocking the test.</summary>
    Protected Shared Sub OpenList()
        frmViewReagent1 = New frmViewReagent
        frmViewReagent1.Show()
    End Sub

    ''' <summary>Writes ReagentList.xml in the program's format, one record per name.</summary>
    Protected Shared Sub WriteList(ParamArray records() As (Name As String, Lot As String, Expires As Date))
        Dim xml As New Text.StringBuilder("<ReagentList>")
        For Each r In records
            xml.Append("<Reagent><Name Value=""" & r.Name & """ /><LotNumber Value=""" & r.Lot & """ /><NumberOfVials Value=""5"" />" &
                       "<ValidationMethod Value=""Visual"" /><Other Value=""Shelf B"" /><ExpirationDate Value=""" & r.Expires.ToOADate() & """ />" &
                       "<ValidationDate Value=""46032"" /><ReceivedDate Value=""46027"" /><DateOpened Value=""46054"" /></Reagent>")
        Next
        IO.File.WriteAllText(strFilePath, xml.Append("</ReagentList>").ToString())
    End Sub

    Protected Shared Function FileNames() As String()
        Dim doc As New Xml.XmlDocument
        doc.Load(strFilePath)
        Return doc.SelectNodes("//Reagent/Name/@Value").Cast(Of Xml.XmlNode).Select(Function(n) n.Value).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            If f Is frmViewReagent1 Then
                Drive(AddressOf f.Close, Answer(DialogResult.OK))
            Else
                f.Close()
            End If
        Next
        frmViewReagent1 = Nothing
        IO.File.Delete(strFilePath)
    End Sub
End Class
