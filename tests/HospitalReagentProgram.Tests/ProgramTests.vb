''' <summary>Start, exit, program info and the way back to the list.</summary>
Public Class ProgramTests
    Inherits LabTest

    <Fact>
    Sub StartShowsTheSplashThenTheListAndEndsWhenTheListCloses()
        Dim splash As String = Nothing
        ' Main shows the splash, then the list; closing the list raises a message box, and OK lets
        ' Main end.
        Drive(AddressOf modAppVariables.Main,
              [Step]("frmSlash", Sub(f) splash = CType(f, frmSlash).txtRights.Text),
              [Step]("frmViewReagent", Sub(f) f.Close()),
              Answer(DialogResult.OK))
        Dim version As Version = GetType(frmSlash).Assembly.GetName().Version
        Assert.EndsWith("Copyright @2008 All rights reserved  Version " & version.Major & " Minor " & version.Minor, splash)
        ' The splash is hidden but not closed once the list takes over.
        Assert.False(frmSlash1.Visible)
        Assert.Null(frmViewReagent1)
    End Sub

    <Fact>
    Sub ProgramInfoOpensOnceAndAgainAfterItCloses()
        OpenList()
        frmViewReagent1.pInfoToolStripMenuItem.PerformClick()
        Dim info As frmProgramInfo = frmProgramInfo1
        Assert.True(info.Visible)
        ' This expects the assembly version to be 1.0.
        Assert.Contains("Version 1 Minor 0", info.txtInfo.Text)
        frmViewReagent1.pInfoToolStripMenuItem.PerformClick()
        ' A second click while the form is open reuses it instead of opening another.
        Assert.Same(info, frmProgramInfo1)
        info.btnOK.PerformClick()
        ' The form's closing handler clears the shared reference, so the next click builds a new
        ' form.
        Assert.Null(frmProgramInfo1)
        frmViewReagent1.pInfoToolStripMenuItem.PerformClick()
        Assert.NotSame(info, frmProgramInfo1)
        Assert.True(frmProgramInfo1.Visible)
    End Sub

    <Fact>
    Sub SearchFormExitAsksAndOnlyOkEndsTheProgram()
        OpenList()
        Dim list As frmViewReagent = frmViewReagent1
        list.SearchReagentToolStripMenuItem.PerformClick()
        Dim caption As String = Nothing
        Drive(AddressOf frmSearch1.ExitToolStripMenuItem.PerformClick,
              [Step]("MessageBoxForm", Sub(f) caption = f.Text),
              Answer(DialogResult.Cancel))
        Assert.Equal("Exit?", caption)
        Assert.Same(list, frmViewReagent1)
        Assert.True(list.Visible)
        Drive(AddressOf frmSearch1.ExitToolStripMenuItem.PerformClick, Answer(DialogResult.OK))
        ' OK ends the program: the list is closed, disposed and its reference cleared.
        Assert.Null(frmViewReagent1)
        Assert.True(list.IsDisposed)
    End Sub

    <Fact>
    Sub SearchFormReagentListBringsTheOpenListForward()
        OpenList()
        Dim list As frmViewReagent = frmViewReagent1
        list.SearchReagentToolStripMenuItem.PerformClick()
        ' The menu item must show the list that is already open; exactly one list form may exist
        ' afterwards.
        frmSearch1.ReagentListToolStripMenuItem.PerformClick()
        Assert.Same(list, frmViewReagent1)
        Assert.Single(Application.OpenForms.OfType(Of frmViewReagent)())
    End Sub
End Class
