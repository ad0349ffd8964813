<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DecimalsUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SaveSettings = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Decimals"
        '
        'DecimalsUpDown
        '
        Me.DecimalsUpDown.Location = New System.Drawing.Point(80, 18)
        Me.DecimalsUpDown.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DecimalsUpDown.Name = "DecimalsUpDown"
        Me.DecimalsUpDown.Size = New System.Drawing.Size(50, 20)
        '
        'SaveSettings
        '
        Me.SaveSettings.Location = New System.Drawing.Point(12, 50)
        Me.SaveSettings.Name = "SaveSettings"
        Me.SaveSettings.Size = New System.Drawing.Size(118, 25)
        Me.SaveSettings.Text = "Save Settings"
        '
        'Form3
        '
        Me.ClientSize = New System.Drawing.Size(200, 90)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DecimalsUpDown)
        Me.Controls.Add(Me.SaveSettings)
        Me.Name = "Form3"
        Me.Text = "Configuration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DecimalsUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SaveSettings As System.Windows.Forms.Button
End Class
