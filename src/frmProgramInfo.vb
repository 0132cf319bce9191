Public Class frmProgramInfo

    Private Sub frmProgramInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Title, then the version and copyright the way the splash shows them.
        txtInfo.Text = My.Application.Info.Title & Environment.NewLine & Environment.NewLine & "Version " & My.Application.Info.Version.Major & " Minor " & My.Application.Info.Version.Minor & Environment.NewLine & "Copyright @2008 All rights reserved"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmProgramInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared reference lets About > Program Info open a new form.
        frmProgramInfo1 = Nothing
    End Sub

End Class
