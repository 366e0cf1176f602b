Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.code_TextBox = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.stdio_CheckBox = New System.Windows.Forms.CheckBox()
        Me.conio_CheckBox = New System.Windows.Forms.CheckBox()
        Me.x1_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.HeaderFilesGroupBox = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.User_Include_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Oric_hdr_RadioButton = New System.Windows.Forms.RadioButton()
        Me.atari_hdr_RadioButton = New System.Windows.Forms.RadioButton()
        Me.apple_hdr_RadioButton = New System.Windows.Forms.RadioButton()
        Me.cplus4_hdr_RadioButton = New System.Windows.Forms.RadioButton()
        Me.c64_hdr_RadioButton = New System.Windows.Forms.RadioButton()
        Me.User_Code_CheckBox = New System.Windows.Forms.CheckBox()
        Me.string_CheckBox = New System.Windows.Forms.CheckBox()
        Me.scratchpad_TextBox = New System.Windows.Forms.TextBox()
        Me.x2_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.y1_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.y2_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.WindowGroupBox = New System.Windows.Forms.GroupBox()
        Me.ProjectName_TextBox = New System.Windows.Forms.TextBox()
        Me.Project_Name_Label = New System.Windows.Forms.Label()
        Me.WeeGUI_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.fgl_atari_ListBox = New System.Windows.Forms.ListBox()
        Me.Cols80_CheckBox = New System.Windows.Forms.CheckBox()
        Me.window_RadioButton = New System.Windows.Forms.RadioButton()
        Me.menu_RadioButton = New System.Windows.Forms.RadioButton()
        Me.menu_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bgcolor_ListBox = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.color_ListBox = New System.Windows.Forms.ListBox()
        Me.basetype_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.title_TextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.File_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunInEmulatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EasyBuildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RetroCIDEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TUICLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CC65FunctionRefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CiderPressWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppleWinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViceCommodoreEmulatorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltirraAtariEmulatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeeGUIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutRetroCIDEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TargetSystemGroupBox = New System.Windows.Forms.GroupBox()
        Me.Oricts_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Applets_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Atarits_RadioButton = New System.Windows.Forms.RadioButton()
        Me.plus4ts_RadioButton = New System.Windows.Forms.RadioButton()
        Me.c128ts_RadioButton = New System.Windows.Forms.RadioButton()
        Me.c64ts_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MenuGroupBox = New System.Windows.Forms.GroupBox()
        Me.CallBack_Button = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RemoveMenuButton = New System.Windows.Forms.Button()
        Me.RenameMenuButton = New System.Windows.Forms.Button()
        Me.AddSubItemButton = New System.Windows.Forms.Button()
        Me.AddMenu_Button = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.object_default_quit_CheckBox = New System.Windows.Forms.CheckBox()
        Me.edit_cancel_Button = New System.Windows.Forms.Button()
        Me.edit_save_Button = New System.Windows.Forms.Button()
        Me.callback_Label = New System.Windows.Forms.Label()
        Me.callback_TextBox = New System.Windows.Forms.TextBox()
        Me.max_Label = New System.Windows.Forms.Label()
        Me.max_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Min_Label = New System.Windows.Forms.Label()
        Me.Min_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Height_Label = New System.Windows.Forms.Label()
        Me.Height_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.width_Label = New System.Windows.Forms.Label()
        Me.width_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.value_Label = New System.Windows.Forms.Label()
        Me.value_TextBox = New System.Windows.Forms.TextBox()
        Me.Edit_Object_Button = New System.Windows.Forms.Button()
        Me.Remove_Object_Button = New System.Windows.Forms.Button()
        Me.Add_Object_Button = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Objects_ListBox = New System.Windows.Forms.ListBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Object_TextBox = New System.Windows.Forms.TextBox()
        Me.Object_Types_ListBox = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Object_Y_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Object_X_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.scratchpad_Label = New System.Windows.Forms.Label()
        CType(Me.x1_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderFilesGroupBox.SuspendLayout()
        CType(Me.x2_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.y1_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.y2_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowGroupBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TargetSystemGroupBox.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.max_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Min_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Height_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.width_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Object_Y_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Object_X_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'code_TextBox
        '
        Me.code_TextBox.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.code_TextBox.Location = New System.Drawing.Point(770, 348)
        Me.code_TextBox.Multiline = True
        Me.code_TextBox.Name = "code_TextBox"
        Me.code_TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.code_TextBox.Size = New System.Drawing.Size(547, 282)
        Me.code_TextBox.TabIndex = 1
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "client.c"
        Me.SaveFileDialog1.OverwritePrompt = False
        '
        'stdio_CheckBox
        '
        Me.stdio_CheckBox.AutoSize = True
        Me.stdio_CheckBox.Checked = True
        Me.stdio_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.stdio_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stdio_CheckBox.Location = New System.Drawing.Point(2, 20)
        Me.stdio_CheckBox.Name = "stdio_CheckBox"
        Me.stdio_CheckBox.Size = New System.Drawing.Size(156, 24)
        Me.stdio_CheckBox.TabIndex = 5
        Me.stdio_CheckBox.Text = "#include <stdio.h>"
        Me.stdio_CheckBox.UseVisualStyleBackColor = True
        '
        'conio_CheckBox
        '
        Me.conio_CheckBox.AutoSize = True
        Me.conio_CheckBox.Checked = True
        Me.conio_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.conio_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conio_CheckBox.Location = New System.Drawing.Point(2, 50)
        Me.conio_CheckBox.Name = "conio_CheckBox"
        Me.conio_CheckBox.Size = New System.Drawing.Size(160, 24)
        Me.conio_CheckBox.TabIndex = 6
        Me.conio_CheckBox.Text = "#include <conio.h>"
        Me.conio_CheckBox.UseVisualStyleBackColor = True
        '
        'x1_NumericUpDown
        '
        Me.x1_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x1_NumericUpDown.Location = New System.Drawing.Point(49, 57)
        Me.x1_NumericUpDown.Maximum = New Decimal(New Integer() {39, 0, 0, 0})
        Me.x1_NumericUpDown.Name = "x1_NumericUpDown"
        Me.x1_NumericUpDown.Size = New System.Drawing.Size(54, 26)
        Me.x1_NumericUpDown.TabIndex = 9
        Me.x1_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HeaderFilesGroupBox
        '
        Me.HeaderFilesGroupBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.HeaderFilesGroupBox.Controls.Add(Me.Button3)
        Me.HeaderFilesGroupBox.Controls.Add(Me.Label14)
        Me.HeaderFilesGroupBox.Controls.Add(Me.Button2)
        Me.HeaderFilesGroupBox.Controls.Add(Me.Label13)
        Me.HeaderFilesGroupBox.Controls.Add(Me.User_Include_CheckBox)
        Me.HeaderFilesGroupBox.Controls.Add(Me.Oric_hdr_RadioButton)
        Me.HeaderFilesGroupBox.Controls.Add(Me.atari_hdr_RadioButton)
        Me.HeaderFilesGroupBox.Controls.Add(Me.apple_hdr_RadioButton)
        Me.HeaderFilesGroupBox.Controls.Add(Me.cplus4_hdr_RadioButton)
        Me.HeaderFilesGroupBox.Controls.Add(Me.c64_hdr_RadioButton)
        Me.HeaderFilesGroupBox.Controls.Add(Me.User_Code_CheckBox)
        Me.HeaderFilesGroupBox.Controls.Add(Me.stdio_CheckBox)
        Me.HeaderFilesGroupBox.Controls.Add(Me.conio_CheckBox)
        Me.HeaderFilesGroupBox.Controls.Add(Me.string_CheckBox)
        Me.HeaderFilesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderFilesGroupBox.Location = New System.Drawing.Point(770, 128)
        Me.HeaderFilesGroupBox.Name = "HeaderFilesGroupBox"
        Me.HeaderFilesGroupBox.Size = New System.Drawing.Size(549, 187)
        Me.HeaderFilesGroupBox.TabIndex = 10
        Me.HeaderFilesGroupBox.TabStop = False
        Me.HeaderFilesGroupBox.Text = "Header Files"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(451, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 24)
        Me.Button3.TabIndex = 22
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 135)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 17)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "User .C / .O"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(509, 94)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 28)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 17)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "User Include"
        '
        'User_Include_CheckBox
        '
        Me.User_Include_CheckBox.AutoSize = True
        Me.User_Include_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.User_Include_CheckBox.Location = New System.Drawing.Point(96, 111)
        Me.User_Include_CheckBox.Name = "User_Include_CheckBox"
        Me.User_Include_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.User_Include_CheckBox.TabIndex = 16
        Me.User_Include_CheckBox.UseVisualStyleBackColor = True
        '
        'Oric_hdr_RadioButton
        '
        Me.Oric_hdr_RadioButton.AutoSize = True
        Me.Oric_hdr_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oric_hdr_RadioButton.Location = New System.Drawing.Point(356, 49)
        Me.Oric_hdr_RadioButton.Name = "Oric_hdr_RadioButton"
        Me.Oric_hdr_RadioButton.Size = New System.Drawing.Size(171, 24)
        Me.Oric_hdr_RadioButton.TabIndex = 15
        Me.Oric_hdr_RadioButton.Text = "#include <tuiliboa.h>"
        Me.Oric_hdr_RadioButton.UseVisualStyleBackColor = True
        '
        'atari_hdr_RadioButton
        '
        Me.atari_hdr_RadioButton.AutoSize = True
        Me.atari_hdr_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atari_hdr_RadioButton.Location = New System.Drawing.Point(356, 19)
        Me.atari_hdr_RadioButton.Name = "atari_hdr_RadioButton"
        Me.atari_hdr_RadioButton.Size = New System.Drawing.Size(167, 24)
        Me.atari_hdr_RadioButton.TabIndex = 14
        Me.atari_hdr_RadioButton.Text = "#include <tuilibat.h>"
        Me.atari_hdr_RadioButton.UseVisualStyleBackColor = True
        '
        'apple_hdr_RadioButton
        '
        Me.apple_hdr_RadioButton.AutoSize = True
        Me.apple_hdr_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.apple_hdr_RadioButton.Location = New System.Drawing.Point(170, 80)
        Me.apple_hdr_RadioButton.Name = "apple_hdr_RadioButton"
        Me.apple_hdr_RadioButton.Size = New System.Drawing.Size(171, 24)
        Me.apple_hdr_RadioButton.TabIndex = 13
        Me.apple_hdr_RadioButton.Text = "#include <tuilibap.h>"
        Me.apple_hdr_RadioButton.UseVisualStyleBackColor = True
        '
        'cplus4_hdr_RadioButton
        '
        Me.cplus4_hdr_RadioButton.AutoSize = True
        Me.cplus4_hdr_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cplus4_hdr_RadioButton.Location = New System.Drawing.Point(170, 50)
        Me.cplus4_hdr_RadioButton.Name = "cplus4_hdr_RadioButton"
        Me.cplus4_hdr_RadioButton.Size = New System.Drawing.Size(171, 24)
        Me.cplus4_hdr_RadioButton.TabIndex = 12
        Me.cplus4_hdr_RadioButton.Text = "#include <tuilibp4.h>"
        Me.cplus4_hdr_RadioButton.UseVisualStyleBackColor = True
        '
        'c64_hdr_RadioButton
        '
        Me.c64_hdr_RadioButton.AutoSize = True
        Me.c64_hdr_RadioButton.Checked = True
        Me.c64_hdr_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c64_hdr_RadioButton.Location = New System.Drawing.Point(170, 20)
        Me.c64_hdr_RadioButton.Name = "c64_hdr_RadioButton"
        Me.c64_hdr_RadioButton.Size = New System.Drawing.Size(153, 24)
        Me.c64_hdr_RadioButton.TabIndex = 11
        Me.c64_hdr_RadioButton.TabStop = True
        Me.c64_hdr_RadioButton.Text = "#include <tuilib.h>"
        Me.c64_hdr_RadioButton.UseVisualStyleBackColor = True
        '
        'User_Code_CheckBox
        '
        Me.User_Code_CheckBox.AutoSize = True
        Me.User_Code_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.User_Code_CheckBox.Location = New System.Drawing.Point(96, 136)
        Me.User_Code_CheckBox.Name = "User_Code_CheckBox"
        Me.User_Code_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.User_Code_CheckBox.TabIndex = 10
        Me.User_Code_CheckBox.UseVisualStyleBackColor = True
        '
        'string_CheckBox
        '
        Me.string_CheckBox.AutoSize = True
        Me.string_CheckBox.Checked = True
        Me.string_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.string_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.string_CheckBox.Location = New System.Drawing.Point(2, 80)
        Me.string_CheckBox.Name = "string_CheckBox"
        Me.string_CheckBox.Size = New System.Drawing.Size(161, 24)
        Me.string_CheckBox.TabIndex = 23
        Me.string_CheckBox.Text = "#include <string.h>"
        Me.string_CheckBox.UseVisualStyleBackColor = True
        '
        'scratchpad_TextBox
        '
        Me.scratchpad_TextBox.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scratchpad_TextBox.Location = New System.Drawing.Point(770, 321)
        Me.scratchpad_TextBox.Multiline = True
        Me.scratchpad_TextBox.Name = "scratchpad_TextBox"
        Me.scratchpad_TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.scratchpad_TextBox.Size = New System.Drawing.Size(547, 183)
        Me.scratchpad_TextBox.TabIndex = 22
        Me.scratchpad_TextBox.Visible = False
        '
        'x2_NumericUpDown
        '
        Me.x2_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x2_NumericUpDown.Location = New System.Drawing.Point(49, 88)
        Me.x2_NumericUpDown.Maximum = New Decimal(New Integer() {39, 0, 0, 0})
        Me.x2_NumericUpDown.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.x2_NumericUpDown.Name = "x2_NumericUpDown"
        Me.x2_NumericUpDown.Size = New System.Drawing.Size(54, 26)
        Me.x2_NumericUpDown.TabIndex = 11
        Me.x2_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.x2_NumericUpDown.Value = New Decimal(New Integer() {39, 0, 0, 0})
        '
        'y1_NumericUpDown
        '
        Me.y1_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.y1_NumericUpDown.Location = New System.Drawing.Point(178, 55)
        Me.y1_NumericUpDown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.y1_NumericUpDown.Name = "y1_NumericUpDown"
        Me.y1_NumericUpDown.Size = New System.Drawing.Size(54, 26)
        Me.y1_NumericUpDown.TabIndex = 12
        Me.y1_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'y2_NumericUpDown
        '
        Me.y2_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.y2_NumericUpDown.Location = New System.Drawing.Point(178, 86)
        Me.y2_NumericUpDown.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.y2_NumericUpDown.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.y2_NumericUpDown.Name = "y2_NumericUpDown"
        Me.y2_NumericUpDown.Size = New System.Drawing.Size(54, 26)
        Me.y2_NumericUpDown.TabIndex = 13
        Me.y2_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.y2_NumericUpDown.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'WindowGroupBox
        '
        Me.WindowGroupBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.WindowGroupBox.Controls.Add(Me.ProjectName_TextBox)
        Me.WindowGroupBox.Controls.Add(Me.Project_Name_Label)
        Me.WindowGroupBox.Controls.Add(Me.WeeGUI_CheckBox)
        Me.WindowGroupBox.Controls.Add(Me.Label8)
        Me.WindowGroupBox.Controls.Add(Me.fgl_atari_ListBox)
        Me.WindowGroupBox.Controls.Add(Me.Cols80_CheckBox)
        Me.WindowGroupBox.Controls.Add(Me.window_RadioButton)
        Me.WindowGroupBox.Controls.Add(Me.menu_RadioButton)
        Me.WindowGroupBox.Controls.Add(Me.menu_CheckBox)
        Me.WindowGroupBox.Controls.Add(Me.Label7)
        Me.WindowGroupBox.Controls.Add(Me.bgcolor_ListBox)
        Me.WindowGroupBox.Controls.Add(Me.Label6)
        Me.WindowGroupBox.Controls.Add(Me.color_ListBox)
        Me.WindowGroupBox.Controls.Add(Me.basetype_CheckBox)
        Me.WindowGroupBox.Controls.Add(Me.Label5)
        Me.WindowGroupBox.Controls.Add(Me.title_TextBox)
        Me.WindowGroupBox.Controls.Add(Me.Label4)
        Me.WindowGroupBox.Controls.Add(Me.Label3)
        Me.WindowGroupBox.Controls.Add(Me.Label2)
        Me.WindowGroupBox.Controls.Add(Me.Label1)
        Me.WindowGroupBox.Controls.Add(Me.y1_NumericUpDown)
        Me.WindowGroupBox.Controls.Add(Me.y2_NumericUpDown)
        Me.WindowGroupBox.Controls.Add(Me.x1_NumericUpDown)
        Me.WindowGroupBox.Controls.Add(Me.x2_NumericUpDown)
        Me.WindowGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowGroupBox.Location = New System.Drawing.Point(12, 50)
        Me.WindowGroupBox.Name = "WindowGroupBox"
        Me.WindowGroupBox.Size = New System.Drawing.Size(477, 325)
        Me.WindowGroupBox.TabIndex = 14
        Me.WindowGroupBox.TabStop = False
        Me.WindowGroupBox.Text = "Window Definition"
        '
        'ProjectName_TextBox
        '
        Me.ProjectName_TextBox.Enabled = False
        Me.ProjectName_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectName_TextBox.Location = New System.Drawing.Point(117, 22)
        Me.ProjectName_TextBox.Name = "ProjectName_TextBox"
        Me.ProjectName_TextBox.Size = New System.Drawing.Size(115, 26)
        Me.ProjectName_TextBox.TabIndex = 33
        '
        'Project_Name_Label
        '
        Me.Project_Name_Label.AutoSize = True
        Me.Project_Name_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Project_Name_Label.Location = New System.Drawing.Point(6, 24)
        Me.Project_Name_Label.Name = "Project_Name_Label"
        Me.Project_Name_Label.Size = New System.Drawing.Size(112, 20)
        Me.Project_Name_Label.TabIndex = 32
        Me.Project_Name_Label.Text = "Project Name :"
        '
        'WeeGUI_CheckBox
        '
        Me.WeeGUI_CheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WeeGUI_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeeGUI_CheckBox.Location = New System.Drawing.Point(10, 236)
        Me.WeeGUI_CheckBox.Name = "WeeGUI_CheckBox"
        Me.WeeGUI_CheckBox.Size = New System.Drawing.Size(120, 24)
        Me.WeeGUI_CheckBox.TabIndex = 31
        Me.WeeGUI_CheckBox.Text = "WeeGUI"
        Me.WeeGUI_CheckBox.UseVisualStyleBackColor = True
        Me.WeeGUI_CheckBox.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(361, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 20)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Foreground:"
        '
        'fgl_atari_ListBox
        '
        Me.fgl_atari_ListBox.FormattingEnabled = True
        Me.fgl_atari_ListBox.ItemHeight = 16
        Me.fgl_atari_ListBox.Location = New System.Drawing.Point(365, 175)
        Me.fgl_atari_ListBox.Name = "fgl_atari_ListBox"
        Me.fgl_atari_ListBox.Size = New System.Drawing.Size(100, 52)
        Me.fgl_atari_ListBox.TabIndex = 29
        Me.fgl_atari_ListBox.Visible = False
        '
        'Cols80_CheckBox
        '
        Me.Cols80_CheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cols80_CheckBox.Enabled = False
        Me.Cols80_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cols80_CheckBox.Location = New System.Drawing.Point(10, 206)
        Me.Cols80_CheckBox.Name = "Cols80_CheckBox"
        Me.Cols80_CheckBox.Size = New System.Drawing.Size(120, 24)
        Me.Cols80_CheckBox.TabIndex = 28
        Me.Cols80_CheckBox.Text = "80 Columns"
        Me.Cols80_CheckBox.UseVisualStyleBackColor = True
        '
        'window_RadioButton
        '
        Me.window_RadioButton.CheckAlign = System.Drawing.ContentAlignment.TopRight
        Me.window_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.window_RadioButton.Location = New System.Drawing.Point(10, 298)
        Me.window_RadioButton.Name = "window_RadioButton"
        Me.window_RadioButton.Size = New System.Drawing.Size(142, 21)
        Me.window_RadioButton.TabIndex = 27
        Me.window_RadioButton.Text = "Start in Window"
        Me.window_RadioButton.UseVisualStyleBackColor = True
        Me.window_RadioButton.Visible = False
        '
        'menu_RadioButton
        '
        Me.menu_RadioButton.CheckAlign = System.Drawing.ContentAlignment.TopRight
        Me.menu_RadioButton.Checked = True
        Me.menu_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu_RadioButton.Location = New System.Drawing.Point(10, 271)
        Me.menu_RadioButton.Name = "menu_RadioButton"
        Me.menu_RadioButton.Size = New System.Drawing.Size(142, 21)
        Me.menu_RadioButton.TabIndex = 26
        Me.menu_RadioButton.TabStop = True
        Me.menu_RadioButton.Text = "Start in Menu"
        Me.menu_RadioButton.UseVisualStyleBackColor = True
        Me.menu_RadioButton.Visible = False
        '
        'menu_CheckBox
        '
        Me.menu_CheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.menu_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu_CheckBox.Location = New System.Drawing.Point(10, 176)
        Me.menu_CheckBox.Name = "menu_CheckBox"
        Me.menu_CheckBox.Size = New System.Drawing.Size(120, 24)
        Me.menu_CheckBox.TabIndex = 25
        Me.menu_CheckBox.Text = "Menu"
        Me.menu_CheckBox.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(361, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 20)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Background:"
        '
        'bgcolor_ListBox
        '
        Me.bgcolor_ListBox.FormattingEnabled = True
        Me.bgcolor_ListBox.ItemHeight = 16
        Me.bgcolor_ListBox.Location = New System.Drawing.Point(365, 40)
        Me.bgcolor_ListBox.Name = "bgcolor_ListBox"
        Me.bgcolor_ListBox.Size = New System.Drawing.Size(100, 260)
        Me.bgcolor_ListBox.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(243, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 20)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Text:"
        '
        'color_ListBox
        '
        Me.color_ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.color_ListBox.FormattingEnabled = True
        Me.color_ListBox.ItemHeight = 16
        Me.color_ListBox.Location = New System.Drawing.Point(245, 40)
        Me.color_ListBox.Name = "color_ListBox"
        Me.color_ListBox.Size = New System.Drawing.Size(110, 260)
        Me.color_ListBox.TabIndex = 21
        '
        'basetype_CheckBox
        '
        Me.basetype_CheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.basetype_CheckBox.Checked = True
        Me.basetype_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.basetype_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.basetype_CheckBox.Location = New System.Drawing.Point(10, 148)
        Me.basetype_CheckBox.Name = "basetype_CheckBox"
        Me.basetype_CheckBox.Size = New System.Drawing.Size(120, 24)
        Me.basetype_CheckBox.TabIndex = 20
        Me.basetype_CheckBox.Text = "Base Type"
        Me.basetype_CheckBox.UseVisualStyleBackColor = True
        Me.basetype_CheckBox.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Text:"
        '
        'title_TextBox
        '
        Me.title_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title_TextBox.Location = New System.Drawing.Point(49, 120)
        Me.title_TextBox.Name = "title_TextBox"
        Me.title_TextBox.Size = New System.Drawing.Size(183, 26)
        Me.title_TextBox.TabIndex = 18
        Me.title_TextBox.Text = "Window"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(139, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Y2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "X2:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(139, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Y1:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "X1:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File_MenuItem, Me.SettingsToolStripMenuItem, Me.BuildToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1354, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "Run Emualtor"
        '
        'File_MenuItem
        '
        Me.File_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveProjectToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.File_MenuItem.Name = "File_MenuItem"
        Me.File_MenuItem.Size = New System.Drawing.Size(37, 20)
        Me.File_MenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.OpenToolStripMenuItem.Text = "Open Project"
        '
        'SaveProjectToolStripMenuItem
        '
        Me.SaveProjectToolStripMenuItem.Name = "SaveProjectToolStripMenuItem"
        Me.SaveProjectToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SaveProjectToolStripMenuItem.Text = "Save Project"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(140, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'BuildToolStripMenuItem
        '
        Me.BuildToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerateCodeToolStripMenuItem, Me.SaveCodeToolStripMenuItem, Me.CompileToolStripMenuItem, Me.RunInEmulatorToolStripMenuItem, Me.EasyBuildToolStripMenuItem})
        Me.BuildToolStripMenuItem.Name = "BuildToolStripMenuItem"
        Me.BuildToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.BuildToolStripMenuItem.Text = "Build"
        '
        'GenerateCodeToolStripMenuItem
        '
        Me.GenerateCodeToolStripMenuItem.Name = "GenerateCodeToolStripMenuItem"
        Me.GenerateCodeToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.GenerateCodeToolStripMenuItem.Text = "Generate Code"
        '
        'SaveCodeToolStripMenuItem
        '
        Me.SaveCodeToolStripMenuItem.Name = "SaveCodeToolStripMenuItem"
        Me.SaveCodeToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SaveCodeToolStripMenuItem.Text = "Save Code"
        '
        'CompileToolStripMenuItem
        '
        Me.CompileToolStripMenuItem.Name = "CompileToolStripMenuItem"
        Me.CompileToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CompileToolStripMenuItem.Text = "Compile"
        '
        'RunInEmulatorToolStripMenuItem
        '
        Me.RunInEmulatorToolStripMenuItem.Name = "RunInEmulatorToolStripMenuItem"
        Me.RunInEmulatorToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.RunInEmulatorToolStripMenuItem.Text = "Run in Emulator"
        '
        'EasyBuildToolStripMenuItem
        '
        Me.EasyBuildToolStripMenuItem.Name = "EasyBuildToolStripMenuItem"
        Me.EasyBuildToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.EasyBuildToolStripMenuItem.Text = "Easy Build"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RetroCIDEToolStripMenuItem, Me.TUICLibraryToolStripMenuItem, Me.CC65FunctionRefToolStripMenuItem, Me.CiderPressWebSiteToolStripMenuItem, Me.AppleWinToolStripMenuItem, Me.ViceCommodoreEmulatorsToolStripMenuItem, Me.AltirraAtariEmulatorToolStripMenuItem, Me.WeeGUIToolStripMenuItem, Me.AboutRetroCIDEToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'RetroCIDEToolStripMenuItem
        '
        Me.RetroCIDEToolStripMenuItem.Name = "RetroCIDEToolStripMenuItem"
        Me.RetroCIDEToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.RetroCIDEToolStripMenuItem.Text = "Retro GUI IDE"
        '
        'TUICLibraryToolStripMenuItem
        '
        Me.TUICLibraryToolStripMenuItem.Name = "TUICLibraryToolStripMenuItem"
        Me.TUICLibraryToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.TUICLibraryToolStripMenuItem.Text = "TUI C library"
        '
        'CC65FunctionRefToolStripMenuItem
        '
        Me.CC65FunctionRefToolStripMenuItem.Name = "CC65FunctionRefToolStripMenuItem"
        Me.CC65FunctionRefToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.CC65FunctionRefToolStripMenuItem.Text = "CC65 Function Ref"
        '
        'CiderPressWebSiteToolStripMenuItem
        '
        Me.CiderPressWebSiteToolStripMenuItem.Name = "CiderPressWebSiteToolStripMenuItem"
        Me.CiderPressWebSiteToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.CiderPressWebSiteToolStripMenuItem.Text = "Cider Press Web Site"
        '
        'AppleWinToolStripMenuItem
        '
        Me.AppleWinToolStripMenuItem.Name = "AppleWinToolStripMenuItem"
        Me.AppleWinToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AppleWinToolStripMenuItem.Text = "AppleWin - Apple IIe Emulator"
        '
        'ViceCommodoreEmulatorsToolStripMenuItem
        '
        Me.ViceCommodoreEmulatorsToolStripMenuItem.Name = "ViceCommodoreEmulatorsToolStripMenuItem"
        Me.ViceCommodoreEmulatorsToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.ViceCommodoreEmulatorsToolStripMenuItem.Text = "Vice Commodore Emulators"
        '
        'AltirraAtariEmulatorToolStripMenuItem
        '
        Me.AltirraAtariEmulatorToolStripMenuItem.Name = "AltirraAtariEmulatorToolStripMenuItem"
        Me.AltirraAtariEmulatorToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AltirraAtariEmulatorToolStripMenuItem.Text = "Altirra - Atari Emulator"
        '
        'WeeGUIToolStripMenuItem
        '
        Me.WeeGUIToolStripMenuItem.Name = "WeeGUIToolStripMenuItem"
        Me.WeeGUIToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.WeeGUIToolStripMenuItem.Text = "WeeGUI"
        '
        'AboutRetroCIDEToolStripMenuItem
        '
        Me.AboutRetroCIDEToolStripMenuItem.Name = "AboutRetroCIDEToolStripMenuItem"
        Me.AboutRetroCIDEToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AboutRetroCIDEToolStripMenuItem.Text = "About Retro GUI IDE"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "txt"
        '
        'TargetSystemGroupBox
        '
        Me.TargetSystemGroupBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TargetSystemGroupBox.Controls.Add(Me.Oricts_RadioButton)
        Me.TargetSystemGroupBox.Controls.Add(Me.Applets_RadioButton)
        Me.TargetSystemGroupBox.Controls.Add(Me.Atarits_RadioButton)
        Me.TargetSystemGroupBox.Controls.Add(Me.plus4ts_RadioButton)
        Me.TargetSystemGroupBox.Controls.Add(Me.c128ts_RadioButton)
        Me.TargetSystemGroupBox.Controls.Add(Me.c64ts_RadioButton)
        Me.TargetSystemGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TargetSystemGroupBox.Location = New System.Drawing.Point(768, 52)
        Me.TargetSystemGroupBox.Name = "TargetSystemGroupBox"
        Me.TargetSystemGroupBox.Size = New System.Drawing.Size(549, 70)
        Me.TargetSystemGroupBox.TabIndex = 17
        Me.TargetSystemGroupBox.TabStop = False
        Me.TargetSystemGroupBox.Text = "Target System"
        '
        'Oricts_RadioButton
        '
        Me.Oricts_RadioButton.AutoSize = True
        Me.Oricts_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oricts_RadioButton.Location = New System.Drawing.Point(356, 34)
        Me.Oricts_RadioButton.Name = "Oricts_RadioButton"
        Me.Oricts_RadioButton.Size = New System.Drawing.Size(105, 24)
        Me.Oricts_RadioButton.TabIndex = 5
        Me.Oricts_RadioButton.Text = "Oric Atmos"
        Me.Oricts_RadioButton.UseVisualStyleBackColor = True
        '
        'Applets_RadioButton
        '
        Me.Applets_RadioButton.AutoSize = True
        Me.Applets_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Applets_RadioButton.Location = New System.Drawing.Point(6, 38)
        Me.Applets_RadioButton.Name = "Applets_RadioButton"
        Me.Applets_RadioButton.Size = New System.Drawing.Size(95, 24)
        Me.Applets_RadioButton.TabIndex = 4
        Me.Applets_RadioButton.Text = "Apple II/e"
        Me.Applets_RadioButton.UseVisualStyleBackColor = True
        '
        'Atarits_RadioButton
        '
        Me.Atarits_RadioButton.AutoSize = True
        Me.Atarits_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atarits_RadioButton.Location = New System.Drawing.Point(170, 34)
        Me.Atarits_RadioButton.Name = "Atarits_RadioButton"
        Me.Atarits_RadioButton.Size = New System.Drawing.Size(122, 24)
        Me.Atarits_RadioButton.TabIndex = 3
        Me.Atarits_RadioButton.Text = "Atari 400/800"
        Me.Atarits_RadioButton.UseVisualStyleBackColor = True
        '
        'plus4ts_RadioButton
        '
        Me.plus4ts_RadioButton.AutoSize = True
        Me.plus4ts_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plus4ts_RadioButton.Location = New System.Drawing.Point(356, 13)
        Me.plus4ts_RadioButton.Name = "plus4ts_RadioButton"
        Me.plus4ts_RadioButton.Size = New System.Drawing.Size(160, 24)
        Me.plus4ts_RadioButton.TabIndex = 2
        Me.plus4ts_RadioButton.Text = "Commodore plus/4"
        Me.plus4ts_RadioButton.UseVisualStyleBackColor = True
        '
        'c128ts_RadioButton
        '
        Me.c128ts_RadioButton.AutoSize = True
        Me.c128ts_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c128ts_RadioButton.Location = New System.Drawing.Point(170, 13)
        Me.c128ts_RadioButton.Name = "c128ts_RadioButton"
        Me.c128ts_RadioButton.Size = New System.Drawing.Size(145, 24)
        Me.c128ts_RadioButton.TabIndex = 1
        Me.c128ts_RadioButton.Text = "Commodore 128"
        Me.c128ts_RadioButton.UseVisualStyleBackColor = True
        '
        'c64ts_RadioButton
        '
        Me.c64ts_RadioButton.AutoSize = True
        Me.c64ts_RadioButton.Checked = True
        Me.c64ts_RadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c64ts_RadioButton.Location = New System.Drawing.Point(6, 17)
        Me.c64ts_RadioButton.Name = "c64ts_RadioButton"
        Me.c64ts_RadioButton.Size = New System.Drawing.Size(136, 24)
        Me.c64ts_RadioButton.TabIndex = 0
        Me.c64ts_RadioButton.TabStop = True
        Me.c64ts_RadioButton.Text = "Commodore 64"
        Me.c64ts_RadioButton.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.toolStripSeparator, Me.ToolStripButton5, Me.toolStripSeparator2, Me.ToolStripButton8, Me.ToolStripButton4, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton6, Me.ToolStripSeparator4, Me.ToolStripButton7, Me.ToolStripSeparator5, Me.HelpToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1354, 25)
        Me.ToolStrip1.TabIndex = 18
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "&New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "&Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripButton5.Text = "Compiler and Emulator Settings"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripButton8.Text = "Code Save Compile Run"
        Me.ToolStripButton8.ToolTipText = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripButton4.Text = "Generate Code"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripButton1.Text = "Save Code"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripButton2.Text = "Compile"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripButton3.Text = "Run Emulator"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "CiderPress"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "FileZilla"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "He&lp"
        '
        'MenuGroupBox
        '
        Me.MenuGroupBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuGroupBox.Controls.Add(Me.CallBack_Button)
        Me.MenuGroupBox.Controls.Add(Me.Button1)
        Me.MenuGroupBox.Controls.Add(Me.RemoveMenuButton)
        Me.MenuGroupBox.Controls.Add(Me.RenameMenuButton)
        Me.MenuGroupBox.Controls.Add(Me.AddSubItemButton)
        Me.MenuGroupBox.Controls.Add(Me.AddMenu_Button)
        Me.MenuGroupBox.Controls.Add(Me.TreeView1)
        Me.MenuGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuGroupBox.Location = New System.Drawing.Point(497, 50)
        Me.MenuGroupBox.Name = "MenuGroupBox"
        Me.MenuGroupBox.Size = New System.Drawing.Size(259, 325)
        Me.MenuGroupBox.TabIndex = 19
        Me.MenuGroupBox.TabStop = False
        Me.MenuGroupBox.Text = "Menu Definition"
        Me.MenuGroupBox.Visible = False
        '
        'CallBack_Button
        '
        Me.CallBack_Button.Location = New System.Drawing.Point(6, 285)
        Me.CallBack_Button.Name = "CallBack_Button"
        Me.CallBack_Button.Size = New System.Drawing.Size(100, 25)
        Me.CallBack_Button.TabIndex = 6
        Me.CallBack_Button.Text = "Call Back Function"
        Me.CallBack_Button.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(151, 285)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Default"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'RemoveMenuButton
        '
        Me.RemoveMenuButton.Location = New System.Drawing.Point(151, 250)
        Me.RemoveMenuButton.Name = "RemoveMenuButton"
        Me.RemoveMenuButton.Size = New System.Drawing.Size(100, 25)
        Me.RemoveMenuButton.TabIndex = 4
        Me.RemoveMenuButton.Text = "Remove"
        Me.RemoveMenuButton.UseVisualStyleBackColor = True
        '
        'RenameMenuButton
        '
        Me.RenameMenuButton.Location = New System.Drawing.Point(151, 217)
        Me.RenameMenuButton.Name = "RenameMenuButton"
        Me.RenameMenuButton.Size = New System.Drawing.Size(100, 25)
        Me.RenameMenuButton.TabIndex = 3
        Me.RenameMenuButton.Text = "Rename"
        Me.RenameMenuButton.UseVisualStyleBackColor = True
        '
        'AddSubItemButton
        '
        Me.AddSubItemButton.Location = New System.Drawing.Point(6, 250)
        Me.AddSubItemButton.Name = "AddSubItemButton"
        Me.AddSubItemButton.Size = New System.Drawing.Size(100, 25)
        Me.AddSubItemButton.TabIndex = 2
        Me.AddSubItemButton.Text = "Add Sub Item"
        Me.AddSubItemButton.UseVisualStyleBackColor = True
        '
        'AddMenu_Button
        '
        Me.AddMenu_Button.Location = New System.Drawing.Point(6, 219)
        Me.AddMenu_Button.Name = "AddMenu_Button"
        Me.AddMenu_Button.Size = New System.Drawing.Size(100, 23)
        Me.AddMenu_Button.TabIndex = 1
        Me.AddMenu_Button.Text = "Add Menu "
        Me.AddMenu_Button.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(6, 24)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(247, 184)
        Me.TreeView1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.object_default_quit_CheckBox)
        Me.GroupBox1.Controls.Add(Me.edit_cancel_Button)
        Me.GroupBox1.Controls.Add(Me.edit_save_Button)
        Me.GroupBox1.Controls.Add(Me.callback_Label)
        Me.GroupBox1.Controls.Add(Me.callback_TextBox)
        Me.GroupBox1.Controls.Add(Me.max_Label)
        Me.GroupBox1.Controls.Add(Me.max_NumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Min_Label)
        Me.GroupBox1.Controls.Add(Me.Min_NumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Height_Label)
        Me.GroupBox1.Controls.Add(Me.Height_NumericUpDown)
        Me.GroupBox1.Controls.Add(Me.width_Label)
        Me.GroupBox1.Controls.Add(Me.width_NumericUpDown)
        Me.GroupBox1.Controls.Add(Me.value_Label)
        Me.GroupBox1.Controls.Add(Me.value_TextBox)
        Me.GroupBox1.Controls.Add(Me.Edit_Object_Button)
        Me.GroupBox1.Controls.Add(Me.Remove_Object_Button)
        Me.GroupBox1.Controls.Add(Me.Add_Object_Button)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Objects_ListBox)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Object_TextBox)
        Me.GroupBox1.Controls.Add(Me.Object_Types_ListBox)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Object_Y_NumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Object_X_NumericUpDown)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 381)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(744, 249)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Objects Definition"
        '
        'object_default_quit_CheckBox
        '
        Me.object_default_quit_CheckBox.AutoSize = True
        Me.object_default_quit_CheckBox.Location = New System.Drawing.Point(338, 146)
        Me.object_default_quit_CheckBox.Name = "object_default_quit_CheckBox"
        Me.object_default_quit_CheckBox.Size = New System.Drawing.Size(160, 21)
        Me.object_default_quit_CheckBox.TabIndex = 45
        Me.object_default_quit_CheckBox.Text = "Default Quit Function"
        Me.object_default_quit_CheckBox.UseVisualStyleBackColor = True
        Me.object_default_quit_CheckBox.Visible = False
        '
        'edit_cancel_Button
        '
        Me.edit_cancel_Button.Location = New System.Drawing.Point(662, 47)
        Me.edit_cancel_Button.Name = "edit_cancel_Button"
        Me.edit_cancel_Button.Size = New System.Drawing.Size(74, 25)
        Me.edit_cancel_Button.TabIndex = 44
        Me.edit_cancel_Button.Text = "Cancel"
        Me.edit_cancel_Button.UseVisualStyleBackColor = True
        Me.edit_cancel_Button.Visible = False
        '
        'edit_save_Button
        '
        Me.edit_save_Button.Location = New System.Drawing.Point(531, 47)
        Me.edit_save_Button.Name = "edit_save_Button"
        Me.edit_save_Button.Size = New System.Drawing.Size(60, 25)
        Me.edit_save_Button.TabIndex = 43
        Me.edit_save_Button.Text = "Save"
        Me.edit_save_Button.UseVisualStyleBackColor = True
        Me.edit_save_Button.Visible = False
        '
        'callback_Label
        '
        Me.callback_Label.AutoSize = True
        Me.callback_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.callback_Label.Location = New System.Drawing.Point(273, 83)
        Me.callback_Label.Name = "callback_Label"
        Me.callback_Label.Size = New System.Drawing.Size(141, 20)
        Me.callback_Label.TabIndex = 42
        Me.callback_Label.Text = "Call Back Function"
        '
        'callback_TextBox
        '
        Me.callback_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.callback_TextBox.Location = New System.Drawing.Point(277, 108)
        Me.callback_TextBox.Name = "callback_TextBox"
        Me.callback_TextBox.Size = New System.Drawing.Size(244, 26)
        Me.callback_TextBox.TabIndex = 41
        '
        'max_Label
        '
        Me.max_Label.AutoSize = True
        Me.max_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.max_Label.Location = New System.Drawing.Point(153, 178)
        Me.max_Label.Name = "max_Label"
        Me.max_Label.Size = New System.Drawing.Size(42, 20)
        Me.max_Label.TabIndex = 40
        Me.max_Label.Text = "Max:"
        '
        'max_NumericUpDown
        '
        Me.max_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.max_NumericUpDown.Location = New System.Drawing.Point(213, 175)
        Me.max_NumericUpDown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.max_NumericUpDown.Name = "max_NumericUpDown"
        Me.max_NumericUpDown.Size = New System.Drawing.Size(87, 26)
        Me.max_NumericUpDown.TabIndex = 39
        Me.max_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Min_Label
        '
        Me.Min_Label.AutoSize = True
        Me.Min_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Min_Label.Location = New System.Drawing.Point(153, 147)
        Me.Min_Label.Name = "Min_Label"
        Me.Min_Label.Size = New System.Drawing.Size(38, 20)
        Me.Min_Label.TabIndex = 38
        Me.Min_Label.Text = "Min:"
        '
        'Min_NumericUpDown
        '
        Me.Min_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Min_NumericUpDown.Location = New System.Drawing.Point(213, 144)
        Me.Min_NumericUpDown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Min_NumericUpDown.Name = "Min_NumericUpDown"
        Me.Min_NumericUpDown.Size = New System.Drawing.Size(87, 26)
        Me.Min_NumericUpDown.TabIndex = 37
        Me.Min_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Height_Label
        '
        Me.Height_Label.AutoSize = True
        Me.Height_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Height_Label.Location = New System.Drawing.Point(153, 116)
        Me.Height_Label.Name = "Height_Label"
        Me.Height_Label.Size = New System.Drawing.Size(60, 20)
        Me.Height_Label.TabIndex = 36
        Me.Height_Label.Text = "Height:"
        '
        'Height_NumericUpDown
        '
        Me.Height_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Height_NumericUpDown.Location = New System.Drawing.Point(213, 113)
        Me.Height_NumericUpDown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Height_NumericUpDown.Name = "Height_NumericUpDown"
        Me.Height_NumericUpDown.Size = New System.Drawing.Size(48, 26)
        Me.Height_NumericUpDown.TabIndex = 35
        Me.Height_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'width_Label
        '
        Me.width_Label.AutoSize = True
        Me.width_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.width_Label.Location = New System.Drawing.Point(153, 86)
        Me.width_Label.Name = "width_Label"
        Me.width_Label.Size = New System.Drawing.Size(54, 20)
        Me.width_Label.TabIndex = 34
        Me.width_Label.Text = "Width:"
        '
        'width_NumericUpDown
        '
        Me.width_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.width_NumericUpDown.Location = New System.Drawing.Point(213, 83)
        Me.width_NumericUpDown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.width_NumericUpDown.Name = "width_NumericUpDown"
        Me.width_NumericUpDown.Size = New System.Drawing.Size(48, 26)
        Me.width_NumericUpDown.TabIndex = 33
        Me.width_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'value_Label
        '
        Me.value_Label.AutoSize = True
        Me.value_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.value_Label.Location = New System.Drawing.Point(273, 53)
        Me.value_Label.Name = "value_Label"
        Me.value_Label.Size = New System.Drawing.Size(54, 20)
        Me.value_Label.TabIndex = 32
        Me.value_Label.Text = "Value:"
        '
        'value_TextBox
        '
        Me.value_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.value_TextBox.Location = New System.Drawing.Point(338, 50)
        Me.value_TextBox.Name = "value_TextBox"
        Me.value_TextBox.Size = New System.Drawing.Size(183, 26)
        Me.value_TextBox.TabIndex = 31
        '
        'Edit_Object_Button
        '
        Me.Edit_Object_Button.Location = New System.Drawing.Point(596, 47)
        Me.Edit_Object_Button.Name = "Edit_Object_Button"
        Me.Edit_Object_Button.Size = New System.Drawing.Size(60, 25)
        Me.Edit_Object_Button.TabIndex = 30
        Me.Edit_Object_Button.Text = "Edit"
        Me.Edit_Object_Button.UseVisualStyleBackColor = True
        '
        'Remove_Object_Button
        '
        Me.Remove_Object_Button.Location = New System.Drawing.Point(662, 47)
        Me.Remove_Object_Button.Name = "Remove_Object_Button"
        Me.Remove_Object_Button.Size = New System.Drawing.Size(74, 25)
        Me.Remove_Object_Button.TabIndex = 29
        Me.Remove_Object_Button.Text = "Remove"
        Me.Remove_Object_Button.UseVisualStyleBackColor = True
        '
        'Add_Object_Button
        '
        Me.Add_Object_Button.Location = New System.Drawing.Point(531, 47)
        Me.Add_Object_Button.Name = "Add_Object_Button"
        Me.Add_Object_Button.Size = New System.Drawing.Size(60, 25)
        Me.Add_Object_Button.TabIndex = 28
        Me.Add_Object_Button.Text = "Add"
        Me.Add_Object_Button.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 20)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Object Type:"
        '
        'Objects_ListBox
        '
        Me.Objects_ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Objects_ListBox.FormattingEnabled = True
        Me.Objects_ListBox.ItemHeight = 16
        Me.Objects_ListBox.Location = New System.Drawing.Point(530, 74)
        Me.Objects_ListBox.Name = "Objects_ListBox"
        Me.Objects_ListBox.Size = New System.Drawing.Size(206, 164)
        Me.Objects_ListBox.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(270, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 20)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Caption:"
        '
        'Object_TextBox
        '
        Me.Object_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Object_TextBox.Location = New System.Drawing.Point(339, 18)
        Me.Object_TextBox.Name = "Object_TextBox"
        Me.Object_TextBox.Size = New System.Drawing.Size(397, 26)
        Me.Object_TextBox.TabIndex = 23
        '
        'Object_Types_ListBox
        '
        Me.Object_Types_ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Object_Types_ListBox.FormattingEnabled = True
        Me.Object_Types_ListBox.ItemHeight = 16
        Me.Object_Types_ListBox.Location = New System.Drawing.Point(10, 52)
        Me.Object_Types_ListBox.Name = "Object_Types_ListBox"
        Me.Object_Types_ListBox.Size = New System.Drawing.Size(142, 148)
        Me.Object_Types_ListBox.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(167, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 20)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Y:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(168, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "X:"
        '
        'Object_Y_NumericUpDown
        '
        Me.Object_Y_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Object_Y_NumericUpDown.Location = New System.Drawing.Point(214, 50)
        Me.Object_Y_NumericUpDown.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Object_Y_NumericUpDown.Name = "Object_Y_NumericUpDown"
        Me.Object_Y_NumericUpDown.Size = New System.Drawing.Size(48, 26)
        Me.Object_Y_NumericUpDown.TabIndex = 17
        Me.Object_Y_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Object_X_NumericUpDown
        '
        Me.Object_X_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Object_X_NumericUpDown.Location = New System.Drawing.Point(213, 15)
        Me.Object_X_NumericUpDown.Maximum = New Decimal(New Integer() {78, 0, 0, 0})
        Me.Object_X_NumericUpDown.Name = "Object_X_NumericUpDown"
        Me.Object_X_NumericUpDown.Size = New System.Drawing.Size(48, 26)
        Me.Object_X_NumericUpDown.TabIndex = 16
        Me.Object_X_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'scratchpad_Label
        '
        Me.scratchpad_Label.AutoSize = True
        Me.scratchpad_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scratchpad_Label.Location = New System.Drawing.Point(772, 128)
        Me.scratchpad_Label.Name = "scratchpad_Label"
        Me.scratchpad_Label.Size = New System.Drawing.Size(160, 20)
        Me.scratchpad_Label.TabIndex = 24
        Me.scratchpad_Label.Text = "Callback Scratch Pad"
        Me.scratchpad_Label.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1354, 656)
        Me.Controls.Add(Me.scratchpad_TextBox)
        Me.Controls.Add(Me.scratchpad_Label)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuGroupBox)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TargetSystemGroupBox)
        Me.Controls.Add(Me.WindowGroupBox)
        Me.Controls.Add(Me.HeaderFilesGroupBox)
        Me.Controls.Add(Me.code_TextBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retro GUI IDE Ver 0.9.0"
        CType(Me.x1_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderFilesGroupBox.ResumeLayout(False)
        Me.HeaderFilesGroupBox.PerformLayout()
        CType(Me.x2_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.y1_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.y2_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowGroupBox.ResumeLayout(False)
        Me.WindowGroupBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TargetSystemGroupBox.ResumeLayout(False)
        Me.TargetSystemGroupBox.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuGroupBox.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.max_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Min_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Height_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.width_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Object_Y_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Object_X_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
