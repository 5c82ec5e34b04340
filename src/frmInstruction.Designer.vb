<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstruction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInstruction))
        Me.HeadingLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.GamePathLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.DetailsLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'HeadingLabel
        '
        Me.HeadingLabel.AutoSize = True
        Me.HeadingLabel.Location = New System.Drawing.Point(26, 38)
        Me.HeadingLabel.Name = "Label1"
        Me.HeadingLabel.Size = New System.Drawing.Size(309, 13)
        Me.HeadingLabel.TabIndex = 0
        Me.HeadingLabel.Text = "Game Mod Path Detected as Below. [Please Check Twice]"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Location = New System.Drawing.Point(26, 86)
        Me.SubtitleLabel.Name = "Label2"
        Me.SubtitleLabel.Size = New System.Drawing.Size(136, 13)
        Me.SubtitleLabel.TabIndex = 1
        Me.SubtitleLabel.Text = "Game Mod Path Detected: "
        '
        'GamePathLabel
        '
        Me.GamePathLabel.AutoSize = True
        Me.GamePathLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GamePathLabel.ForeColor = System.Drawing.Color.Red
        Me.GamePathLabel.Location = New System.Drawing.Point(90, 127)
        Me.GamePathLabel.Name = "Label3"
        Me.GamePathLabel.Size = New System.Drawing.Size(77, 24)
        Me.GamePathLabel.TabIndex = 2
        Me.GamePathLabel.Text = "Label3"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(371, 248)
        Me.CloseButton.Name = "Button1"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "Understand"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'DetailsLabel
        '
        Me.DetailsLabel.AutoSize = True
        Me.DetailsLabel.Location = New System.Drawing.Point(26, 173)
        Me.DetailsLabel.Name = "Label4"
        Me.DetailsLabel.Size = New System.Drawing.Size(399, 52)
        Me.DetailsLabel.TabIndex = 4
        Me.DetailsLabel.Text = resources.GetString("Label4.Text")
        '
        'frmInstruction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 283)
        Me.ControlBox = False
        Me.Controls.Add(Me.DetailsLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GamePathLabel)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.HeadingLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmInstruction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instruction"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeadingLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents GamePathLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents DetailsLabel As System.Windows.Forms.Label
End Class
