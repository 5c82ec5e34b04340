''' <summary>
''' Dialog that shows frmMain's game path when it loads and closes when its button is clicked.
''' </summary>
Public Class frmInstruction

    Private Sub frmInstruction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GamePathLabel.Text = frmMain.GamePath
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
