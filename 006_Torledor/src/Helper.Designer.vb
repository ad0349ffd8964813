<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Helper
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Choose a rule, pick a subject, press the layout button, fill in the values and click Calculate."
        '
        'Helper
        '
        Me.ClientSize = New System.Drawing.Size(560, 60)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Helper"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
