<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRANOVO_Prt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BRANOVO_Prt))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Chk_G2 = New System.Windows.Forms.CheckBox
        Me.Chk_J = New System.Windows.Forms.CheckBox
        Me.Chk_I = New System.Windows.Forms.CheckBox
        Me.Chk_H = New System.Windows.Forms.CheckBox
        Me.Chk_G = New System.Windows.Forms.CheckBox
        Me.Chk_F = New System.Windows.Forms.CheckBox
        Me.Chk_E = New System.Windows.Forms.CheckBox
        Me.Chk_D = New System.Windows.Forms.CheckBox
        Me.Chk_C = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Chk_Draft = New System.Windows.Forms.CheckBox
        Me.Chk_B = New System.Windows.Forms.CheckBox
        Me.Chk_A = New System.Windows.Forms.CheckBox
        Me.Chk_Renew = New System.Windows.Forms.CheckBox
        Me.Chk_RRHA = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Sel_Printer = New System.Windows.Forms.RadioButton
        Me.Sel_Monitor = New System.Windows.Forms.RadioButton
        Me.Cmd_Help = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.Cmd_Print = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Chk_G2)
        Me.GroupBox1.Controls.Add(Me.Chk_J)
        Me.GroupBox1.Controls.Add(Me.Chk_I)
        Me.GroupBox1.Controls.Add(Me.Chk_H)
        Me.GroupBox1.Controls.Add(Me.Chk_G)
        Me.GroupBox1.Controls.Add(Me.Chk_F)
        Me.GroupBox1.Controls.Add(Me.Chk_E)
        Me.GroupBox1.Controls.Add(Me.Chk_D)
        Me.GroupBox1.Controls.Add(Me.Chk_C)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Chk_Draft)
        Me.GroupBox1.Controls.Add(Me.Chk_B)
        Me.GroupBox1.Controls.Add(Me.Chk_A)
        Me.GroupBox1.Controls.Add(Me.Chk_Renew)
        Me.GroupBox1.Controls.Add(Me.Chk_RRHA)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 346)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Setup "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(188, 286)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(231, 39)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "( * Exhibits will always be marked as ""Attached""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on Si" & _
            "gnature Pages even though they may not" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be selected for actu" & _
            "al generation ) "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Chk_G2
        '
        Me.Chk_G2.AutoSize = True
        Me.Chk_G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_G2.Location = New System.Drawing.Point(26, 282)
        Me.Chk_G2.Name = "Chk_G2"
        Me.Chk_G2.Size = New System.Drawing.Size(144, 17)
        Me.Chk_G2.TabIndex = 17
        Me.Chk_G2.Text = "Exhibit G - Income Cert. *"
        Me.Chk_G2.UseVisualStyleBackColor = True
        '
        'Chk_J
        '
        Me.Chk_J.AutoSize = True
        Me.Chk_J.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_J.Location = New System.Drawing.Point(191, 203)
        Me.Chk_J.Name = "Chk_J"
        Me.Chk_J.Size = New System.Drawing.Size(224, 17)
        Me.Chk_J.TabIndex = 16
        Me.Chk_J.Text = "Exhibit J - Non-Smoking Lease Addendum"
        Me.Chk_J.UseVisualStyleBackColor = True
        '
        'Chk_I
        '
        Me.Chk_I.AutoSize = True
        Me.Chk_I.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_I.Location = New System.Drawing.Point(191, 180)
        Me.Chk_I.Name = "Chk_I"
        Me.Chk_I.Size = New System.Drawing.Size(170, 17)
        Me.Chk_I.TabIndex = 15
        Me.Chk_I.Text = "Exhibit I -  Violence Addendum"
        Me.Chk_I.UseVisualStyleBackColor = True
        '
        'Chk_H
        '
        Me.Chk_H.AutoSize = True
        Me.Chk_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_H.Location = New System.Drawing.Point(191, 157)
        Me.Chk_H.Name = "Chk_H"
        Me.Chk_H.Size = New System.Drawing.Size(223, 17)
        Me.Chk_H.TabIndex = 14
        Me.Chk_H.Text = "Exhibit H - Nonstandard Rental Provisions"
        Me.Chk_H.UseVisualStyleBackColor = True
        '
        'Chk_G
        '
        Me.Chk_G.AutoSize = True
        Me.Chk_G.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_G.Location = New System.Drawing.Point(191, 134)
        Me.Chk_G.Name = "Chk_G"
        Me.Chk_G.Size = New System.Drawing.Size(144, 17)
        Me.Chk_G.TabIndex = 13
        Me.Chk_G.Text = "Exhibit G - Income Cert. *"
        Me.Chk_G.UseVisualStyleBackColor = True
        '
        'Chk_F
        '
        Me.Chk_F.AutoSize = True
        Me.Chk_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_F.Location = New System.Drawing.Point(191, 111)
        Me.Chk_F.Name = "Chk_F"
        Me.Chk_F.Size = New System.Drawing.Size(109, 17)
        Me.Chk_F.TabIndex = 12
        Me.Chk_F.Text = "Exhibit F - Rules *"
        Me.Chk_F.UseVisualStyleBackColor = True
        '
        'Chk_E
        '
        Me.Chk_E.AutoSize = True
        Me.Chk_E.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_E.Location = New System.Drawing.Point(26, 226)
        Me.Chk_E.Name = "Chk_E"
        Me.Chk_E.Size = New System.Drawing.Size(158, 17)
        Me.Chk_E.TabIndex = 11
        Me.Chk_E.Text = "Exhibit E - Repairs Promised"
        Me.Chk_E.UseVisualStyleBackColor = True
        '
        'Chk_D
        '
        Me.Chk_D.AutoSize = True
        Me.Chk_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_D.Location = New System.Drawing.Point(26, 203)
        Me.Chk_D.Name = "Chk_D"
        Me.Chk_D.Size = New System.Drawing.Size(149, 17)
        Me.Chk_D.TabIndex = 10
        Me.Chk_D.Text = "Exhibit D - Check-In/Out *"
        Me.Chk_D.UseVisualStyleBackColor = True
        '
        'Chk_C
        '
        Me.Chk_C.AutoSize = True
        Me.Chk_C.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_C.Location = New System.Drawing.Point(26, 180)
        Me.Chk_C.Name = "Chk_C"
        Me.Chk_C.Size = New System.Drawing.Size(137, 17)
        Me.Chk_C.TabIndex = 9
        Me.Chk_C.Text = "Exhibit C - Grievances *"
        Me.Chk_C.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Chk_Draft
        '
        Me.Chk_Draft.AutoSize = True
        Me.Chk_Draft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Draft.Location = New System.Drawing.Point(26, 111)
        Me.Chk_Draft.Name = "Chk_Draft"
        Me.Chk_Draft.Size = New System.Drawing.Size(96, 17)
        Me.Chk_Draft.TabIndex = 7
        Me.Chk_Draft.Text = "Drafter's Notes"
        Me.Chk_Draft.UseVisualStyleBackColor = True
        '
        'Chk_B
        '
        Me.Chk_B.AutoSize = True
        Me.Chk_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_B.Location = New System.Drawing.Point(26, 157)
        Me.Chk_B.Name = "Chk_B"
        Me.Chk_B.Size = New System.Drawing.Size(114, 17)
        Me.Chk_B.TabIndex = 4
        Me.Chk_B.Text = "Exhibit B - Notice *"
        Me.Chk_B.UseVisualStyleBackColor = True
        '
        'Chk_A
        '
        Me.Chk_A.AutoSize = True
        Me.Chk_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_A.Location = New System.Drawing.Point(26, 134)
        Me.Chk_A.Name = "Chk_A"
        Me.Chk_A.Size = New System.Drawing.Size(127, 17)
        Me.Chk_A.TabIndex = 3
        Me.Chk_A.Text = "Exhibit A - Lead Paint"
        Me.Chk_A.UseVisualStyleBackColor = True
        '
        'Chk_Renew
        '
        Me.Chk_Renew.AutoSize = True
        Me.Chk_Renew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Renew.Location = New System.Drawing.Point(26, 259)
        Me.Chk_Renew.Name = "Chk_Renew"
        Me.Chk_Renew.Size = New System.Drawing.Size(211, 17)
        Me.Chk_Renew.TabIndex = 2
        Me.Chk_Renew.Text = "Amendment to Residential Lease"
        Me.Chk_Renew.UseVisualStyleBackColor = True
        '
        'Chk_RRHA
        '
        Me.Chk_RRHA.AutoSize = True
        Me.Chk_RRHA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_RRHA.Location = New System.Drawing.Point(26, 88)
        Me.Chk_RRHA.Name = "Chk_RRHA"
        Me.Chk_RRHA.Size = New System.Drawing.Size(127, 17)
        Me.Chk_RRHA.TabIndex = 1
        Me.Chk_RRHA.Text = "Residential Lease"
        Me.Chk_RRHA.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(96, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(303, 54)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "This feature generates the WI-CARH USDA/RD Approved" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Residential Leas" & _
            "e form(s) selected below ..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Sel_Printer)
        Me.GroupBox2.Controls.Add(Me.Sel_Monitor)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(11, 364)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(154, 54)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Output "
        '
        'Sel_Printer
        '
        Me.Sel_Printer.AutoSize = True
        Me.Sel_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sel_Printer.Location = New System.Drawing.Point(86, 19)
        Me.Sel_Printer.Name = "Sel_Printer"
        Me.Sel_Printer.Size = New System.Drawing.Size(55, 17)
        Me.Sel_Printer.TabIndex = 1
        Me.Sel_Printer.TabStop = True
        Me.Sel_Printer.Text = "Printer"
        Me.Sel_Printer.UseVisualStyleBackColor = True
        '
        'Sel_Monitor
        '
        Me.Sel_Monitor.AutoSize = True
        Me.Sel_Monitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sel_Monitor.Location = New System.Drawing.Point(20, 19)
        Me.Sel_Monitor.Name = "Sel_Monitor"
        Me.Sel_Monitor.Size = New System.Drawing.Size(60, 17)
        Me.Sel_Monitor.TabIndex = 0
        Me.Sel_Monitor.TabStop = True
        Me.Sel_Monitor.Text = "Monitor"
        Me.Sel_Monitor.UseVisualStyleBackColor = True
        '
        'Cmd_Help
        '
        Me.Cmd_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Help.Location = New System.Drawing.Point(322, 364)
        Me.Cmd_Help.Name = "Cmd_Help"
        Me.Cmd_Help.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Help.TabIndex = 9
        Me.Cmd_Help.Text = "&Help"
        Me.Cmd_Help.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(361, 393)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Cancel.TabIndex = 11
        Me.Cmd_Cancel.Text = "Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'Cmd_Print
        '
        Me.Cmd_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Print.Location = New System.Drawing.Point(280, 393)
        Me.Cmd_Print.Name = "Cmd_Print"
        Me.Cmd_Print.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Print.TabIndex = 10
        Me.Cmd_Print.Text = "Print"
        Me.Cmd_Print.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'BRANOVO_Prt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 429)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.Cmd_Print)
        Me.Controls.Add(Me.Cmd_Help)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "BRANOVO_Prt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Print Options ..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_B As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_A As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Renew As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_RRHA As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Sel_Printer As System.Windows.Forms.RadioButton
    Friend WithEvents Sel_Monitor As System.Windows.Forms.RadioButton
    Friend WithEvents Cmd_Help As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents Cmd_Print As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Chk_Draft As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_F As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_E As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_D As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_C As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_I As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_H As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_G As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_G2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_J As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
