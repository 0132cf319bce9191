''' <summary>
''' Main shows the splash dialog, then the reagent viewer dialog, both modal, so the program runs
''' until the viewer closes; module fields share the data file path and form instances.
''' </summary>
Module modAppVariables
    Public strFilePath As String = Application.StartupPath + "\ReagentList.xml"
    Public splashShown As Boolean = False
    Public frmSlash1 As frmSlash
    Public frmViewReagent1 As frmViewReagent
    Public frmSearch1 As frmSearch
    Public frmAdd1 As frmAdd
    Public frmProgramInfo1 As frmProgramInfo
    <STAThread()> _
    Sub Main()
        frmSlash1 = New frmSlash
        frmSlash1.ShowDialog()
        frmViewReagent1 = New frmViewReagent
        frmViewReagent1.ShowDialog()

    End Sub
End Module
