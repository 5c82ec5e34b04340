<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TestingButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TestingButton
        '
        Me.TestingButton.Location = New System.Drawing.Point(100, 120)
        Me.TestingButton.Name = "TestingButton"
        Me.TestingButton.Size = New System.Drawing.Size(200, 23)
        Me.TestingButton.TabIndex = 0
        Me.TestingButton.Text = "Testing"
        Me.TestingButton.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 263)
        Me.Controls.Add(Me.TestingButton)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto MOD Tool"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TestingButton As System.Windows.Forms.Button
End Class
