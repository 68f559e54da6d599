Partial Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickSupportModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_Proj = New System.Windows.Forms.Label()
        Me.Cmd_Proj = New System.Windows.Forms.Button()
        Me.Cmd_Retrieve = New System.Windows.Forms.Button()
        Me.Cmd_Save = New System.Windows.Forms.Button()
        Me.Cmd_Clear = New System.Windows.Forms.Button()
        Me.Cmd_FHA = New System.Windows.Forms.Button()
        Me.Cmd_Print = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Tx2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tx3 = New System.Windows.Forms.TextBox()
        Me.Tx4 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Tx5 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt1 = New System.Windows.Forms.Button()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.Tx6 = New System.Windows.Forms.TextBox()
        Me.Tx7 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Tx8 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt2 = New System.Windows.Forms.Button()
        Me.Chk2 = New System.Windows.Forms.CheckBox()
        Me.Tx9 = New System.Windows.Forms.TextBox()
        Me.Tx10 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Tx11 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt3 = New System.Windows.Forms.Button()
        Me.Chk3 = New System.Windows.Forms.CheckBox()
        Me.Tx12 = New System.Windows.Forms.TextBox()
        Me.Tx13 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Tx14 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt4 = New System.Windows.Forms.Button()
        Me.Chk4 = New System.Windows.Forms.CheckBox()
        Me.Tx15 = New System.Windows.Forms.TextBox()
        Me.Tx16 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Tx17 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt5 = New System.Windows.Forms.Button()
        Me.Chk5 = New System.Windows.Forms.CheckBox()
        Me.Tx18 = New System.Windows.Forms.TextBox()
        Me.Tx19 = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Tx20 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt6 = New System.Windows.Forms.Button()
        Me.Chk6 = New System.Windows.Forms.CheckBox()
        Me.Tx21 = New System.Windows.Forms.TextBox()
        Me.Tx22 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Tx23 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt7 = New System.Windows.Forms.Button()
        Me.Chk7 = New System.Windows.Forms.CheckBox()
        Me.Tx24 = New System.Windows.Forms.TextBox()
        Me.Tx25 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Tx26 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt8 = New System.Windows.Forms.Button()
        Me.Chk8 = New System.Windows.Forms.CheckBox()
        Me.Tx38 = New System.Windows.Forms.TextBox()
        Me.Tx39 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Tx40 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt9 = New System.Windows.Forms.Button()
        Me.Chk9 = New System.Windows.Forms.CheckBox()
        Me.Tx41 = New System.Windows.Forms.TextBox()
        Me.Tx42 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Tx43 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt10 = New System.Windows.Forms.Button()
        Me.Chk10 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tx27 = New System.Windows.Forms.TextBox()
        Me.Cmd_Date = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Tx44 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Tx45 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tx50 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Tx28 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Tx29 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Tx37 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Tx33 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Tx34 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Tx49 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Tx36 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tx30 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tx31 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tx32 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Tx35 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Tx46 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Tx47 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Tx48 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Cbo_RL = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(960, 24)
        Me.MenuStrip1.TabIndex = 100
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.QuickSupportModuleToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpTopicsToolStripMenuItem
        '
        Me.HelpTopicsToolStripMenuItem.Name = "HelpTopicsToolStripMenuItem"
        Me.HelpTopicsToolStripMenuItem.Text = "Help &Topics"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'QuickSupportModuleToolStripMenuItem
        '
        Me.QuickSupportModuleToolStripMenuItem.Enabled = False
        Me.QuickSupportModuleToolStripMenuItem.Name = "QuickSupportModuleToolStripMenuItem"
        Me.QuickSupportModuleToolStripMenuItem.Text = "&Quick Support Module"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(70, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "BRANOVO"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(72, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Residential Lease"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(330, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Project :"
        '
        'Lbl_Proj
        '
        Me.Lbl_Proj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Proj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Proj.Location = New System.Drawing.Point(400, 33)
        Me.Lbl_Proj.Name = "Lbl_Proj"
        Me.Lbl_Proj.Size = New System.Drawing.Size(540, 20)
        Me.Lbl_Proj.TabIndex = 32
        '
        'Cmd_Proj
        '
        Me.Cmd_Proj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Proj.Location = New System.Drawing.Point(330, 62)
        Me.Cmd_Proj.Name = "Cmd_Proj"
        Me.Cmd_Proj.Size = New System.Drawing.Size(98, 23)
        Me.Cmd_Proj.TabIndex = 22
        Me.Cmd_Proj.Text = "Select &Project"
        Me.Cmd_Proj.UseVisualStyleBackColor = True
        '
        'Cmd_Retrieve
        '
        Me.Cmd_Retrieve.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Retrieve.Location = New System.Drawing.Point(432, 62)
        Me.Cmd_Retrieve.Name = "Cmd_Retrieve"
        Me.Cmd_Retrieve.Size = New System.Drawing.Size(98, 23)
        Me.Cmd_Retrieve.TabIndex = 23
        Me.Cmd_Retrieve.Text = "&Retrieve Lease"
        Me.Cmd_Retrieve.UseVisualStyleBackColor = True
        '
        'Cmd_Save
        '
        Me.Cmd_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Save.Location = New System.Drawing.Point(534, 62)
        Me.Cmd_Save.Name = "Cmd_Save"
        Me.Cmd_Save.Size = New System.Drawing.Size(98, 23)
        Me.Cmd_Save.TabIndex = 24
        Me.Cmd_Save.Text = "&Save Lease"
        Me.Cmd_Save.UseVisualStyleBackColor = True
        '
        'Cmd_Clear
        '
        Me.Cmd_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Clear.Location = New System.Drawing.Point(636, 62)
        Me.Cmd_Clear.Name = "Cmd_Clear"
        Me.Cmd_Clear.Size = New System.Drawing.Size(98, 23)
        Me.Cmd_Clear.TabIndex = 25
        Me.Cmd_Clear.Text = "C&lear Screen"
        Me.Cmd_Clear.UseVisualStyleBackColor = True
        '
        'Cmd_FHA
        '
        Me.Cmd_FHA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_FHA.Location = New System.Drawing.Point(738, 62)
        Me.Cmd_FHA.Name = "Cmd_FHA"
        Me.Cmd_FHA.Size = New System.Drawing.Size(98, 23)
        Me.Cmd_FHA.TabIndex = 26
        Me.Cmd_FHA.Text = "&FHA Import"
        Me.Cmd_FHA.UseVisualStyleBackColor = True
        '
        'Cmd_Print
        '
        Me.Cmd_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Print.Location = New System.Drawing.Point(840, 62)
        Me.Cmd_Print.Name = "Cmd_Print"
        Me.Cmd_Print.Size = New System.Drawing.Size(98, 23)
        Me.Cmd_Print.TabIndex = 27
        Me.Cmd_Print.Text = "Pri&nt"
        Me.Cmd_Print.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "Unit Number"
        '
        'Tx1
        '
        Me.Tx1.Location = New System.Drawing.Point(100, 93)
        Me.Tx1.Name = "Tx1"
        Me.Tx1.Size = New System.Drawing.Size(90, 20)
        Me.Tx1.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(210, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Unit Address"
        '
        'Tx2
        '
        Me.Tx2.Location = New System.Drawing.Point(290, 93)
        Me.Tx2.Name = "Tx2"
        Me.Tx2.Size = New System.Drawing.Size(380, 20)
        Me.Tx2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Tx3)
        Me.GroupBox1.Controls.Add(Me.Tx4)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Tx5)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt1)
        Me.GroupBox1.Controls.Add(Me.Chk1)
        Me.GroupBox1.Controls.Add(Me.Tx6)
        Me.GroupBox1.Controls.Add(Me.Tx7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Tx8)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt2)
        Me.GroupBox1.Controls.Add(Me.Chk2)
        Me.GroupBox1.Controls.Add(Me.Tx9)
        Me.GroupBox1.Controls.Add(Me.Tx10)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Tx11)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt3)
        Me.GroupBox1.Controls.Add(Me.Chk3)
        Me.GroupBox1.Controls.Add(Me.Tx12)
        Me.GroupBox1.Controls.Add(Me.Tx13)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Tx14)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt4)
        Me.GroupBox1.Controls.Add(Me.Chk4)
        Me.GroupBox1.Controls.Add(Me.Tx15)
        Me.GroupBox1.Controls.Add(Me.Tx16)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Tx17)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt5)
        Me.GroupBox1.Controls.Add(Me.Chk5)
        Me.GroupBox1.Controls.Add(Me.Tx18)
        Me.GroupBox1.Controls.Add(Me.Tx19)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Tx20)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt6)
        Me.GroupBox1.Controls.Add(Me.Chk6)
        Me.GroupBox1.Controls.Add(Me.Tx21)
        Me.GroupBox1.Controls.Add(Me.Tx22)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Tx23)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt7)
        Me.GroupBox1.Controls.Add(Me.Chk7)
        Me.GroupBox1.Controls.Add(Me.Tx24)
        Me.GroupBox1.Controls.Add(Me.Tx25)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Tx26)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt8)
        Me.GroupBox1.Controls.Add(Me.Chk8)
        Me.GroupBox1.Controls.Add(Me.Tx38)
        Me.GroupBox1.Controls.Add(Me.Tx39)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Tx40)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt9)
        Me.GroupBox1.Controls.Add(Me.Chk9)
        Me.GroupBox1.Controls.Add(Me.Tx41)
        Me.GroupBox1.Controls.Add(Me.Tx42)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Tx43)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt10)
        Me.GroupBox1.Controls.Add(Me.Chk10)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 122)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 318)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Household "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(228, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Birth Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(358, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Relationship"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(508, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Adult"
        '
        'Tx3
        '
        Me.Tx3.Location = New System.Drawing.Point(10, 38)
        Me.Tx3.Name = "Tx3"
        Me.Tx3.Size = New System.Drawing.Size(210, 20)
        Me.Tx3.TabIndex = 0
        '
        'Tx4
        '
        Me.Tx4.Location = New System.Drawing.Point(228, 38)
        Me.Tx4.Name = "Tx4"
        Me.Tx4.Size = New System.Drawing.Size(90, 20)
        Me.Tx4.TabIndex = 1
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(320, 37)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(26, 22)
        Me.Button7.TabIndex = 34
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Tx5
        '
        Me.Tx5.Location = New System.Drawing.Point(358, 38)
        Me.Tx5.Name = "Tx5"
        Me.Tx5.Size = New System.Drawing.Size(110, 20)
        Me.Tx5.TabIndex = 2
        '
        'Cmd_Tnt1
        '
        Me.Cmd_Tnt1.Location = New System.Drawing.Point(470, 37)
        Me.Cmd_Tnt1.Name = "Cmd_Tnt1"
        Me.Cmd_Tnt1.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt1.TabIndex = 35
        Me.Cmd_Tnt1.Text = "..."
        Me.Cmd_Tnt1.UseVisualStyleBackColor = True
        '
        'Chk1
        '
        Me.Chk1.AutoSize = True
        Me.Chk1.Location = New System.Drawing.Point(515, 41)
        Me.Chk1.Name = "Chk1"
        Me.Chk1.Size = New System.Drawing.Size(15, 14)
        Me.Chk1.TabIndex = 36
        Me.Chk1.UseVisualStyleBackColor = True
        '
        'Tx6
        '
        Me.Tx6.Location = New System.Drawing.Point(10, 65)
        Me.Tx6.Name = "Tx6"
        Me.Tx6.Size = New System.Drawing.Size(210, 20)
        Me.Tx6.TabIndex = 3
        '
        'Tx7
        '
        Me.Tx7.Location = New System.Drawing.Point(228, 65)
        Me.Tx7.Name = "Tx7"
        Me.Tx7.Size = New System.Drawing.Size(90, 20)
        Me.Tx7.TabIndex = 4
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(320, 64)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(26, 22)
        Me.Button8.TabIndex = 37
        Me.Button8.Text = "..."
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Tx8
        '
        Me.Tx8.Location = New System.Drawing.Point(358, 65)
        Me.Tx8.Name = "Tx8"
        Me.Tx8.Size = New System.Drawing.Size(110, 20)
        Me.Tx8.TabIndex = 5
        '
        'Cmd_Tnt2
        '
        Me.Cmd_Tnt2.Location = New System.Drawing.Point(470, 64)
        Me.Cmd_Tnt2.Name = "Cmd_Tnt2"
        Me.Cmd_Tnt2.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt2.TabIndex = 38
        Me.Cmd_Tnt2.Text = "..."
        Me.Cmd_Tnt2.UseVisualStyleBackColor = True
        '
        'Chk2
        '
        Me.Chk2.AutoSize = True
        Me.Chk2.Location = New System.Drawing.Point(515, 68)
        Me.Chk2.Name = "Chk2"
        Me.Chk2.Size = New System.Drawing.Size(15, 14)
        Me.Chk2.TabIndex = 39
        Me.Chk2.UseVisualStyleBackColor = True
        '
        'Tx9
        '
        Me.Tx9.Location = New System.Drawing.Point(10, 92)
        Me.Tx9.Name = "Tx9"
        Me.Tx9.Size = New System.Drawing.Size(210, 20)
        Me.Tx9.TabIndex = 6
        '
        'Tx10
        '
        Me.Tx10.Location = New System.Drawing.Point(228, 92)
        Me.Tx10.Name = "Tx10"
        Me.Tx10.Size = New System.Drawing.Size(90, 20)
        Me.Tx10.TabIndex = 7
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(320, 91)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 22)
        Me.Button9.TabIndex = 40
        Me.Button9.Text = "..."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Tx11
        '
        Me.Tx11.Location = New System.Drawing.Point(358, 92)
        Me.Tx11.Name = "Tx11"
        Me.Tx11.Size = New System.Drawing.Size(110, 20)
        Me.Tx11.TabIndex = 8
        '
        'Cmd_Tnt3
        '
        Me.Cmd_Tnt3.Location = New System.Drawing.Point(470, 91)
        Me.Cmd_Tnt3.Name = "Cmd_Tnt3"
        Me.Cmd_Tnt3.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt3.TabIndex = 41
        Me.Cmd_Tnt3.Text = "..."
        Me.Cmd_Tnt3.UseVisualStyleBackColor = True
        '
        'Chk3
        '
        Me.Chk3.AutoSize = True
        Me.Chk3.Location = New System.Drawing.Point(515, 95)
        Me.Chk3.Name = "Chk3"
        Me.Chk3.Size = New System.Drawing.Size(15, 14)
        Me.Chk3.TabIndex = 42
        Me.Chk3.UseVisualStyleBackColor = True
        '
        'Tx12
        '
        Me.Tx12.Location = New System.Drawing.Point(10, 119)
        Me.Tx12.Name = "Tx12"
        Me.Tx12.Size = New System.Drawing.Size(210, 20)
        Me.Tx12.TabIndex = 9
        '
        'Tx13
        '
        Me.Tx13.Location = New System.Drawing.Point(228, 119)
        Me.Tx13.Name = "Tx13"
        Me.Tx13.Size = New System.Drawing.Size(90, 20)
        Me.Tx13.TabIndex = 10
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(320, 118)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(26, 22)
        Me.Button10.TabIndex = 43
        Me.Button10.Text = "..."
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Tx14
        '
        Me.Tx14.Location = New System.Drawing.Point(358, 119)
        Me.Tx14.Name = "Tx14"
        Me.Tx14.Size = New System.Drawing.Size(110, 20)
        Me.Tx14.TabIndex = 11
        '
        'Cmd_Tnt4
        '
        Me.Cmd_Tnt4.Location = New System.Drawing.Point(470, 118)
        Me.Cmd_Tnt4.Name = "Cmd_Tnt4"
        Me.Cmd_Tnt4.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt4.TabIndex = 44
        Me.Cmd_Tnt4.Text = "..."
        Me.Cmd_Tnt4.UseVisualStyleBackColor = True
        '
        'Chk4
        '
        Me.Chk4.AutoSize = True
        Me.Chk4.Location = New System.Drawing.Point(515, 122)
        Me.Chk4.Name = "Chk4"
        Me.Chk4.Size = New System.Drawing.Size(15, 14)
        Me.Chk4.TabIndex = 45
        Me.Chk4.UseVisualStyleBackColor = True
        '
        'Tx15
        '
        Me.Tx15.Location = New System.Drawing.Point(10, 146)
        Me.Tx15.Name = "Tx15"
        Me.Tx15.Size = New System.Drawing.Size(210, 20)
        Me.Tx15.TabIndex = 12
        '
        'Tx16
        '
        Me.Tx16.Location = New System.Drawing.Point(228, 146)
        Me.Tx16.Name = "Tx16"
        Me.Tx16.Size = New System.Drawing.Size(90, 20)
        Me.Tx16.TabIndex = 13
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(320, 145)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 22)
        Me.Button11.TabIndex = 46
        Me.Button11.Text = "..."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Tx17
        '
        Me.Tx17.Location = New System.Drawing.Point(358, 146)
        Me.Tx17.Name = "Tx17"
        Me.Tx17.Size = New System.Drawing.Size(110, 20)
        Me.Tx17.TabIndex = 14
        '
        'Cmd_Tnt5
        '
        Me.Cmd_Tnt5.Location = New System.Drawing.Point(470, 145)
        Me.Cmd_Tnt5.Name = "Cmd_Tnt5"
        Me.Cmd_Tnt5.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt5.TabIndex = 47
        Me.Cmd_Tnt5.Text = "..."
        Me.Cmd_Tnt5.UseVisualStyleBackColor = True
        '
        'Chk5
        '
        Me.Chk5.AutoSize = True
        Me.Chk5.Location = New System.Drawing.Point(515, 149)
        Me.Chk5.Name = "Chk5"
        Me.Chk5.Size = New System.Drawing.Size(15, 14)
        Me.Chk5.TabIndex = 48
        Me.Chk5.UseVisualStyleBackColor = True
        '
        'Tx18
        '
        Me.Tx18.Location = New System.Drawing.Point(10, 173)
        Me.Tx18.Name = "Tx18"
        Me.Tx18.Size = New System.Drawing.Size(210, 20)
        Me.Tx18.TabIndex = 15
        '
        'Tx19
        '
        Me.Tx19.Location = New System.Drawing.Point(228, 173)
        Me.Tx19.Name = "Tx19"
        Me.Tx19.Size = New System.Drawing.Size(90, 20)
        Me.Tx19.TabIndex = 16
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(320, 172)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(26, 22)
        Me.Button12.TabIndex = 49
        Me.Button12.Text = "..."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Tx20
        '
        Me.Tx20.Location = New System.Drawing.Point(358, 173)
        Me.Tx20.Name = "Tx20"
        Me.Tx20.Size = New System.Drawing.Size(110, 20)
        Me.Tx20.TabIndex = 17
        '
        'Cmd_Tnt6
        '
        Me.Cmd_Tnt6.Location = New System.Drawing.Point(470, 172)
        Me.Cmd_Tnt6.Name = "Cmd_Tnt6"
        Me.Cmd_Tnt6.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt6.TabIndex = 50
        Me.Cmd_Tnt6.Text = "..."
        Me.Cmd_Tnt6.UseVisualStyleBackColor = True
        '
        'Chk6
        '
        Me.Chk6.AutoSize = True
        Me.Chk6.Location = New System.Drawing.Point(515, 176)
        Me.Chk6.Name = "Chk6"
        Me.Chk6.Size = New System.Drawing.Size(15, 14)
        Me.Chk6.TabIndex = 51
        Me.Chk6.UseVisualStyleBackColor = True
        '
        'Tx21
        '
        Me.Tx21.Location = New System.Drawing.Point(10, 200)
        Me.Tx21.Name = "Tx21"
        Me.Tx21.Size = New System.Drawing.Size(210, 20)
        Me.Tx21.TabIndex = 18
        '
        'Tx22
        '
        Me.Tx22.Location = New System.Drawing.Point(228, 200)
        Me.Tx22.Name = "Tx22"
        Me.Tx22.Size = New System.Drawing.Size(90, 20)
        Me.Tx22.TabIndex = 19
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(320, 199)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 22)
        Me.Button13.TabIndex = 52
        Me.Button13.Text = "..."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Tx23
        '
        Me.Tx23.Location = New System.Drawing.Point(358, 200)
        Me.Tx23.Name = "Tx23"
        Me.Tx23.Size = New System.Drawing.Size(110, 20)
        Me.Tx23.TabIndex = 20
        '
        'Cmd_Tnt7
        '
        Me.Cmd_Tnt7.Location = New System.Drawing.Point(470, 199)
        Me.Cmd_Tnt7.Name = "Cmd_Tnt7"
        Me.Cmd_Tnt7.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt7.TabIndex = 53
        Me.Cmd_Tnt7.Text = "..."
        Me.Cmd_Tnt7.UseVisualStyleBackColor = True
        '
        'Chk7
        '
        Me.Chk7.AutoSize = True
        Me.Chk7.Location = New System.Drawing.Point(515, 203)
        Me.Chk7.Name = "Chk7"
        Me.Chk7.Size = New System.Drawing.Size(15, 14)
        Me.Chk7.TabIndex = 54
        Me.Chk7.UseVisualStyleBackColor = True
        '
        'Tx24
        '
        Me.Tx24.Location = New System.Drawing.Point(10, 227)
        Me.Tx24.Name = "Tx24"
        Me.Tx24.Size = New System.Drawing.Size(210, 20)
        Me.Tx24.TabIndex = 21
        '
        'Tx25
        '
        Me.Tx25.Location = New System.Drawing.Point(228, 227)
        Me.Tx25.Name = "Tx25"
        Me.Tx25.Size = New System.Drawing.Size(90, 20)
        Me.Tx25.TabIndex = 22
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(320, 226)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(26, 22)
        Me.Button14.TabIndex = 55
        Me.Button14.Text = "..."
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Tx26
        '
        Me.Tx26.Location = New System.Drawing.Point(358, 227)
        Me.Tx26.Name = "Tx26"
        Me.Tx26.Size = New System.Drawing.Size(110, 20)
        Me.Tx26.TabIndex = 23
        '
        'Cmd_Tnt8
        '
        Me.Cmd_Tnt8.Location = New System.Drawing.Point(470, 226)
        Me.Cmd_Tnt8.Name = "Cmd_Tnt8"
        Me.Cmd_Tnt8.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt8.TabIndex = 56
        Me.Cmd_Tnt8.Text = "..."
        Me.Cmd_Tnt8.UseVisualStyleBackColor = True
        '
        'Chk8
        '
        Me.Chk8.AutoSize = True
        Me.Chk8.Location = New System.Drawing.Point(515, 230)
        Me.Chk8.Name = "Chk8"
        Me.Chk8.Size = New System.Drawing.Size(15, 14)
        Me.Chk8.TabIndex = 57
        Me.Chk8.UseVisualStyleBackColor = True
        '
        'Tx38
        '
        Me.Tx38.Location = New System.Drawing.Point(10, 254)
        Me.Tx38.Name = "Tx38"
        Me.Tx38.Size = New System.Drawing.Size(210, 20)
        Me.Tx38.TabIndex = 24
        '
        'Tx39
        '
        Me.Tx39.Location = New System.Drawing.Point(228, 254)
        Me.Tx39.Name = "Tx39"
        Me.Tx39.Size = New System.Drawing.Size(90, 20)
        Me.Tx39.TabIndex = 25
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(320, 253)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(26, 22)
        Me.Button15.TabIndex = 58
        Me.Button15.Text = "..."
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Tx40
        '
        Me.Tx40.Location = New System.Drawing.Point(358, 254)
        Me.Tx40.Name = "Tx40"
        Me.Tx40.Size = New System.Drawing.Size(110, 20)
        Me.Tx40.TabIndex = 26
        '
        'Cmd_Tnt9
        '
        Me.Cmd_Tnt9.Location = New System.Drawing.Point(470, 253)
        Me.Cmd_Tnt9.Name = "Cmd_Tnt9"
        Me.Cmd_Tnt9.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt9.TabIndex = 59
        Me.Cmd_Tnt9.Text = "..."
        Me.Cmd_Tnt9.UseVisualStyleBackColor = True
        '
        'Chk9
        '
        Me.Chk9.AutoSize = True
        Me.Chk9.Location = New System.Drawing.Point(515, 257)
        Me.Chk9.Name = "Chk9"
        Me.Chk9.Size = New System.Drawing.Size(15, 14)
        Me.Chk9.TabIndex = 60
        Me.Chk9.UseVisualStyleBackColor = True
        '
        'Tx41
        '
        Me.Tx41.Location = New System.Drawing.Point(10, 281)
        Me.Tx41.Name = "Tx41"
        Me.Tx41.Size = New System.Drawing.Size(210, 20)
        Me.Tx41.TabIndex = 27
        '
        'Tx42
        '
        Me.Tx42.Location = New System.Drawing.Point(228, 281)
        Me.Tx42.Name = "Tx42"
        Me.Tx42.Size = New System.Drawing.Size(90, 20)
        Me.Tx42.TabIndex = 28
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(320, 280)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(26, 22)
        Me.Button16.TabIndex = 61
        Me.Button16.Text = "..."
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Tx43
        '
        Me.Tx43.Location = New System.Drawing.Point(358, 281)
        Me.Tx43.Name = "Tx43"
        Me.Tx43.Size = New System.Drawing.Size(110, 20)
        Me.Tx43.TabIndex = 29
        '
        'Cmd_Tnt10
        '
        Me.Cmd_Tnt10.Location = New System.Drawing.Point(470, 280)
        Me.Cmd_Tnt10.Name = "Cmd_Tnt10"
        Me.Cmd_Tnt10.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Tnt10.TabIndex = 62
        Me.Cmd_Tnt10.Text = "..."
        Me.Cmd_Tnt10.UseVisualStyleBackColor = True
        '
        'Chk10
        '
        Me.Chk10.AutoSize = True
        Me.Chk10.Location = New System.Drawing.Point(515, 284)
        Me.Chk10.Name = "Chk10"
        Me.Chk10.Size = New System.Drawing.Size(15, 14)
        Me.Chk10.TabIndex = 63
        Me.Chk10.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(590, 125)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "Lease Dates"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(680, 125)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "(dates are typed as MMDDYYYY)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(590, 151)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Date Entered"
        '
        'Tx27
        '
        Me.Tx27.Location = New System.Drawing.Point(760, 148)
        Me.Tx27.Name = "Tx27"
        Me.Tx27.Size = New System.Drawing.Size(90, 20)
        Me.Tx27.TabIndex = 3
        '
        'Cmd_Date
        '
        Me.Cmd_Date.Location = New System.Drawing.Point(852, 147)
        Me.Cmd_Date.Name = "Cmd_Date"
        Me.Cmd_Date.Size = New System.Drawing.Size(26, 22)
        Me.Cmd_Date.TabIndex = 38
        Me.Cmd_Date.Text = "..."
        Me.Cmd_Date.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(590, 178)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "Lease Commencement Date"
        '
        'Tx44
        '
        Me.Tx44.Location = New System.Drawing.Point(760, 175)
        Me.Tx44.Name = "Tx44"
        Me.Tx44.Size = New System.Drawing.Size(90, 20)
        Me.Tx44.TabIndex = 4
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(852, 174)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 22)
        Me.Button5.TabIndex = 40
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(590, 205)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 41
        Me.Label32.Text = "New Termination Date"
        '
        'Tx45
        '
        Me.Tx45.Location = New System.Drawing.Point(760, 202)
        Me.Tx45.Name = "Tx45"
        Me.Tx45.Size = New System.Drawing.Size(90, 20)
        Me.Tx45.TabIndex = 5
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(852, 201)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(26, 22)
        Me.Button6.TabIndex = 42
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(590, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "Move-In Date"
        '
        'Tx50
        '
        Me.Tx50.Location = New System.Drawing.Point(760, 229)
        Me.Tx50.Name = "Tx50"
        Me.Tx50.Size = New System.Drawing.Size(90, 20)
        Me.Tx50.TabIndex = 6
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(852, 228)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 22)
        Me.Button2.TabIndex = 44
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(590, 259)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Execution Date"
        '
        'Tx28
        '
        Me.Tx28.Location = New System.Drawing.Point(760, 256)
        Me.Tx28.Name = "Tx28"
        Me.Tx28.Size = New System.Drawing.Size(90, 20)
        Me.Tx28.TabIndex = 7
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(852, 255)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 22)
        Me.Button3.TabIndex = 46
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(590, 286)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Termination Date"
        '
        'Tx29
        '
        Me.Tx29.Location = New System.Drawing.Point(760, 283)
        Me.Tx29.Name = "Tx29"
        Me.Tx29.Size = New System.Drawing.Size(90, 20)
        Me.Tx29.TabIndex = 8
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(852, 282)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 22)
        Me.Button4.TabIndex = 48
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(600, 150)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 450)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Rent and Charges"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(130, 450)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 50
        Me.Label35.Text = "(in dollars and cents)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 476)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "First Rent Payment"
        '
        'Tx37
        '
        Me.Tx37.Location = New System.Drawing.Point(150, 473)
        Me.Tx37.Name = "Tx37"
        Me.Tx37.Size = New System.Drawing.Size(100, 20)
        Me.Tx37.TabIndex = 9
        Me.Tx37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 503)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Last Rent Payment"
        '
        'Tx33
        '
        Me.Tx33.Location = New System.Drawing.Point(150, 500)
        Me.Tx33.Name = "Tx33"
        Me.Tx33.Size = New System.Drawing.Size(100, 20)
        Me.Tx33.TabIndex = 10
        Me.Tx33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 530)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "Monthly Tenant Rent"
        '
        'Tx34
        '
        Me.Tx34.Location = New System.Drawing.Point(150, 527)
        Me.Tx34.Name = "Tx34"
        Me.Tx34.Size = New System.Drawing.Size(100, 20)
        Me.Tx34.TabIndex = 11
        Me.Tx34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 557)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 54
        Me.Label24.Text = "HUD Assistance"
        '
        'Tx49
        '
        Me.Tx49.Location = New System.Drawing.Point(150, 554)
        Me.Tx49.Name = "Tx49"
        Me.Tx49.Size = New System.Drawing.Size(100, 20)
        Me.Tx49.TabIndex = 12
        Me.Tx49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 584)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 55
        Me.Label17.Text = "Security Deposit"
        '
        'Tx36
        '
        Me.Tx36.Location = New System.Drawing.Point(150, 581)
        Me.Tx36.Name = "Tx36"
        Me.Tx36.Size = New System.Drawing.Size(100, 20)
        Me.Tx36.TabIndex = 13
        Me.Tx36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(302, 476)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Basic Rent"
        '
        'Tx30
        '
        Me.Tx30.Location = New System.Drawing.Point(440, 473)
        Me.Tx30.Name = "Tx30"
        Me.Tx30.Size = New System.Drawing.Size(100, 20)
        Me.Tx30.TabIndex = 14
        Me.Tx30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(302, 503)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "Note Rate Rent"
        '
        'Tx31
        '
        Me.Tx31.Location = New System.Drawing.Point(440, 500)
        Me.Tx31.Name = "Tx31"
        Me.Tx31.Size = New System.Drawing.Size(100, 20)
        Me.Tx31.TabIndex = 15
        Me.Tx31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(302, 530)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Utility Allowance"
        '
        'Tx32
        '
        Me.Tx32.Location = New System.Drawing.Point(440, 527)
        Me.Tx32.Name = "Tx32"
        Me.Tx32.Size = New System.Drawing.Size(100, 20)
        Me.Tx32.TabIndex = 16
        Me.Tx32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(302, 557)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "AC Electricity"
        '
        'Tx35
        '
        Me.Tx35.Location = New System.Drawing.Point(440, 554)
        Me.Tx35.Name = "Tx35"
        Me.Tx35.Size = New System.Drawing.Size(100, 20)
        Me.Tx35.TabIndex = 17
        Me.Tx35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(590, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 60
        Me.Label26.Text = "Parking and Storage"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(590, 346)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "Parking Space"
        '
        'Tx46
        '
        Me.Tx46.Location = New System.Drawing.Point(760, 343)
        Me.Tx46.Name = "Tx46"
        Me.Tx46.Size = New System.Drawing.Size(118, 20)
        Me.Tx46.TabIndex = 18
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(590, 373)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "Number of Vehicles"
        '
        'Tx47
        '
        Me.Tx47.Location = New System.Drawing.Point(760, 370)
        Me.Tx47.Name = "Tx47"
        Me.Tx47.Size = New System.Drawing.Size(118, 20)
        Me.Tx47.TabIndex = 19
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(590, 400)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 63
        Me.Label30.Text = "Storage"
        '
        'Tx48
        '
        Me.Tx48.Location = New System.Drawing.Point(760, 397)
        Me.Tx48.Name = "Tx48"
        Me.Tx48.Size = New System.Drawing.Size(118, 20)
        Me.Tx48.TabIndex = 20
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(590, 450)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "Lease Form"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(590, 476)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "Lease Version"
        '
        'Cbo_RL
        '
        Me.Cbo_RL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_RL.FormattingEnabled = True
        Me.Cbo_RL.Location = New System.Drawing.Point(760, 473)
        Me.Cbo_RL.Name = "Cbo_RL"
        Me.Cbo_RL.Size = New System.Drawing.Size(118, 21)
        Me.Cbo_RL.TabIndex = 21
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(590, 620)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 66
        Me.Label36.Text = "Enter and the arrow keys move between the boxes."
        '
        'BRANOVO_Lease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 640)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lbl_Proj)
        Me.Controls.Add(Me.Cmd_Proj)
        Me.Controls.Add(Me.Cmd_Retrieve)
        Me.Controls.Add(Me.Cmd_Save)
        Me.Controls.Add(Me.Cmd_Clear)
        Me.Controls.Add(Me.Cmd_FHA)
        Me.Controls.Add(Me.Cmd_Print)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Tx1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Tx2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Tx27)
        Me.Controls.Add(Me.Cmd_Date)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Tx44)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Tx45)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Tx50)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Tx28)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Tx29)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Tx37)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Tx33)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Tx34)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Tx49)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Tx36)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Tx30)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Tx31)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Tx32)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Tx35)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Tx46)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Tx47)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Tx48)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Cbo_RL)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "BRANOVO_Lease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " BRANOVO - Residential Lease ..."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Proj As System.Windows.Forms.Button
    Friend WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Retrieve As System.Windows.Forms.Button
    Friend WithEvents Cmd_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_Clear As System.Windows.Forms.Button
    Friend WithEvents Cmd_FHA As System.Windows.Forms.Button
    Friend WithEvents Cmd_Print As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Proj As System.Windows.Forms.Label
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Tx11 As System.Windows.Forms.TextBox
    Friend WithEvents Tx14 As System.Windows.Forms.TextBox
    Friend WithEvents Tx17 As System.Windows.Forms.TextBox
    Friend WithEvents Tx20 As System.Windows.Forms.TextBox
    Friend WithEvents Tx23 As System.Windows.Forms.TextBox
    Friend WithEvents Tx26 As System.Windows.Forms.TextBox
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Tx9 As System.Windows.Forms.TextBox
    Friend WithEvents Tx12 As System.Windows.Forms.TextBox
    Friend WithEvents Tx15 As System.Windows.Forms.TextBox
    Friend WithEvents Tx18 As System.Windows.Forms.TextBox
#End Region
End Class
