Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' Dialog that collects which lease documents to produce and where to send them. It writes the
''' current lease into a fresh, timestamped copy of the Access template and hands that copy to
''' Crystal Reports. The checkboxes form two groups that the CheckedChanged handlers keep mutually
''' exclusive: the lease, drafter's notes and exhibits A to J in one, and the amendment and Chk_G2
''' in the other. Lease values come from shared variables such as LAN, Tnt1 and REff_Dt. The
''' temporary file path is held in the shared Rpt_MDB, so it outlives a single click.
''' </summary>
Public Class BRANOVO_Prt

    ''' <summary>
    ''' A_Rp counts the checked boxes of the lease group (Chk_RRHA, Chk_Draft, Chk_A to Chk_J) and
    ''' B_Rp those of the amendment group (Chk_Renew, Chk_G2). Each handler moves its counter by one
    ''' per change and toggles the other group only on the 0-to-1 and 1-to-0 edges. Checking A then
    ''' C gives 1 then 2 with a single disable; clearing both gives 1 then 0 with a single
    ''' re-enable.
    ''' </summary>
    Dim A_Rp, B_Rp As Integer
    ''' <summary>
    ''' Resets the dialog to nothing selected with screen output. The counters are zeroed before the
    ''' boxes are touched. The designer leaves every box unchecked, so the assignments below change
    ''' no value and raise no CheckedChanged, which keeps both counters at zero and every box
    ''' enabled.
    ''' </summary>
    Private Sub BRANOVO_Prt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        A_Rp = 0
        B_Rp = 0

        Chk_RRHA.Checked = False
        Chk_Renew.Checked = False
        Chk_Draft.Checked = False
        Chk_A.Checked = False
        Chk_B.Checked = False
        Chk_C.Checked = False
        Chk_D.Checked = False
        Chk_E.Checked = False
        Chk_F.Checked = False
        Chk_G.Checked = False
        Chk_H.Checked = False
        Chk_I.Checked = False
        Chk_J.Checked = False
        Chk_G2.Checked = False

        ' Monitor is the default output, which limits the user to a single report unless Printer
        ' is chosen.
        Sel_Monitor.Checked = True
        Sel_Printer.Checked = False

        ' An empty path means no temporary database exists yet; Cmd_Cancel_Click and
        ' Save_Report_Data test for this before deleting anything.
        Rpt_MDB = ""

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens the print-options help page by starting HM2GO.EXE from the application folder, passing
    ''' the project folder and page as arguments.
    ''' </summary>
    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        Dim Pth As String = App_Path.Trim
        ' Spaces in the folder become %20 because the folder is embedded in the /PRJ argument as
        ' part of a page address, so C:\Lease Tool becomes C:\Lease%20Tool. The executable path
        ' itself still uses App_Path unchanged.
        Pth = Replace(Pth, " ", "%20")
        System.Diagnostics.Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Pth & "\help\index.html?help_print_options.HTM")
    End Sub

    ''' <summary>
    ''' Validates the selection, builds the temporary database and then produces output. The order
    ''' matters: Print_Reports reads whatever file Rpt_MDB names, so Save_Report_Data must run first
    ''' to make that file hold the current lease.
    ''' </summary>
    Private Sub Cmd_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Print.Click
        If Chk_RRHA.Checked Then
            ' Characters 5 to 8 of the trimmed date are taken as the year, so a value like
            ' "06152024" yields "2024", which must equal P_Ver1 or P_Ver2. The lease is checked
            ' against the execution date REff_Dt. The amendment, reached only when the lease box
            ' is clear, is checked against the entry date Entr_Dt. Drafter's notes or exhibits on
            ' their own get no date check.
            If Mid(REff_Dt.Trim, 5, 4) <> P_Ver1 And Mid(REff_Dt.Trim, 5, 4) <> P_Ver2 Then
                MsgBox("Execution Date ( Year ) must be " & P_Ver1 & " or " & P_Ver2 & " !", MsgBoxStyle.Exclamation, " Entry Validation ... ")
                Exit Sub
            End If
        ElseIf Chk_Renew.Checked Then
            If Mid(Entr_Dt.Trim, 5, 4) <> P_Ver1 And Mid(Entr_Dt.Trim, 5, 4) <> P_Ver2 Then
                MsgBox("Date Entered ( Year ) must be " & P_Ver1 & " or " & P_Ver2 & " !", MsgBoxStyle.Exclamation, " Entry Validation ... ")
                Exit Sub
            End If
        End If

        ' With all fourteen boxes clear there is nothing to produce, so no database is written and
        ' no output starts.
        If Chk_RRHA.Checked = False And Chk_Renew.Checked = False And Chk_Draft.Checked = False And
            Chk_A.Checked = False And Chk_B.Checked = False And Chk_C.Checked = False And Chk_D.Checked = False And Chk_E.Checked = False And
            Chk_F.Checked = False And Chk_G.Checked = False And Chk_H.Checked = False And Chk_I.Checked = False And Chk_J.Checked = False And
            Chk_G2.Checked = False Then
            MsgBox("No Report(s) have been selected!", MsgBoxStyle.Exclamation, "Report Selection ...")
        Else
            ' This local hides the A_Rp field, so the count here is a fresh total of every checked
            ' box in both groups. The field used by the CheckedChanged handlers is left unchanged.
            Dim A_Rp As Integer = 0

            If Sel_Monitor.Checked = True Then
                If Chk_RRHA.Checked Then A_Rp += 1
                If Chk_Renew.Checked Then A_Rp += 1
                If Chk_Draft.Checked Then A_Rp += 1
                If Chk_A.Checked Then A_Rp += 1
                If Chk_B.Checked Then A_Rp += 1
                If Chk_C.Checked Then A_Rp += 1
                If Chk_D.Checked Then A_Rp += 1
                If Chk_E.Checked Then A_Rp += 1
                If Chk_F.Checked Then A_Rp += 1
                If Chk_G.Checked Then A_Rp += 1
                If Chk_H.Checked Then A_Rp += 1
                If Chk_I.Checked Then A_Rp += 1
                If Chk_J.Checked Then A_Rp += 1
                If Chk_G2.Checked Then A_Rp += 1

                ' The viewer shows one report, so monitor output rejects two or more boxes. For
                ' example, the lease plus Exhibit A gives 2 and stops here before any file is
                ' written. Printer output accepts any number of boxes.
                If A_Rp > 1 Then
                    MsgBox("Only one Report can be selected for monitor display", MsgBoxStyle.Exclamation, "Report Selection ...")
                    Exit Sub
                End If
            End If

            ' If Save_Report_Data fails, it shows the error in a message box and sets Cncl to 1,
            ' so no report is output from a copy that lacks the current lease.
            Call Save_Report_Data()
            If Cncl = 0 Then Call Print_Reports()
        End If
    End Sub

    ''' <summary>
    ''' The form has no control box, so this button is the way out. Before closing, it removes the
    ''' temporary database made by the last Print click, if there is one. Print_Reports leaves that
    ''' file in place, so the same copy stays in use while the dialog remains open.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        If Rpt_MDB.Trim <> "" Then
            If System.IO.File.Exists(Rpt_MDB) Then
                My.Computer.FileSystem.DeleteFile(Rpt_MDB, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes a fresh copy of the Lse_Data.M03 template named after the current time and adds one
    ''' row to its Rpt table holding the shared lease values. The copy's path is stored in Rpt_MDB
    ''' for Print_Reports and Cmd_Cancel_Click.
    ''' </summary>
    Private Sub Save_Report_Data()
        Dim Src_Nme, Hr, Mt, Sc, Tm_Nme As String
        Dim T_Day As Date = TimeOfDay
        ' A copy left by an earlier Print click in this dialog is deleted first, so repeated
        ' clicks keep only one temporary file at a time.
        If Rpt_MDB.Trim <> "" Then
            If System.IO.File.Exists(Rpt_MDB) Then
                My.Computer.FileSystem.DeleteFile(Rpt_MDB, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        End If
        ' Hr, Mt and Sc are strings: the integer parts are converted to text on assignment and
        ' back to numbers for the "<= 9" tests.
        Hr = T_Day.Hour
        Mt = T_Day.Minute
        Sc = T_Day.Second

        ' Single digits are padded so the name always has six digits. At 9:05:07 the parts become
        ' "09", "05" and "07", Tm_Nme becomes "090507" and the copy is App_Path\090507.MDB.
        If Hr <= 9 Then
            Hr = "0" & Hr
        End If

        If Mt <= 9 Then
            Mt = "0" & Mt
        End If

        If Sc <= 9 Then
            Sc = "0" & Sc
        End If

        Tm_Nme = Hr & Mt & Sc

        ' Exh_Txt lists the selected exhibits as letters in A-to-J order; for example, A, C and H
        ' checked gives "ACH". The group handlers keep Chk_G2 apart from the lease group, so an
        ' amendment with Chk_G2 yields just "G", and Chk_G and Chk_G2 never both contribute a
        ' letter.
        Dim Exh_Txt As String = ""
        If Chk_A.Checked Then
            Exh_Txt += "A"
        End If
        If Chk_B.Checked Then
            Exh_Txt += "B"
        End If
        If Chk_C.Checked Then
            Exh_Txt += "C"
        End If
        If Chk_D.Checked Then
            Exh_Txt += "D"
        End If
        If Chk_E.Checked Then
            Exh_Txt += "E"
        End If
        If Chk_F.Checked Then
            Exh_Txt += "F"
        End If
        If Chk_G.Checked Then
            Exh_Txt += "G"
        End If
        If Chk_H.Checked Then
            Exh_Txt += "H"
        End If
        If Chk_I.Checked Then
            Exh_Txt += "I"
        End If
        If Chk_J.Checked Then
            Exh_Txt += "J"
        End If
        ' Chk_G2 stands for Exhibit G within the amendment group, so it records the same letter as
        ' Chk_G.
        If Chk_G2.Checked Then
            Exh_Txt += "G"
        End If

        ' The template is copied and never opened, so its contents stay as shipped and every run
        ' starts from the same base.
        Src_Nme = App_Path & "\Lse_Data.M03"
        Rpt_MDB = App_Path & "\" & Tm_Nme & ".MDB"
        FileCopy(Src_Nme, Rpt_MDB)
        Cncl = 0
        Try
            ' Sql is reused here, first as the Jet connection string for the copy (with the
            ' database password) and then as the query text.
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Rpt_MDB & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
            Using acc_db As New OleDbConnection(Sql)
                Dim Acc_Da As New OleDbDataAdapter
                Sql = "Select * From Rpt"
                Dim Cmd As New OleDbCommand(Sql, acc_db)

                Acc_Da.SelectCommand = Cmd
                ' The command builder derives an INSERT statement from "Select * From Rpt", which
                ' Acc_Da.Update needs in order to write the new row to the file.
                Dim acc_cb As New OleDbCommandBuilder(Acc_Da)

                ' The connection is opened explicitly so Fill and Update share one open
                ' connection. The Using block closes it even if a later step throws.
                acc_db.Open()
                Dim Dat_Set As New DataSet
                ' Fill brings in any rows the template already holds. Those rows stay Unchanged,
                ' so Update writes only the row added below.
                Acc_Da.Fill(Dat_Set, "Rpt")

                Dim Dat_Tab As DataTable = Dat_Set.Tables("Rpt")
                Dim Dat_Row As DataRow = Dat_Tab.NewRow

                ' Each column name must exist in the template's Rpt table, and the reports read
                ' these same columns. A name missing from the table makes the assignment throw;
                ' the catch then reports it and no row is saved.
                Dat_Row("LAN") = LAN
                Dat_Row("Project") = Proj_Name
                Dat_Row("P_Addr") = P_Add
                Dat_Row("P_CSZ") = P_CSZ
                Dat_Row("Landlord") = Land_Name
                Dat_Row("Land_Address") = Land_Add
                Dat_Row("Land_CSZ") = Land_CSZ
                Dat_Row("Emerg_Cont_Fon") = Emerg_Fon
                Dat_Row("Goto_Address") = G_Add
                Dat_Row("Manager") = Manager
                Dat_Row("Manager_Address") = Man_Add
                Dat_Row("Personal_Property") = Per_Prop
                Dat_Row("Landlord_Services") = Land_Serv
                Dat_Row("Landlord_Utilities") = Land_Util
                Dat_Row("Late_Payment") = Late_Pay
                Dat_Row("Resident_Utilities") = Res_Util
                Dat_Row("Utilities_Sep") = Util_Sep
                Dat_Row("Utilities_All") = Util_All
                Dat_Row("Opt1") = Opt1
                Dat_Row("Opt2") = Opt2
                Dat_Row("Opt3") = Opt3
                Dat_Row("Opt4") = Opt4
                Dat_Row("FHA") = FHA
                Dat_Row("U_No") = Unit_No
                Dat_Row("U_Add") = Unit_Add
                ' Tnt1 goes into Head and members 2 to 10 into Mbr2 to Mbr10. The "A", "_BD" and
                ' "_RHead" columns repeat the same ten-member pattern with their own shared
                ' values.
                Dat_Row("Head") = Tnt1
                Dat_Row("Mbr2") = Tnt2
                Dat_Row("Mbr3") = Tnt3
                Dat_Row("Mbr4") = Tnt4
                Dat_Row("Mbr5") = Tnt5
                Dat_Row("Mbr6") = Tnt6
                Dat_Row("Mbr7") = Tnt7
                Dat_Row("Mbr8") = Tnt8
                Dat_Row("Mbr9") = Tnt9
                Dat_Row("Mbr10") = Tnt10
                Dat_Row("Mbr1A") = Tnt1A
                Dat_Row("Mbr2A") = Tnt2A
                Dat_Row("Mbr3A") = Tnt3A
                Dat_Row("Mbr4A") = Tnt4A
                Dat_Row("Mbr5A") = Tnt5A
                Dat_Row("Mbr6A") = Tnt6A
                Dat_Row("Mbr7A") = Tnt7A
                Dat_Row("Mbr8A") = Tnt8A
                Dat_Row("Mbr9A") = Tnt9A
                Dat_Row("Mbr10A") = Tnt10A
                Dat_Row("Mbr1_BD") = Tnt1_BD
                Dat_Row("Mbr2_BD") = Tnt2_BD
                Dat_Row("Mbr3_BD") = Tnt3_BD
                Dat_Row("Mbr4_BD") = Tnt4_BD
                Dat_Row("Mbr5_BD") = Tnt5_BD
                Dat_Row("Mbr6_BD") = Tnt6_BD
                Dat_Row("Mbr7_BD") = Tnt7_BD
                Dat_Row("Mbr8_BD") = Tnt8_BD
                Dat_Row("Mbr9_BD") = Tnt9_BD
                Dat_Row("Mbr10_BD") = Tnt10_BD
                Dat_Row("Mbr1_RHead") = Tnt1_RHead
                Dat_Row("Mbr2_RHead") = Tnt2_RHead
                Dat_Row("Mbr3_RHead") = Tnt3_RHead
                Dat_Row("Mbr4_RHead") = Tnt4_RHead
                Dat_Row("Mbr5_RHead") = Tnt5_RHead
                Dat_Row("Mbr6_RHead") = Tnt6_RHead
                Dat_Row("Mbr7_RHead") = Tnt7_RHead
                Dat_Row("Mbr8_RHead") = Tnt8_RHead
                Dat_Row("Mbr9_RHead") = Tnt9_RHead
                Dat_Row("Mbr10_RHead") = Tnt10_RHead
                Dat_Row("Ver_No") = L_Ver
                ' These date strings are written exactly as held, including the REff_Dt and
                ' Entr_Dt values whose year Cmd_Print_Click checked.
                Dat_Row("Lease_Enter_Dt") = Entr_Dt
                Dat_Row("A_Lease_Eff") = AEff_Dt
                Dat_Row("A_Lease_End") = AEnd_Dt
                Dat_Row("R_Lease_Eff") = REff_Dt
                Dat_Row("R_Lease_End") = REnd_Dt
                Dat_Row("MI_Date") = MI_Dt
                Dat_Row("FRP") = FRP
                Dat_Row("LRP") = LRP
                Dat_Row("MTR") = MTP
                Dat_Row("HUD") = HUD
                Dat_Row("SD") = SD
                Dat_Row("Bas") = Bas
                Dat_Row("Note_Rate") = Note_Rate
                Dat_Row("UA") = UA
                Dat_Row("AC_Elec") = AC_Elec
                Dat_Row("Parking") = Park
                Dat_Row("Parking_Space") = Park_no
                Dat_Row("Storage") = Storage
                ' Exhibits holds the letter list built above, such as "ACH" or "G".
                Dat_Row("Exhibits") = Exh_Txt

                ' The row must be in the table before Update runs. Update then inserts rows in the
                ' Added state through the builder's INSERT command.
                Dat_Set.Tables("Rpt").Rows.Add(Dat_Row)
                Acc_Da.Update(Dat_Tab)

                acc_db.Close()
            End Using

        Catch ex As Exception
            ' Errors are shown to the user, and Cncl tells Cmd_Print_Click not to output.
            MsgBox("Save_Report_Data " & ex.Message)
            Cncl = 1
        End Try
    End Sub

    ''' <summary>
    ''' Outputs the selected reports from the temporary database. Monitor mode loads one report into
    ''' the shared CryRpt and shows it in BRANOVO_Rpt_View. Printer mode asks for a printer once,
    ''' then loads, connects and prints each checked report in turn using the same settings.
    ''' </summary>
    Private Sub Print_Reports()
        Me.Cursor = Cursors.WaitCursor
        If Sel_Monitor.Checked Then
            ' The If/ElseIf chain takes the first checked box; in monitor mode Cmd_Print_Click has
            ' already ensured exactly one is checked.
            If Chk_RRHA.Checked Then
                Rpt_Name = App_Path & "\BRANOVO_LEASE.RPT"
            ElseIf Chk_Renew.Checked Then
                Rpt_Name = App_Path & "\BRANOVO_AMENDMENT.RPT"
            ElseIf Chk_Draft.Checked Then
                Rpt_Name = App_Path & "\BRANOVO_DRAFTERSNOTES.RPT"
            ElseIf Chk_A.Checked Then
                ' For each exhibit, a BRANOVO_CUSTOM_x.RPT file in the application folder is used
                ' in place of the stock BRANOVO_EXHIBIT_x.RPT, so a layout can be swapped by
                ' adding a file. The lease, amendment and drafter's notes have no such override.
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_A.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_A.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_A.RPT"
                End If
            ElseIf Chk_B.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_B.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_B.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_B.RPT"
                End If
            ElseIf Chk_C.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_C.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_C.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_C.RPT"
                End If
            ElseIf Chk_D.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_D.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_D.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_D.RPT"
                End If
            ElseIf Chk_E.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_E.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_E.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_E.RPT"
                End If
            ElseIf Chk_F.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_F.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_F.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_F.RPT"
                End If
            ElseIf Chk_G.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_G.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_G.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_G.RPT"
                End If
            ElseIf Chk_H.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_H.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_H.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_H.RPT"
                End If
            ElseIf Chk_I.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_I.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_I.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_I.RPT"
                End If
            ElseIf Chk_J.Checked Then
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_J.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_J.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_J.RPT"
                End If
            ElseIf Chk_G2.Checked Then
                ' Chk_G2 uses the same Exhibit G layouts as Chk_G, including the custom override.
                If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_G.RPT") Then
                    Rpt_Name = App_Path & "\BRANOVO_CUSTOM_G.RPT"
                Else
                    Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_G.RPT"
                End If
            End If

            CryRpt.Load(Rpt_Name)

            ' Points the loaded report at the temporary copy, using the admin user and the
            ' database password. Without this, the report's tables keep the data location saved
            ' inside the .RPT file and would not show the lease just written.
            With CrConnectionInfo
                .DatabaseName = Rpt_MDB
                .UserID = "admin"
                .Password = "<DB_PASSWORD>"
            End With

            CrTables = CryRpt.Database.Tables
            ' Logon details are applied table by table because each table in the report carries
            ' its own.
            For Each CrTable In CrTables
                CrTableLogonInfo = CrTable.LogOnInfo
                CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                CrTable.ApplyLogOnInfo(CrTableLogonInfo)
            Next

            ' ShowDialog blocks until the viewer closes, so this form keeps the wait cursor while
            ' the report is on screen.
            BRANOVO_Rpt_View.CRViewer1.ReportSource = CryRpt
            BRANOVO_Rpt_View.CRViewer1.Refresh()
            BRANOVO_Rpt_View.ShowDialog()

        ElseIf Sel_Printer.Checked Then
            ' A throwaway PrintDocument gives the dialog a PrinterSettings object to fill. Nothing
            ' is printed through it; only its settings are read afterwards.
            PrintDialog1.AllowPrintToFile = False

            Dim prt_Doc As New System.Drawing.Printing.PrintDocument
            PrintDialog1.Document = prt_Doc

            Dim dr As DialogResult = PrintDialog1.ShowDialog()
            If dr = Windows.Forms.DialogResult.OK Then
                ' These settings are read once, so every report printed below gets the same copies
                ' count, page range and printer.
                Dim Copies As Integer = prt_Doc.PrinterSettings.Copies
                Dim From_Pg As Integer = prt_Doc.PrinterSettings.FromPage
                Dim To_Pg As Integer = prt_Doc.PrinterSettings.ToPage
                Dim prt_Name As String = prt_Doc.PrinterSettings.PrinterName

                ' Reports print in a fixed order: lease, amendment, drafter's notes, exhibits A to
                ' J, then Chk_G2. Each block reloads CryRpt and reconnects its tables to Rpt_MDB,
                ' because a newly loaded report carries the location saved in its own file.
                If Chk_RRHA.Checked Then
                    Rpt_Name = App_Path & "\BRANOVO_LEASE.RPT"
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    ' The printer name is set after each Load, since loading brings in the
                    ' report's own print options. PrintToPrinter is called with collation turned
                    ' on.
                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                ' These are separate If blocks rather than ElseIf, so every checked box prints.
                ' The group handlers ensure the amendment never prints in the same run as the
                ' lease-group documents.
                If Chk_Renew.Checked Then
                    Rpt_Name = App_Path & "\BRANOVO_AMENDMENT.RPT"
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_Draft.Checked Then
                    Rpt_Name = App_Path & "\BRANOVO_DRAFTERSNOTES.RPT"
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_A.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_A.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_A.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_A.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_B.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_B.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_B.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_B.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_C.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_C.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_C.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_C.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_D.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_D.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_D.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_D.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_E.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_E.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_E.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_E.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_F.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_F.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_F.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_F.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_G.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_G.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_G.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_G.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_H.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_H.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_H.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_H.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_I.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_I.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_I.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_I.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                If Chk_J.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_J.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_J.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_J.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                ' Chk_G2 is the Exhibit G chosen alongside the amendment, so it prints after the
                ' amendment using the same layout files as Chk_G.
                If Chk_G2.Checked Then
                    If System.IO.File.Exists(App_Path & "\BRANOVO_CUSTOM_G.RPT") Then
                        Rpt_Name = App_Path & "\BRANOVO_CUSTOM_G.RPT"
                    Else
                        Rpt_Name = App_Path & "\BRANOVO_EXHIBIT_G.RPT"
                    End If
                    CryRpt.Load(Rpt_Name)

                    With CrConnectionInfo
                        .DatabaseName = Rpt_MDB
                        .UserID = "admin"
                        .Password = "<DB_PASSWORD>"
                    End With

                    CrTables = CryRpt.Database.Tables
                    For Each CrTable In CrTables
                        CrTableLogonInfo = CrTable.LogOnInfo
                        CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                        CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                    Next

                    CryRpt.PrintOptions.PrinterName = prt_Name
                    CryRpt.PrintToPrinter(Copies, True, From_Pg, To_Pg)
                End If

                ' Closes the last report loaded. If the print dialog was cancelled, nothing is
                ' printed and the temporary file stays until the next Print click or Cancel.
                CryRpt.Close()
            End If
        End If
        ' Restores the cursor on both paths: after the viewer closes, or once printing has been
        ' handed off.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The lease counts toward A_Rp. The first lease-group box checked disables the amendment and
    ''' Chk_G2, and the last one cleared re-enables them. Counts in between leave the Enabled state
    ''' alone.
    ''' </summary>
    Private Sub Chk_RRHA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_RRHA.CheckedChanged
        If Chk_RRHA.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drafter's notes share A_Rp with the lease and exhibits, so the notes alone are enough to
    ''' lock out the amendment group.
    ''' </summary>
    Private Sub Chk_Draft_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Draft.CheckedChanged
        If Chk_Draft.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exhibit A follows the same counting. Because the amendment group is disabled only while it
    ''' is entirely unchecked, a disabled amendment box is always clear.
    ''' </summary>
    Private Sub Chk_A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_A.CheckedChanged
        If Chk_A.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Chk_B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_B.CheckedChanged
        If Chk_B.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exhibits C through J repeat this rule unchanged. Any single one of them checked keeps the
    ''' amendment and Chk_G2 unavailable until every lease-group box is clear again.
    ''' </summary>
    Private Sub Chk_C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_C.CheckedChanged
        If Chk_C.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Chk_D_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_D.CheckedChanged
        If Chk_D.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Chk_E_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_E.CheckedChanged
        If Chk_E.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Chk_F_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_F.CheckedChanged
        If Chk_F.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chk_G is the lease-group Exhibit G. Checking it locks out Chk_G2, so Exhibit G cannot be
    ''' selected twice in one run.
    ''' </summary>
    Private Sub Chk_G_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_G.CheckedChanged
        If Chk_G.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Chk_H_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_H.CheckedChanged
        If Chk_H.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Chk_I_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_I.CheckedChanged
        If Chk_I.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chk_J is the last lease-group box; its handler mirrors the others, so the group's lock
    ''' depends only on the total in A_Rp.
    ''' </summary>
    Private Sub Chk_J_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_J.CheckedChanged
        If Chk_J.Checked Then
            A_Rp += 1
            If A_Rp = 1 Then
                Chk_Renew.Enabled = False
                Chk_G2.Enabled = False
            End If
        Else
            A_Rp -= 1
            If A_Rp = 0 Then
                Chk_Renew.Enabled = True
                Chk_G2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The amendment counts toward B_Rp. The first amendment-group box checked disables all twelve
    ''' lease-group boxes. Those boxes can only have been clear at that point, so Cmd_Print_Click's
    ''' date check and Print_Reports' choice never see both groups. For example, checking the
    ''' amendment gives 1 (locked), adding Chk_G2 gives 2, clearing the amendment gives 1 (still
    ''' locked) and clearing Chk_G2 gives 0 (unlocked).
    ''' </summary>
    Private Sub Chk_Renew_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Renew.CheckedChanged
        If Chk_Renew.Checked Then
            B_Rp += 1
            If B_Rp = 1 Then
                Chk_RRHA.Enabled = False
                Chk_Draft.Enabled = False
                Chk_A.Enabled = False
                Chk_B.Enabled = False
                Chk_C.Enabled = False
                Chk_D.Enabled = False
                Chk_E.Enabled = False
                Chk_F.Enabled = False
                Chk_G.Enabled = False
                Chk_H.Enabled = False
                Chk_I.Enabled = False
                Chk_J.Enabled = False
            End If
        Else
            B_Rp -= 1
            If B_Rp = 0 Then
                Chk_RRHA.Enabled = True
                Chk_Draft.Enabled = True
                Chk_A.Enabled = True
                Chk_B.Enabled = True
                Chk_C.Enabled = True
                Chk_D.Enabled = True
                Chk_E.Enabled = True
                Chk_F.Enabled = True
                Chk_G.Enabled = True
                Chk_H.Enabled = True
                Chk_I.Enabled = True
                Chk_J.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chk_G2 shares B_Rp with the amendment, so Exhibit G can accompany the amendment. Checked on
    ''' its own, it still locks the lease group, just as the amendment does.
    ''' </summary>
    Private Sub Chk_G2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_G2.CheckedChanged
        If Chk_G2.Checked Then
            B_Rp += 1
            If B_Rp = 1 Then
                Chk_RRHA.Enabled = False
                Chk_Draft.Enabled = False
                Chk_A.Enabled = False
                Chk_B.Enabled = False
                Chk_C.Enabled = False
                Chk_D.Enabled = False
                Chk_E.Enabled = False
                Chk_F.Enabled = False
                Chk_G.Enabled = False
                Chk_H.Enabled = False
                Chk_I.Enabled = False
                Chk_J.Enabled = False
            End If
        Else
            B_Rp -= 1
            If B_Rp = 0 Then
                Chk_RRHA.Enabled = True
                Chk_Draft.Enabled = True
                Chk_A.Enabled = True
                Chk_B.Enabled = True
                Chk_C.Enabled = True
                Chk_D.Enabled = True
                Chk_E.Enabled = True
                Chk_F.Enabled = True
                Chk_G.Enabled = True
                Chk_H.Enabled = True
                Chk_I.Enabled = True
                Chk_J.Enabled = True
            End If
        End If
    End Sub
End Class
