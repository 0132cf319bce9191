Public Class frmSlash

    Private Sub frmSlash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strCopyright As String
        Dim strMajor As String
        Dim strMinor As String

        strCopyright = "Copyright @2008 All rights reserved"
        strMajor = My.Application.Info.Version.Major
        strMinor = My.Application.Info.Version.Minor
        ' Five leading newlines push the text lower in the box; version 1.2 would read "Version 1
        ' Minor 2".
        txtRights.Text = Environment.NewLine & Environment.NewLine & Environment.NewLine & Environment.NewLine & Environment.NewLine & strCopyright & "  Version " & strMajor & " Minor " & strMinor
        Timer1.Interval = 3000
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Load sets the interval to 3000, so the first tick passes this check.
        If Timer1.Interval = 3000 Then
            Me.Hide()
            Timer1.Enabled = False
            Timer1.Stop()
            Me.Close()
        End If
    End Sub

End Class
