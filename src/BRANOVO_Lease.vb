<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level makes this field Private to the form and shared by every method of the
    ''' partial class. As a String it starts as Nothing rather than an empty string, so any method
    ''' that reads it before another has assigned it must allow for Nothing.
    ''' </summary>
    Dim S_Date As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cbo_RL exposes both a Text and a SelectedIndex. SelectedIndex is -1 whenever no list entry
    ''' is chosen, so code that reads the selection must handle that case.
    ''' </summary>
    Friend WithEvents Cbo_RL As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Tx49 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Tx48 As System.Windows.Forms.TextBox
    Friend WithEvents Tx47 As System.Windows.Forms.TextBox
    Friend WithEvents Tx46 As System.Windows.Forms.TextBox
    Friend WithEvents Tx45 As System.Windows.Forms.TextBox
    Friend WithEvents Tx44 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx43 As System.Windows.Forms.TextBox
    Friend WithEvents Tx42 As System.Windows.Forms.TextBox
    Friend WithEvents Tx41 As System.Windows.Forms.TextBox
    Friend WithEvents Tx40 As System.Windows.Forms.TextBox
    Friend WithEvents Tx39 As System.Windows.Forms.TextBox
    Friend WithEvents Tx38 As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_Date As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tx50 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button2 through Button16 are declared out of numeric order, with Button4 before Button3 and
    ''' Button16 down to Button8. What each one does comes only from the handlers bound to its
    ''' events.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button

    ''' <summary>
    ''' Start-up: the program's folder holds the database files; P_Ver1 and P_Ver2 are the two
    ''' lease-form years this release prints, this year and the next. Get_Sys_Info runs the
    ''' first-run setup while the system file is missing. The date entered starts at today.
    ''' </summary>
    Private Sub BRANOVO_Lease_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        App_Path = My.Application.Info.DirectoryPath
        P_Ver1 = Format(Today, "yyyy")
        P_Ver2 = Format(Today.AddYears(1), "yyyy")
        Call Get_Sys_Info()
        Cbo_RL.Items.Clear()
        Cbo_RL.Items.Add(P_Ver1)
        Cbo_RL.Items.Add(P_Ver2)
        Call Clr_Tnt_Var()
        Entr_Dt = Format(Today, "MMddyyyy")
        Call Fill__Main_Screen()
    End Sub

    ''' <summary>
    ''' Old_ID lets the project list's Cancel put back the project selected before; Load_Project
    ''' then makes the project values match Proj_ID again after an edit that was cancelled.
    ''' </summary>
    Private Sub Cmd_Proj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Proj.Click
        Old_ID = Proj_ID
        BRANOVO_ProjSel.ShowDialog()
        Call Load_Project()
    End Sub

    Private Sub Cmd_Retrieve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Retrieve.Click
        BRANOVO_TntSel.ShowDialog()
    End Sub

    Private Sub Cmd_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Print.Click
        BRANOVO_Prt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves when Varify_Info accepts the entries; the saved values become the loaded ones, so
    ''' Check_If_Saved sees no change, and the screen shows the compacted household.
    ''' </summary>
    Private Sub Cmd_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Save.Click
        Call Varify_Info()
        If Cncl = 0 Then
            Call Save_Tnt_Info()
            Call Set_T_Tnt_Var()
            Call Fill__Main_Screen()
            MsgBox("Lease has been Successfully Saved!", MsgBoxStyle.Information, " Lease Entry ...")
        End If
    End Sub

    Private Sub Cmd_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Clear.Click
        Call Clr_Tnt_Var()
        Call Fill__Main_Screen()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With every required entry made (Varify_Info_Exit gives Cncl = 1) and a change not saved
    ''' (Save_Chk = 1), asks to save: Yes saves and stays open when the save is refused, Cancel
    ''' stays open.
    ''' </summary>
    Private Sub BRANOVO_Lease_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call Varify_Info_Exit()
        If Cncl = 0 Then Exit Sub
        Call Check_If_Saved()
        If Save_Chk = 0 Then Exit Sub
        Select Case MsgBox("Do you want to save the changes to this lease?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, " Exit ...")
            Case MsgBoxResult.Yes
                Call Cmd_Save_Click(sender, e)
                If Cncl = 1 Then e.Cancel = True
            Case MsgBoxResult.Cancel
                e.Cancel = True
        End Select
    End Sub

    Private Sub HelpTopicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTopicsToolStripMenuItem.Click
        Dim Pth As String = Replace(App_Path.Trim(), " ", "%20")
        Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Pth & "\help\index.html")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("BRANOVO - Residential Lease" & vbCrLf & "Version " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, " About ...")
    End Sub

    ''' <summary>
    ''' A checked box marks an adult: Tnt1A to Tnt10A are 1 when checked and 0 when not.
    ''' </summary>
    Private Sub Chk1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        If Chk1.Checked Then Tnt1A = 1 Else Tnt1A = 0
    End Sub

    Private Sub Chk2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk2.CheckedChanged
        If Chk2.Checked Then Tnt2A = 1 Else Tnt2A = 0
    End Sub

    Private Sub Chk3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk3.CheckedChanged
        If Chk3.Checked Then Tnt3A = 1 Else Tnt3A = 0
    End Sub

    Private Sub Chk4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk4.CheckedChanged
        If Chk4.Checked Then Tnt4A = 1 Else Tnt4A = 0
    End Sub

    Private Sub Chk5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk5.CheckedChanged
        If Chk5.Checked Then Tnt5A = 1 Else Tnt5A = 0
    End Sub

    Private Sub Chk6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk6.CheckedChanged
        If Chk6.Checked Then Tnt6A = 1 Else Tnt6A = 0
    End Sub

    Private Sub Chk7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk7.CheckedChanged
        If Chk7.Checked Then Tnt7A = 1 Else Tnt7A = 0
    End Sub

    Private Sub Chk8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk8.CheckedChanged
        If Chk8.Checked Then Tnt8A = 1 Else Tnt8A = 0
    End Sub

    Private Sub Chk9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk9.CheckedChanged
        If Chk9.Checked Then Tnt9A = 1 Else Tnt9A = 0
    End Sub

    Private Sub Chk10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk10.CheckedChanged
        If Chk10.Checked Then Tnt10A = 1 Else Tnt10A = 0
    End Sub

End Class
