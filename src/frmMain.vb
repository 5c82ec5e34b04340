Public Class frmMain

    Public GamePath As String

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The folder the tools run in; frmInstruction shows it for the user to check.
        GamePath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\bbm_mods"
        frmInstruction.ShowDialog()
    End Sub

    Private Sub TestingButton_Click(sender As System.Object, e As System.EventArgs) Handles TestingButton.Click
        frmTesting.Show()
    End Sub
End Class
