<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DemoForm2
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbCosine = New System.Windows.Forms.RadioButton()
        Me.rbSine = New System.Windows.Forms.RadioButton()
        Me.rbArea = New System.Windows.Forms.RadioButton()
        Me.txtBox_X = New System.Windows.Forms.TextBox()
        Me.txtBox_Y = New System.Windows.Forms.TextBox()
        Me.txtBox_Z = New System.Windows.Forms.TextBox()
        Me.cbTriangleProperties = New System.Windows.Forms.ComboBox()
        Me.lblRule = New System.Windows.Forms.Label()
        Me.cbSinParam = New System.Windows.Forms.ComboBox()
        Me.lblUsing = New System.Windows.Forms.Label()
        Me.lbl_X = New System.Windows.Forms.Label()
        Me.lbl_Y = New System.Windows.Forms.Label()
        Me.lbl_Z = New System.Windows.Forms.Label()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.lbl_SideA = New System.Windows.Forms.Label()
        Me.lbl_SideB = New System.Windows.Forms.Label()
        Me.lbl_SideC = New System.Windows.Forms.Label()
        Me.lbl_AngleA = New System.Windows.Forms.Label()
        Me.lbl_AngleB = New System.Windows.Forms.Label()
        Me.lbl_AngleC = New System.Windows.Forms.Label()
        Me.lbl_Answer_SideA = New System.Windows.Forms.Label()
        Me.lbl_Answer_SideB = New System.Windows.Forms.Label()
        Me.lbl_Answer_SideC = New System.Windows.Forms.Label()
        Me.lbl_Answer_AngleA = New System.Windows.Forms.Label()
        Me.lbl_Answer_AngleB = New System.Windows.Forms.Label()
        Me.lbl_Answer_AngleC = New System.Windows.Forms.Label()
        Me.lbl_Answer_SideA2 = New System.Windows.Forms.Label()
        Me.lbl_Answer_SideB2 = New System.Windows.Forms.Label()
        Me.lbl_Answer_SideC2 = New System.Windows.Forms.Label()
        Me.lbl_Answer_AngleA2 = New System.Windows.Forms.Label()
        Me.lbl_Answer_AngleB2 = New System.Windows.Forms.Label()
        Me.lbl_Answer_AngleC2 = New System.Windows.Forms.Label()
        Me.gpBox_Triangle1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gpBox_Triangle2 = New System.Windows.Forms.GroupBox()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.txtBoxArea = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.gpBox_Triangle1.SuspendLayout()
        Me.gpBox_Triangle2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbCosine)
        Me.GroupBox1.Controls.Add(Me.rbSine)
        Me.GroupBox1.Controls.Add(Me.rbArea)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'rbCosine
        '
        Me.rbCosine.AutoSize = True
        Me.rbCosine.Location = New System.Drawing.Point(171, 31)
        Me.rbCosine.Name = "rbCosine"
        Me.rbCosine.Size = New System.Drawing.Size(57, 17)
        Me.rbCosine.TabIndex = 2
        Me.rbCosine.TabStop = True
        Me.rbCosine.Text = "Cosine"
        Me.rbCosine.UseVisualStyleBackColor = True
        '
        'rbSine
        '
        Me.rbSine.AutoSize = True
        Me.rbSine.Location = New System.Drawing.Point(93, 31)
        Me.rbSine.Name = "rbSine"
        Me.rbSine.Size = New System.Drawing.Size(46, 17)
        Me.rbSine.TabIndex = 1
        Me.rbSine.TabStop = True
        Me.rbSine.Text = "Sine"
        Me.rbSine.UseVisualStyleBackColor = True
        '
        'rbArea
        '
        Me.rbArea.AutoSize = True
        Me.rbArea.Location = New System.Drawing.Point(19, 31)
        Me.rbArea.Name = "rbArea"
        Me.rbArea.Size = New System.Drawing.Size(47, 17)
        Me.rbArea.TabIndex = 0
        Me.rbArea.TabStop = True
        Me.rbArea.Text = "Area"
        Me.rbArea.UseVisualStyleBackColor = True
        '
        'txtBox_X
        '
        Me.txtBox_X.Location = New System.Drawing.Point(24, 206)
        Me.txtBox_X.Name = "txtBox_X"
        Me.txtBox_X.Size = New System.Drawing.Size(76, 20)
        Me.txtBox_X.TabIndex = 1
        '
        'txtBox_Y
        '
        Me.txtBox_Y.Location = New System.Drawing.Point(125, 206)
        Me.txtBox_Y.Name = "txtBox_Y"
        Me.txtBox_Y.Size = New System.Drawing.Size(80, 20)
        Me.txtBox_Y.TabIndex = 2
        '
        'txtBox_Z
        '
        Me.txtBox_Z.Location = New System.Drawing.Point(229, 206)
        Me.txtBox_Z.Name = "txtBox_Z"
        Me.txtBox_Z.Size = New System.Drawing.Size(93, 20)
        Me.txtBox_Z.TabIndex = 3
        '
        'cbTriangleProperties
        '
        Me.cbTriangleProperties.FormattingEnabled = True
        Me.cbTriangleProperties.Location = New System.Drawing.Point(21, 128)
        Me.cbTriangleProperties.Name = "cbTriangleProperties"
        Me.cbTriangleProperties.Size = New System.Drawing.Size(121, 21)
        Me.cbTriangleProperties.TabIndex = 4
        '
        'lblRule
        '
        Me.lblRule.AutoSize = True
        Me.lblRule.Location = New System.Drawing.Point(21, 109)
        Me.lblRule.Name = "lblRule"
        Me.lblRule.Size = New System.Drawing.Size(51, 13)
        Me.lblRule.TabIndex = 6
        Me.lblRule.Text = "Calculate"
        '
        'cbSinParam
        '
        Me.cbSinParam.FormattingEnabled = True
        Me.cbSinParam.Location = New System.Drawing.Point(163, 128)
        Me.cbSinParam.Name = "cbSinParam"
        Me.cbSinParam.Size = New System.Drawing.Size(159, 21)
        Me.cbSinParam.TabIndex = 7
        '
        'lblUsing
        '
        Me.lblUsing.AutoSize = True
        Me.lblUsing.Location = New System.Drawing.Point(163, 109)
        Me.lblUsing.Name = "lblUsing"
        Me.lblUsing.Size = New System.Drawing.Size(34, 13)
        Me.lblUsing.TabIndex = 8
        Me.lblUsing.Text = "Using"
        '
        'lbl_X
        '
        Me.lbl_X.AutoSize = True
        Me.lbl_X.Location = New System.Drawing.Point(21, 187)
        Me.lbl_X.Name = "lbl_X"
        Me.lbl_X.Size = New System.Drawing.Size(39, 13)
        Me.lbl_X.TabIndex = 9
        Me.lbl_X.Text = "Label1"
        '
        'lbl_Y
        '
        Me.lbl_Y.AutoSize = True
        Me.lbl_Y.Location = New System.Drawing.Point(125, 187)
        Me.lbl_Y.Name = "lbl_Y"
        Me.lbl_Y.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Y.TabIndex = 10
        Me.lbl_Y.Text = "Label1"
        '
        'lbl_Z
        '
        Me.lbl_Z.AutoSize = True
        Me.lbl_Z.Location = New System.Drawing.Point(229, 187)
        Me.lbl_Z.Name = "lbl_Z"
        Me.lbl_Z.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Z.TabIndex = 11
        Me.lbl_Z.Text = "Label1"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(229, 271)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 12
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'lbl_SideA
        '
        Me.lbl_SideA.AutoSize = True
        Me.lbl_SideA.Location = New System.Drawing.Point(39, 38)
        Me.lbl_SideA.Name = "lbl_SideA"
        Me.lbl_SideA.Size = New System.Drawing.Size(40, 13)
        Me.lbl_SideA.TabIndex = 13
        Me.lbl_SideA.Text = "Side a:"
        '
        'lbl_SideB
        '
        Me.lbl_SideB.AutoSize = True
        Me.lbl_SideB.Location = New System.Drawing.Point(39, 66)
        Me.lbl_SideB.Name = "lbl_SideB"
        Me.lbl_SideB.Size = New System.Drawing.Size(40, 13)
        Me.lbl_SideB.TabIndex = 14
        Me.lbl_SideB.Text = "Side b:"
        '
        'lbl_SideC
        '
        Me.lbl_SideC.AutoSize = True
        Me.lbl_SideC.Location = New System.Drawing.Point(39, 96)
        Me.lbl_SideC.Name = "lbl_SideC"
        Me.lbl_SideC.Size = New System.Drawing.Size(40, 13)
        Me.lbl_SideC.TabIndex = 15
        Me.lbl_SideC.Text = "Side c:"
        '
        'lbl_AngleA
        '
        Me.lbl_AngleA.AutoSize = True
        Me.lbl_AngleA.Location = New System.Drawing.Point(39, 156)
        Me.lbl_AngleA.Name = "lbl_AngleA"
        Me.lbl_AngleA.Size = New System.Drawing.Size(47, 13)
        Me.lbl_AngleA.TabIndex = 16
        Me.lbl_AngleA.Text = "Angle A:"
        '
        'lbl_AngleB
        '
        Me.lbl_AngleB.AutoSize = True
        Me.lbl_AngleB.Location = New System.Drawing.Point(39, 185)
        Me.lbl_AngleB.Name = "lbl_AngleB"
        Me.lbl_AngleB.Size = New System.Drawing.Size(47, 13)
        Me.lbl_AngleB.TabIndex = 17
        Me.lbl_AngleB.Text = "Angle B:"
        '
        'lbl_AngleC
        '
        Me.lbl_AngleC.AutoSize = True
        Me.lbl_AngleC.Location = New System.Drawing.Point(39, 211)
        Me.lbl_AngleC.Name = "lbl_AngleC"
        Me.lbl_AngleC.Size = New System.Drawing.Size(47, 13)
        Me.lbl_AngleC.TabIndex = 18
        Me.lbl_AngleC.Text = "Angle C:"
        '
        'lbl_Answer_SideA
        '
        Me.lbl_Answer_SideA.AutoSize = True
        Me.lbl_Answer_SideA.Location = New System.Drawing.Point(107, 38)
        Me.lbl_Answer_SideA.Name = "lbl_Answer_SideA"
        Me.lbl_Answer_SideA.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_SideA.TabIndex = 19
        Me.lbl_Answer_SideA.Text = "Label1"
        '
        'lbl_Answer_SideB
        '
        Me.lbl_Answer_SideB.AutoSize = True
        Me.lbl_Answer_SideB.Location = New System.Drawing.Point(107, 66)
        Me.lbl_Answer_SideB.Name = "lbl_Answer_SideB"
        Me.lbl_Answer_SideB.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_SideB.TabIndex = 20
        Me.lbl_Answer_SideB.Text = "Label1"
        '
        'lbl_Answer_SideC
        '
        Me.lbl_Answer_SideC.AutoSize = True
        Me.lbl_Answer_SideC.Location = New System.Drawing.Point(107, 96)
        Me.lbl_Answer_SideC.Name = "lbl_Answer_SideC"
        Me.lbl_Answer_SideC.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_SideC.TabIndex = 21
        Me.lbl_Answer_SideC.Text = "Label1"
        '
        'lbl_Answer_AngleA
        '
        Me.lbl_Answer_AngleA.AutoSize = True
        Me.lbl_Answer_AngleA.Location = New System.Drawing.Point(107, 156)
        Me.lbl_Answer_AngleA.Name = "lbl_Answer_AngleA"
        Me.lbl_Answer_AngleA.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_AngleA.TabIndex = 22
        Me.lbl_Answer_AngleA.Text = "Label1"
        '
        'lbl_Answer_AngleB
        '
        Me.lbl_Answer_AngleB.AutoSize = True
        Me.lbl_Answer_AngleB.Location = New System.Drawing.Point(107, 185)
        Me.lbl_Answer_AngleB.Name = "lbl_Answer_AngleB"
        Me.lbl_Answer_AngleB.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_AngleB.TabIndex = 23
        Me.lbl_Answer_AngleB.Text = "Label1"
        '
        'lbl_Answer_AngleC
        '
        Me.lbl_Answer_AngleC.AutoSize = True
        Me.lbl_Answer_AngleC.Location = New System.Drawing.Point(107, 211)
        Me.lbl_Answer_AngleC.Name = "lbl_Answer_AngleC"
        Me.lbl_Answer_AngleC.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_AngleC.TabIndex = 24
        Me.lbl_Answer_AngleC.Text = "Label1"
        '
        'lbl_Answer_SideA2
        '
        Me.lbl_Answer_SideA2.AutoSize = True
        Me.lbl_Answer_SideA2.Location = New System.Drawing.Point(103, 38)
        Me.lbl_Answer_SideA2.Name = "lbl_Answer_SideA2"
        Me.lbl_Answer_SideA2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_SideA2.TabIndex = 25
        Me.lbl_Answer_SideA2.Text = "Label1"
        '
        'lbl_Answer_SideB2
        '
        Me.lbl_Answer_SideB2.AutoSize = True
        Me.lbl_Answer_SideB2.Location = New System.Drawing.Point(103, 66)
        Me.lbl_Answer_SideB2.Name = "lbl_Answer_SideB2"
        Me.lbl_Answer_SideB2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_SideB2.TabIndex = 26
        Me.lbl_Answer_SideB2.Text = "Label1"
        '
        'lbl_Answer_SideC2
        '
        Me.lbl_Answer_SideC2.AutoSize = True
        Me.lbl_Answer_SideC2.Location = New System.Drawing.Point(103, 96)
        Me.lbl_Answer_SideC2.Name = "lbl_Answer_SideC2"
        Me.lbl_Answer_SideC2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_SideC2.TabIndex = 27
        Me.lbl_Answer_SideC2.Text = "Label1"
        '
        'lbl_Answer_AngleA2
        '
        Me.lbl_Answer_AngleA2.AutoSize = True
        Me.lbl_Answer_AngleA2.Location = New System.Drawing.Point(103, 156)
        Me.lbl_Answer_AngleA2.Name = "lbl_Answer_AngleA2"
        Me.lbl_Answer_AngleA2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_AngleA2.TabIndex = 28
        Me.lbl_Answer_AngleA2.Text = "Label1"
        '
        'lbl_Answer_AngleB2
        '
        Me.lbl_Answer_AngleB2.AutoSize = True
        Me.lbl_Answer_AngleB2.Location = New System.Drawing.Point(103, 185)
        Me.lbl_Answer_AngleB2.Name = "lbl_Answer_AngleB2"
        Me.lbl_Answer_AngleB2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_AngleB2.TabIndex = 29
        Me.lbl_Answer_AngleB2.Text = "Label1"
        '
        'lbl_Answer_AngleC2
        '
        Me.lbl_Answer_AngleC2.AutoSize = True
        Me.lbl_Answer_AngleC2.Location = New System.Drawing.Point(103, 211)
        Me.lbl_Answer_AngleC2.Name = "lbl_Answer_AngleC2"
        Me.lbl_Answer_AngleC2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Answer_AngleC2.TabIndex = 30
        Me.lbl_Answer_AngleC2.Text = "Label1"
        '
        'gpBox_Triangle1
        '
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_SideA)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_SideB)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_SideC)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_AngleA)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_AngleB)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_AngleC)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_Answer_SideA)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_Answer_SideB)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_Answer_AngleC)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_Answer_SideC)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_Answer_AngleB)
        Me.gpBox_Triangle1.Controls.Add(Me.lbl_Answer_AngleA)
        Me.gpBox_Triangle1.Location = New System.Drawing.Point(419, 67)
        Me.gpBox_Triangle1.Name = "gpBox_Triangle1"
        Me.gpBox_Triangle1.Size = New System.Drawing.Size(270, 255)
        Me.gpBox_Triangle1.TabIndex = 32
        Me.gpBox_Triangle1.TabStop = False
        Me.gpBox_Triangle1.Text = "Triangle"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Angle C:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Angle B:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Angle A:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Side c:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Side b:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Side a:"
        '
        'gpBox_Triangle2
        '
        Me.gpBox_Triangle2.Controls.Add(Me.Label7)
        Me.gpBox_Triangle2.Controls.Add(Me.Label2)
        Me.gpBox_Triangle2.Controls.Add(Me.lbl_Answer_SideA2)
        Me.gpBox_Triangle2.Controls.Add(Me.Label3)
        Me.gpBox_Triangle2.Controls.Add(Me.lbl_Answer_SideB2)
        Me.gpBox_Triangle2.Controls.Add(Me.Label4)
        Me.gpBox_Triangle2.Controls.Add(Me.lbl_Answer_SideC2)
        Me.gpBox_Triangle2.Controls.Add(Me.Label5)
        Me.gpBox_Triangle2.Controls.Add(Me.lbl_Answer_AngleA2)
        Me.gpBox_Triangle2.Controls.Add(Me.Label6)
        Me.gpBox_Triangle2.Controls.Add(Me.lbl_Answer_AngleB2)
        Me.gpBox_Triangle2.Controls.Add(Me.lbl_Answer_AngleC2)
        Me.gpBox_Triangle2.Location = New System.Drawing.Point(720, 67)
        Me.gpBox_Triangle2.Name = "gpBox_Triangle2"
        Me.gpBox_Triangle2.Size = New System.Drawing.Size(270, 255)
        Me.gpBox_Triangle2.TabIndex = 39
        Me.gpBox_Triangle2.TabStop = False
        Me.gpBox_Triangle2.Text = "Triangle"
        Me.gpBox_Triangle2.Visible = False
        '
        'lblArea
        '
        Me.lblArea.AutoSize = True
        Me.lblArea.Location = New System.Drawing.Point(21, 271)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(29, 13)
        Me.lblArea.TabIndex = 40
        Me.lblArea.Text = "Area"
        '
        'txtBoxArea
        '
        Me.txtBoxArea.Location = New System.Drawing.Point(24, 288)
        Me.txtBoxArea.Name = "txtBoxArea"
        Me.txtBoxArea.Size = New System.Drawing.Size(100, 20)
        Me.txtBoxArea.TabIndex = 41
        '
        'DemoForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1128, 410)
        Me.Controls.Add(Me.txtBoxArea)
        Me.Controls.Add(Me.lblArea)
        Me.Controls.Add(Me.gpBox_Triangle2)
        Me.Controls.Add(Me.gpBox_Triangle1)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lbl_Z)
        Me.Controls.Add(Me.lbl_Y)
        Me.Controls.Add(Me.lbl_X)
        Me.Controls.Add(Me.lblUsing)
        Me.Controls.Add(Me.cbSinParam)
        Me.Controls.Add(Me.lblRule)
        Me.Controls.Add(Me.cbTriangleProperties)
        Me.Controls.Add(Me.txtBox_Z)
        Me.Controls.Add(Me.txtBox_Y)
        Me.Controls.Add(Me.txtBox_X)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "DemoForm2"
        Me.Text = "DemoForm2"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpBox_Triangle1.ResumeLayout(False)
        Me.gpBox_Triangle1.PerformLayout()
        Me.gpBox_Triangle2.ResumeLayout(False)
        Me.gpBox_Triangle2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbCosine As System.Windows.Forms.RadioButton
    Friend WithEvents rbSine As System.Windows.Forms.RadioButton
    Friend WithEvents rbArea As System.Windows.Forms.RadioButton
    Friend WithEvents txtBox_X As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_Y As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_Z As System.Windows.Forms.TextBox
    Friend WithEvents cbTriangleProperties As System.Windows.Forms.ComboBox
    Friend WithEvents lblRule As System.Windows.Forms.Label
    Friend WithEvents cbSinParam As System.Windows.Forms.ComboBox
    Friend WithEvents lblUsing As System.Windows.Forms.Label
    Friend WithEvents lbl_X As System.Windows.Forms.Label
    Friend WithEvents lbl_Y As System.Windows.Forms.Label
    Friend WithEvents lbl_Z As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents lbl_SideA As System.Windows.Forms.Label
    Friend WithEvents lbl_SideB As System.Windows.Forms.Label
    Friend WithEvents lbl_SideC As System.Windows.Forms.Label
    Friend WithEvents lbl_AngleA As System.Windows.Forms.Label
    Friend WithEvents lbl_AngleB As System.Windows.Forms.Label
    Friend WithEvents lbl_AngleC As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_SideA As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_SideB As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_SideC As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_AngleA As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_AngleB As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_AngleC As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_SideA2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_SideB2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_SideC2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_AngleA2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_AngleB2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Answer_AngleC2 As System.Windows.Forms.Label
    Friend WithEvents gpBox_Triangle1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents gpBox_Triangle2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents txtBoxArea As System.Windows.Forms.TextBox
End Class
