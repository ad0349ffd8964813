<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TorledorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AuthorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CosineRadio = New System.Windows.Forms.RadioButton()
        Me.SineRadio = New System.Windows.Forms.RadioButton()
        Me.AreaRadio = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfigureToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TorledorToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrigcalcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotepadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TorledorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CalculationGroup = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Go = New System.Windows.Forms.Button()
        Me.Clear = New System.Windows.Forms.Button()
        Me.InputGroup = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AnswerBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Fixer = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AreaBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.SideYBox = New System.Windows.Forms.TextBox()
        Me.SideXBox = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Trigcalc = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.InverseTick = New System.Windows.Forms.CheckBox()
        Me.Tan = New System.Windows.Forms.Button()
        Me.Cos = New System.Windows.Forms.Button()
        Me.Sin = New System.Windows.Forms.Button()
        Me.Display = New System.Windows.Forms.TextBox()
        Me.Dot = New System.Windows.Forms.Button()
        Me.Equals = New System.Windows.Forms.Button()
        Me.Zero = New System.Windows.Forms.Button()
        Me.Nine = New System.Windows.Forms.Button()
        Me.Six = New System.Windows.Forms.Button()
        Me.Three = New System.Windows.Forms.Button()
        Me.Eight = New System.Windows.Forms.Button()
        Me.Five = New System.Windows.Forms.Button()
        Me.Two = New System.Windows.Forms.Button()
        Me.Seven = New System.Windows.Forms.Button()
        Me.Four = New System.Windows.Forms.Button()
        Me.One = New System.Windows.Forms.Button()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.btnDiv = New System.Windows.Forms.Button()
        Me.btnMult = New System.Windows.Forms.Button()
        Me.CStore = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.CalculationGroup.SuspendLayout()
        Me.InputGroup.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fixer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Trigcalc.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem, Me.HelpToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewsToolStripMenuItem, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.ConfigureToolStripMenuItem, "ConfigureToolStripMenuItem")
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        '
        'PreviewsToolStripMenuItem
        '
        Me.PreviewsToolStripMenuItem.Name = "PreviewsToolStripMenuItem"
        resources.ApplyResources(Me.PreviewsToolStripMenuItem, "PreviewsToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TorledorToolStripMenuItem, Me.ToolStripSeparator1, Me.AuthorToolStripMenuItem, Me.WebsiteToolStripMenuItem})
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        '
        'TorledorToolStripMenuItem
        '
        Me.TorledorToolStripMenuItem.Name = "TorledorToolStripMenuItem"
        resources.ApplyResources(Me.TorledorToolStripMenuItem, "TorledorToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'AuthorToolStripMenuItem
        '
        Me.AuthorToolStripMenuItem.Name = "AuthorToolStripMenuItem"
        resources.ApplyResources(Me.AuthorToolStripMenuItem, "AuthorToolStripMenuItem")
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        resources.ApplyResources(Me.WebsiteToolStripMenuItem, "WebsiteToolStripMenuItem")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CosineRadio)
        Me.GroupBox1.Controls.Add(Me.SineRadio)
        Me.GroupBox1.Controls.Add(Me.AreaRadio)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Cyan
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'CosineRadio
        '
        resources.ApplyResources(Me.CosineRadio, "CosineRadio")
        Me.CosineRadio.ForeColor = System.Drawing.Color.Cyan
        Me.CosineRadio.Name = "CosineRadio"
        Me.CosineRadio.TabStop = True
        Me.CosineRadio.UseVisualStyleBackColor = True
        '
        'SineRadio
        '
        resources.ApplyResources(Me.SineRadio, "SineRadio")
        Me.SineRadio.ForeColor = System.Drawing.Color.Cyan
        Me.SineRadio.Name = "SineRadio"
        Me.SineRadio.TabStop = True
        Me.SineRadio.UseVisualStyleBackColor = True
        '
        'AreaRadio
        '
        resources.ApplyResources(Me.AreaRadio, "AreaRadio")
        Me.AreaRadio.ForeColor = System.Drawing.Color.Cyan
        Me.AreaRadio.Name = "AreaRadio"
        Me.AreaRadio.TabStop = True
        Me.AreaRadio.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Button3)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Cyan
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Aqua
        Me.Label8.Name = "Label8"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.Red
        Me.ComboBox1.ForeColor = System.Drawing.Color.White
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem1, Me.HelpToolStripMenuItem1, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem1, Me.ExitToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'ConfigureToolStripMenuItem1
        '
        Me.ConfigureToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewsToolStripMenuItem1, Me.OutputToolStripMenuItem, Me.ToolStripSeparator3, Me.TorledorToolStripMenuItem2, Me.OpenToolStripMenuItem})
        Me.ConfigureToolStripMenuItem1.Name = "ConfigureToolStripMenuItem1"
        resources.ApplyResources(Me.ConfigureToolStripMenuItem1, "ConfigureToolStripMenuItem1")
        '
        'PreviewsToolStripMenuItem1
        '
        Me.PreviewsToolStripMenuItem1.Name = "PreviewsToolStripMenuItem1"
        resources.ApplyResources(Me.PreviewsToolStripMenuItem1, "PreviewsToolStripMenuItem1")
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        resources.ApplyResources(Me.OutputToolStripMenuItem, "OutputToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'TorledorToolStripMenuItem2
        '
        Me.TorledorToolStripMenuItem2.Name = "TorledorToolStripMenuItem2"
        resources.ApplyResources(Me.TorledorToolStripMenuItem2, "TorledorToolStripMenuItem2")
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrigcalcToolStripMenuItem, Me.NotepadToolStripMenuItem})
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'TrigcalcToolStripMenuItem
        '
        Me.TrigcalcToolStripMenuItem.Name = "TrigcalcToolStripMenuItem"
        resources.ApplyResources(Me.TrigcalcToolStripMenuItem, "TrigcalcToolStripMenuItem")
        '
        'NotepadToolStripMenuItem
        '
        Me.NotepadToolStripMenuItem.Name = "NotepadToolStripMenuItem"
        resources.ApplyResources(Me.NotepadToolStripMenuItem, "NotepadToolStripMenuItem")
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.RestartToolStripMenuItem, Me.ErrorsToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        resources.ApplyResources(Me.HelpToolStripMenuItem1, "HelpToolStripMenuItem1")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TorledorToolStripMenuItem1, Me.AuthorToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'TorledorToolStripMenuItem1
        '
        Me.TorledorToolStripMenuItem1.Name = "TorledorToolStripMenuItem1"
        resources.ApplyResources(Me.TorledorToolStripMenuItem1, "TorledorToolStripMenuItem1")
        '
        'AuthorToolStripMenuItem1
        '
        Me.AuthorToolStripMenuItem1.Name = "AuthorToolStripMenuItem1"
        resources.ApplyResources(Me.AuthorToolStripMenuItem1, "AuthorToolStripMenuItem1")
        '
        'RestartToolStripMenuItem
        '
        Me.RestartToolStripMenuItem.Name = "RestartToolStripMenuItem"
        resources.ApplyResources(Me.RestartToolStripMenuItem, "RestartToolStripMenuItem")
        '
        'ErrorsToolStripMenuItem
        '
        Me.ErrorsToolStripMenuItem.Name = "ErrorsToolStripMenuItem"
        resources.ApplyResources(Me.ErrorsToolStripMenuItem, "ErrorsToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        resources.ApplyResources(Me.ExitToolStripMenuItem1, "ExitToolStripMenuItem1")
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        resources.ApplyResources(Me.ExitToolStripMenuItem2, "ExitToolStripMenuItem2")
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Cyan
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'CalculationGroup
        '
        Me.CalculationGroup.BackColor = System.Drawing.Color.Transparent
        Me.CalculationGroup.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CalculationGroup.Controls.Add(Me.Label2)
        Me.CalculationGroup.Controls.Add(Me.LinkLabel1)
        Me.CalculationGroup.Controls.Add(Me.Button2)
        Me.CalculationGroup.Controls.Add(Me.Go)
        Me.CalculationGroup.Controls.Add(Me.Clear)
        Me.CalculationGroup.ForeColor = System.Drawing.Color.Cyan
        resources.ApplyResources(Me.CalculationGroup, "CalculationGroup")
        Me.CalculationGroup.Name = "CalculationGroup"
        Me.CalculationGroup.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Go
        '
        Me.Go.BackColor = System.Drawing.Color.Transparent
        Me.Go.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Go, "Go")
        Me.Go.Name = "Go"
        Me.Go.UseVisualStyleBackColor = False
        '
        'Clear
        '
        resources.ApplyResources(Me.Clear, "Clear")
        Me.Clear.ForeColor = System.Drawing.Color.Red
        Me.Clear.Name = "Clear"
        Me.Clear.UseVisualStyleBackColor = True
        '
        'InputGroup
        '
        Me.InputGroup.BackColor = System.Drawing.Color.Transparent
        Me.InputGroup.ContextMenuStrip = Me.ContextMenuStrip1
        Me.InputGroup.Controls.Add(Me.Label3)
        Me.InputGroup.Controls.Add(Me.AnswerBox)
        Me.InputGroup.Controls.Add(Me.Label11)
        Me.InputGroup.Controls.Add(Me.Label9)
        Me.InputGroup.Controls.Add(Me.NumericUpDown2)
        Me.InputGroup.Controls.Add(Me.Label7)
        Me.InputGroup.Controls.Add(Me.Fixer)
        Me.InputGroup.Controls.Add(Me.Label6)
        Me.InputGroup.Controls.Add(Me.Label5)
        Me.InputGroup.Controls.Add(Me.Label1)
        Me.InputGroup.Controls.Add(Me.AreaBox)
        Me.InputGroup.Controls.Add(Me.Label4)
        Me.InputGroup.Controls.Add(Me.NumericUpDown1)
        Me.InputGroup.Controls.Add(Me.SideYBox)
        Me.InputGroup.Controls.Add(Me.SideXBox)
        Me.InputGroup.ForeColor = System.Drawing.Color.Cyan
        resources.ApplyResources(Me.InputGroup, "InputGroup")
        Me.InputGroup.Name = "InputGroup"
        Me.InputGroup.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'AnswerBox
        '
        Me.AnswerBox.BackColor = System.Drawing.Color.Black
        Me.AnswerBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AnswerBox.Cursor = System.Windows.Forms.Cursors.No
        resources.ApplyResources(Me.AnswerBox, "AnswerBox")
        Me.AnswerBox.ForeColor = System.Drawing.Color.White
        Me.AnswerBox.Name = "AnswerBox"
        Me.AnswerBox.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Name = "Label11"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.BackColor = System.Drawing.SystemColors.Info
        Me.NumericUpDown2.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {270, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {200, 0, 0, 65536})
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Cyan
        Me.Label7.Name = "Label7"
        '
        'Fixer
        '
        Me.Fixer.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Fixer.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Fixer, "Fixer")
        Me.Fixer.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Fixer.Name = "Fixer"
        Me.Fixer.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Cyan
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Cyan
        Me.Label5.Name = "Label5"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Cyan
        Me.Label1.Name = "Label1"
        '
        'AreaBox
        '
        Me.AreaBox.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.AreaBox, "AreaBox")
        Me.AreaBox.Name = "AreaBox"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Cyan
        Me.Label4.Name = "Label4"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.SystemColors.Info
        Me.NumericUpDown1.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {270, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'SideYBox
        '
        Me.SideYBox.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.SideYBox, "SideYBox")
        Me.SideYBox.Name = "SideYBox"
        '
        'SideXBox
        '
        Me.SideXBox.BackColor = System.Drawing.SystemColors.Info
        Me.SideXBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        resources.ApplyResources(Me.SideXBox, "SideXBox")
        Me.SideXBox.Name = "SideXBox"
        Me.SideXBox.Tag = "SideX value"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'Status
        '
        Me.Status.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Status, "Status")
        Me.Status.ForeColor = System.Drawing.Color.White
        Me.Status.Name = "Status"
        '
        'Trigcalc
        '
        Me.Trigcalc.BackColor = System.Drawing.Color.Transparent
        Me.Trigcalc.Controls.Add(Me.CStore)
        Me.Trigcalc.Controls.Add(Me.btnMult)
        Me.Trigcalc.Controls.Add(Me.btnDiv)
        Me.Trigcalc.Controls.Add(Me.btnMinus)
        Me.Trigcalc.Controls.Add(Me.btnPlus)
        Me.Trigcalc.Controls.Add(Me.Button4)
        Me.Trigcalc.Controls.Add(Me.Button1)
        Me.Trigcalc.Controls.Add(Me.InverseTick)
        Me.Trigcalc.Controls.Add(Me.Tan)
        Me.Trigcalc.Controls.Add(Me.Cos)
        Me.Trigcalc.Controls.Add(Me.Sin)
        Me.Trigcalc.Controls.Add(Me.Display)
        Me.Trigcalc.Controls.Add(Me.Dot)
        Me.Trigcalc.Controls.Add(Me.Equals)
        Me.Trigcalc.Controls.Add(Me.Zero)
        Me.Trigcalc.Controls.Add(Me.Nine)
        Me.Trigcalc.Controls.Add(Me.Six)
        Me.Trigcalc.Controls.Add(Me.Three)
        Me.Trigcalc.Controls.Add(Me.Eight)
        Me.Trigcalc.Controls.Add(Me.Five)
        Me.Trigcalc.Controls.Add(Me.Two)
        Me.Trigcalc.Controls.Add(Me.Seven)
        Me.Trigcalc.Controls.Add(Me.Four)
        Me.Trigcalc.Controls.Add(Me.One)
        resources.ApplyResources(Me.Trigcalc, "Trigcalc")
        Me.Trigcalc.Name = "Trigcalc"
        Me.Trigcalc.TabStop = False
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'InverseTick
        '
        resources.ApplyResources(Me.InverseTick, "InverseTick")
        Me.InverseTick.Name = "InverseTick"
        Me.InverseTick.UseVisualStyleBackColor = True
        '
        'Tan
        '
        resources.ApplyResources(Me.Tan, "Tan")
        Me.Tan.Name = "Tan"
        Me.Tan.UseVisualStyleBackColor = True
        '
        'Cos
        '
        resources.ApplyResources(Me.Cos, "Cos")
        Me.Cos.Name = "Cos"
        Me.Cos.UseVisualStyleBackColor = True
        '
        'Sin
        '
        resources.ApplyResources(Me.Sin, "Sin")
        Me.Sin.Name = "Sin"
        Me.Sin.UseVisualStyleBackColor = True
        '
        'Display
        '
        Me.Display.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        resources.ApplyResources(Me.Display, "Display")
        Me.Display.Name = "Display"
        '
        'Dot
        '
        resources.ApplyResources(Me.Dot, "Dot")
        Me.Dot.Name = "Dot"
        Me.Dot.UseVisualStyleBackColor = True
        '
        'Equals
        '
        resources.ApplyResources(Me.Equals, "Equals")
        Me.Equals.Name = "Equals"
        Me.Equals.UseVisualStyleBackColor = True
        '
        'Zero
        '
        resources.ApplyResources(Me.Zero, "Zero")
        Me.Zero.Name = "Zero"
        Me.Zero.UseVisualStyleBackColor = True
        '
        'Nine
        '
        resources.ApplyResources(Me.Nine, "Nine")
        Me.Nine.Name = "Nine"
        Me.Nine.UseVisualStyleBackColor = True
        '
        'Six
        '
        resources.ApplyResources(Me.Six, "Six")
        Me.Six.Name = "Six"
        Me.Six.UseVisualStyleBackColor = True
        '
        'Three
        '
        resources.ApplyResources(Me.Three, "Three")
        Me.Three.Name = "Three"
        Me.Three.UseVisualStyleBackColor = True
        '
        'Eight
        '
        resources.ApplyResources(Me.Eight, "Eight")
        Me.Eight.Name = "Eight"
        Me.Eight.UseVisualStyleBackColor = True
        '
        'Five
        '
        resources.ApplyResources(Me.Five, "Five")
        Me.Five.Name = "Five"
        Me.Five.UseVisualStyleBackColor = True
        '
        'Two
        '
        resources.ApplyResources(Me.Two, "Two")
        Me.Two.Name = "Two"
        Me.Two.UseVisualStyleBackColor = True
        '
        'Seven
        '
        resources.ApplyResources(Me.Seven, "Seven")
        Me.Seven.Name = "Seven"
        Me.Seven.UseVisualStyleBackColor = True
        '
        'Four
        '
        resources.ApplyResources(Me.Four, "Four")
        Me.Four.Name = "Four"
        Me.Four.UseVisualStyleBackColor = True
        '
        'One
        '
        resources.ApplyResources(Me.One, "One")
        Me.One.Name = "One"
        Me.One.UseVisualStyleBackColor = True
        '
        'btnPlus
        '
        resources.ApplyResources(Me.btnPlus, "btnPlus")
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'btnMinus
        '
        resources.ApplyResources(Me.btnMinus, "btnMinus")
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'btnDiv
        '
        resources.ApplyResources(Me.btnDiv, "btnDiv")
        Me.btnDiv.Name = "btnDiv"
        Me.btnDiv.UseVisualStyleBackColor = True
        '
        'btnMult
        '
        resources.ApplyResources(Me.btnMult, "btnMult")
        Me.btnMult.Name = "btnMult"
        Me.btnMult.UseVisualStyleBackColor = True
        '
        'CStore
        '
        resources.ApplyResources(Me.CStore, "CStore")
        Me.CStore.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CStore.Name = "CStore"
        '
        'Main
        '
        Me.AcceptButton = Me.Go
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Trigcalc)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CalculationGroup)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.InputGroup)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.Opacity = 0.0R
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.CalculationGroup.ResumeLayout(False)
        Me.CalculationGroup.PerformLayout()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fixer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Trigcalc.ResumeLayout(False)
        Me.Trigcalc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ConfigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CosineRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SineRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AreaRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PreviewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TorledorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AuthorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Go As System.Windows.Forms.Button
    Friend WithEvents InputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SideXBox As System.Windows.Forms.TextBox
    Friend WithEvents SideYBox As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents AreaBox As System.Windows.Forms.TextBox
    Friend WithEvents Clear As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Fixer As System.Windows.Forms.NumericUpDown
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ConfigureToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TorledorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TorledorToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AnswerBox As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExitToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Trigcalc As System.Windows.Forms.GroupBox
    Friend WithEvents Two As System.Windows.Forms.Button
    Friend WithEvents Seven As System.Windows.Forms.Button
    Friend WithEvents Four As System.Windows.Forms.Button
    Friend WithEvents One As System.Windows.Forms.Button
    Friend WithEvents Dot As System.Windows.Forms.Button
    Friend WithEvents Equals As System.Windows.Forms.Button
    Friend WithEvents Zero As System.Windows.Forms.Button
    Friend WithEvents Nine As System.Windows.Forms.Button
    Friend WithEvents Six As System.Windows.Forms.Button
    Friend WithEvents Three As System.Windows.Forms.Button
    Friend WithEvents Eight As System.Windows.Forms.Button
    Friend WithEvents Five As System.Windows.Forms.Button
    Friend WithEvents Display As System.Windows.Forms.TextBox
    Friend WithEvents InverseTick As System.Windows.Forms.CheckBox
    Friend WithEvents Tan As System.Windows.Forms.Button
    Friend WithEvents Cos As System.Windows.Forms.Button
    Friend WithEvents Sin As System.Windows.Forms.Button
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrigcalcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotepadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnMult As System.Windows.Forms.Button
    Friend WithEvents btnDiv As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents CStore As System.Windows.Forms.Label

End Class
