<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRANOVO_ProjInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BRANOVO_ProjInfo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Tx15 = New System.Windows.Forms.TextBox()
        Me.Tx14 = New System.Windows.Forms.TextBox()
        Me.Tx13 = New System.Windows.Forms.TextBox()
        Me.Tx12 = New System.Windows.Forms.TextBox()
        Me.Tx11 = New System.Windows.Forms.TextBox()
        Me.Tx10 = New System.Windows.Forms.TextBox()
        Me.Tx9 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Cbo_Opt3 = New System.Windows.Forms.ComboBox()
        Me.Cbo_Opt4 = New System.Windows.Forms.ComboBox()
        Me.Cbo_Opt2 = New System.Windows.Forms.ComboBox()
        Me.Cbo_Opt1 = New System.Windows.Forms.ComboBox()
        Me.Tx8 = New System.Windows.Forms.TextBox()
        Me.Tx5 = New System.Windows.Forms.TextBox()
        Me.Tx6 = New System.Windows.Forms.TextBox()
        Me.Tx7 = New System.Windows.Forms.TextBox()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.Tx4 = New System.Windows.Forms.TextBox()
        Me.Tx2 = New System.Windows.Forms.TextBox()
        Me.Tx3 = New System.Windows.Forms.TextBox()
        Me.Cmd_Help = New System.Windows.Forms.Button()
        Me.Cmd_OK = New System.Windows.Forms.Button()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(78, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Project Name :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Emergency Contact Phone :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Landlord's City, St Zip :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(53, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Landlord's Address :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Landlord :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(53, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "... or go to Address :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(57, 220)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Landlord Services :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(327, 352)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(247, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "- Landlord has a Labor Housing Loan and/or grant."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(87, 375)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(325, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "- The Project is exclusively for the elderly or persons with disabilities."
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Location = New System.Drawing.Point(496, 74)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(91, 13)
        Me.Lbl3.TabIndex = 13
        Me.Lbl3.Text = "Project Filename :"
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl2.Location = New System.Drawing.Point(482, 53)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(115, 13)
        Me.Lbl2.TabIndex = 14
        Me.Lbl2.Text = "FHA Software User"
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(158, 25)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(31, 13)
        Me.Lbl1.TabIndex = 15
        Me.Lbl1.Text = "Lbl1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(77, 263)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Late Payment :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(87, 398)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(514, 26)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = resources.GetString("Label18.Text")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(86, 352)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(164, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "- The Project is a full plan project."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tx15)
        Me.GroupBox1.Controls.Add(Me.Tx14)
        Me.GroupBox1.Controls.Add(Me.Tx13)
        Me.GroupBox1.Controls.Add(Me.Tx12)
        Me.GroupBox1.Controls.Add(Me.Tx11)
        Me.GroupBox1.Controls.Add(Me.Tx10)
        Me.GroupBox1.Controls.Add(Me.Tx9)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Cbo_Opt3)
        Me.GroupBox1.Controls.Add(Me.Cbo_Opt4)
        Me.GroupBox1.Controls.Add(Me.Cbo_Opt2)
        Me.GroupBox1.Controls.Add(Me.Cbo_Opt1)
        Me.GroupBox1.Controls.Add(Me.Tx8)
        Me.GroupBox1.Controls.Add(Me.Tx5)
        Me.GroupBox1.Controls.Add(Me.Tx6)
        Me.GroupBox1.Controls.Add(Me.Tx7)
        Me.GroupBox1.Controls.Add(Me.Tx1)
        Me.GroupBox1.Controls.Add(Me.Tx4)
        Me.GroupBox1.Controls.Add(Me.Tx2)
        Me.GroupBox1.Controls.Add(Me.Tx3)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Lbl1)
        Me.GroupBox1.Controls.Add(Me.Lbl2)
        Me.GroupBox1.Controls.Add(Me.Lbl3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 453)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Tx15
        '
        Me.Tx15.Location = New System.Drawing.Point(227, 323)
        Me.Tx15.MaxLength = 100
        Me.Tx15.Name = "Tx15"
        Me.Tx15.Size = New System.Drawing.Size(370, 20)
        Me.Tx15.TabIndex = 13
        Me.Tx15.Text = "Tx15"
        '
        'Tx14
        '
        Me.Tx14.Location = New System.Drawing.Point(227, 302)
        Me.Tx14.MaxLength = 100
        Me.Tx14.Name = "Tx14"
        Me.Tx14.Size = New System.Drawing.Size(370, 20)
        Me.Tx14.TabIndex = 12
        Me.Tx14.Text = "Tx14"
        '
        'Tx13
        '
        Me.Tx13.Location = New System.Drawing.Point(161, 281)
        Me.Tx13.MaxLength = 100
        Me.Tx13.Name = "Tx13"
        Me.Tx13.Size = New System.Drawing.Size(436, 20)
        Me.Tx13.TabIndex = 11
        Me.Tx13.Text = "Tx13"
        '
        'Tx12
        '
        Me.Tx12.Location = New System.Drawing.Point(161, 260)
        Me.Tx12.MaxLength = 100
        Me.Tx12.Name = "Tx12"
        Me.Tx12.Size = New System.Drawing.Size(436, 20)
        Me.Tx12.TabIndex = 10
        Me.Tx12.Text = "Tx12"
        '
        'Tx11
        '
        Me.Tx11.Location = New System.Drawing.Point(161, 239)
        Me.Tx11.MaxLength = 100
        Me.Tx11.Name = "Tx11"
        Me.Tx11.Size = New System.Drawing.Size(436, 20)
        Me.Tx11.TabIndex = 9
        Me.Tx11.Text = "Tx11"
        '
        'Tx10
        '
        Me.Tx10.Location = New System.Drawing.Point(161, 218)
        Me.Tx10.MaxLength = 100
        Me.Tx10.Name = "Tx10"
        Me.Tx10.Size = New System.Drawing.Size(436, 20)
        Me.Tx10.TabIndex = 8
        Me.Tx10.Text = "Tx10"
        '
        'Tx9
        '
        Me.Tx9.Location = New System.Drawing.Point(161, 197)
        Me.Tx9.MaxLength = 100
        Me.Tx9.Name = "Tx9"
        Me.Tx9.Size = New System.Drawing.Size(436, 20)
        Me.Tx9.TabIndex = 7
        Me.Tx9.Text = "Tx9"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(26, 326)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(195, 13)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Resident Utilities Allocated to Resident :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 305)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(206, 13)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Resident Utilities Not Separately Metered :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(64, 284)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Resident Utilities :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(59, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Personal Property :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(52, 179)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Manager's Address :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(100, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Manager :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(65, 242)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Landlord Utilities :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cbo_Opt3
        '
        Me.Cbo_Opt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Opt3.FormattingEnabled = True
        Me.Cbo_Opt3.Location = New System.Drawing.Point(31, 372)
        Me.Cbo_Opt3.Name = "Cbo_Opt3"
        Me.Cbo_Opt3.Size = New System.Drawing.Size(49, 21)
        Me.Cbo_Opt3.TabIndex = 33
        Me.Cbo_Opt3.TabStop = False
        '
        'Cbo_Opt4
        '
        Me.Cbo_Opt4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Opt4.FormattingEnabled = True
        Me.Cbo_Opt4.Location = New System.Drawing.Point(31, 395)
        Me.Cbo_Opt4.Name = "Cbo_Opt4"
        Me.Cbo_Opt4.Size = New System.Drawing.Size(49, 21)
        Me.Cbo_Opt4.TabIndex = 32
        Me.Cbo_Opt4.TabStop = False
        '
        'Cbo_Opt2
        '
        Me.Cbo_Opt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Opt2.FormattingEnabled = True
        Me.Cbo_Opt2.Location = New System.Drawing.Point(272, 349)
        Me.Cbo_Opt2.Name = "Cbo_Opt2"
        Me.Cbo_Opt2.Size = New System.Drawing.Size(49, 21)
        Me.Cbo_Opt2.TabIndex = 31
        Me.Cbo_Opt2.TabStop = False
        '
        'Cbo_Opt1
        '
        Me.Cbo_Opt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Opt1.FormattingEnabled = True
        Me.Cbo_Opt1.Location = New System.Drawing.Point(31, 349)
        Me.Cbo_Opt1.Name = "Cbo_Opt1"
        Me.Cbo_Opt1.Size = New System.Drawing.Size(49, 21)
        Me.Cbo_Opt1.TabIndex = 30
        Me.Cbo_Opt1.TabStop = False
        '
        'Tx8
        '
        Me.Tx8.Location = New System.Drawing.Point(161, 176)
        Me.Tx8.MaxLength = 100
        Me.Tx8.Name = "Tx8"
        Me.Tx8.Size = New System.Drawing.Size(436, 20)
        Me.Tx8.TabIndex = 6
        Me.Tx8.Text = "Tx8"
        '
        'Tx5
        '
        Me.Tx5.Location = New System.Drawing.Point(161, 134)
        Me.Tx5.MaxLength = 50
        Me.Tx5.Name = "Tx5"
        Me.Tx5.Size = New System.Drawing.Size(436, 20)
        Me.Tx5.TabIndex = 4
        Me.Tx5.Text = "Tx5"
        '
        'Tx6
        '
        Me.Tx6.Location = New System.Drawing.Point(161, 155)
        Me.Tx6.MaxLength = 50
        Me.Tx6.Name = "Tx6"
        Me.Tx6.Size = New System.Drawing.Size(436, 20)
        Me.Tx6.TabIndex = 5
        Me.Tx6.Text = "Tx6"
        '
        'Tx7
        '
        Me.Tx7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Tx7.Location = New System.Drawing.Point(498, 92)
        Me.Tx7.MaxLength = 7
        Me.Tx7.Name = "Tx7"
        Me.Tx7.Size = New System.Drawing.Size(89, 20)
        Me.Tx7.TabIndex = 14
        Me.Tx7.Text = "TX7"
        '
        'Tx1
        '
        Me.Tx1.Location = New System.Drawing.Point(161, 50)
        Me.Tx1.MaxLength = 50
        Me.Tx1.Name = "Tx1"
        Me.Tx1.Size = New System.Drawing.Size(305, 20)
        Me.Tx1.TabIndex = 0
        Me.Tx1.Text = "Tx1"
        '
        'Tx4
        '
        Me.Tx4.Location = New System.Drawing.Point(161, 113)
        Me.Tx4.MaxLength = 50
        Me.Tx4.Name = "Tx4"
        Me.Tx4.Size = New System.Drawing.Size(305, 20)
        Me.Tx4.TabIndex = 3
        Me.Tx4.Text = "Tx4"
        '
        'Tx2
        '
        Me.Tx2.Location = New System.Drawing.Point(161, 71)
        Me.Tx2.MaxLength = 50
        Me.Tx2.Name = "Tx2"
        Me.Tx2.Size = New System.Drawing.Size(305, 20)
        Me.Tx2.TabIndex = 1
        Me.Tx2.Text = "Tx2"
        '
        'Tx3
        '
        Me.Tx3.Location = New System.Drawing.Point(161, 92)
        Me.Tx3.MaxLength = 50
        Me.Tx3.Name = "Tx3"
        Me.Tx3.Size = New System.Drawing.Size(305, 20)
        Me.Tx3.TabIndex = 2
        Me.Tx3.Text = "Tx3"
        '
        'Cmd_Help
        '
        Me.Cmd_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Help.Location = New System.Drawing.Point(12, 471)
        Me.Cmd_Help.Name = "Cmd_Help"
        Me.Cmd_Help.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Help.TabIndex = 1
        Me.Cmd_Help.TabStop = False
        Me.Cmd_Help.Text = "&Help"
        Me.Cmd_Help.UseVisualStyleBackColor = True
        '
        'Cmd_OK
        '
        Me.Cmd_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_OK.Location = New System.Drawing.Point(473, 471)
        Me.Cmd_OK.Name = "Cmd_OK"
        Me.Cmd_OK.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_OK.TabIndex = 2
        Me.Cmd_OK.TabStop = False
        Me.Cmd_OK.Text = "&OK"
        Me.Cmd_OK.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(554, 471)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Cancel.TabIndex = 3
        Me.Cmd_Cancel.TabStop = False
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'BRANOVO_ProjInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.Cmd_OK)
        Me.Controls.Add(Me.Cmd_Help)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "BRANOVO_ProjInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Project Information ..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Tx7 As System.Windows.Forms.TextBox
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Cbo_Opt3 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Opt4 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Opt2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Opt1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmd_Help As System.Windows.Forms.Button
    Friend WithEvents Cmd_OK As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Tx13 As System.Windows.Forms.TextBox
    Friend WithEvents Tx12 As System.Windows.Forms.TextBox
    Friend WithEvents Tx11 As System.Windows.Forms.TextBox
    Friend WithEvents Tx10 As System.Windows.Forms.TextBox
    Friend WithEvents Tx9 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Tx15 As System.Windows.Forms.TextBox
    Friend WithEvents Tx14 As System.Windows.Forms.TextBox
End Class
