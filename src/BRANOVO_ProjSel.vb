Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Project picker dialog. Its handlers write the chosen project's ID and details into shared
''' variables such as Proj_ID, Tnt_ID, Proj_Name and the landlord and utility fields, and they set
''' the lease screen's project label.
''' </summary>
Public Class BRANOVO_ProjSel

    Private Sub BRANOVO_ProjSel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Call Set_Screen()
        ' Set_Screen catches its own exceptions, so the cursor is always restored here.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills the list with one fixed-width text row per project. The ID sits at the end of each
    ''' row, and the button and double-click handlers read it back from there. The columns only line
    ''' up because the list uses Courier New. The list is sorted, so rows are ordered by project
    ''' name first.
    ''' </summary>
    Private Sub Set_Screen()
        Dim Get_Record As String
        Dim PulledD As String = ""
        Dim PulledC As String = ""
        Dim PulledI As String = ""
        ' These 64 spaces are wider than any column, so appending them and cutting with Mid always
        ' gives an exact width. For example, "Oak Court" (9 chars) becomes the name plus 43 spaces
        ' (52 chars), and a longer name is cut off at 52.
        Dim Blanks As String = "                                                                "
        '
        Try
            ' Clearing first means a repeat call does not duplicate rows.
            ListBox1.Items.Clear()
            '
            Get_Record = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim sysDBConnection As New Data.OleDb.OleDbConnection(Get_Record)
            Get_Record = "Select * From [Proj]"
            Dim SysDBCmd As New Data.OleDb.OleDbCommand(Get_Record, sysDBConnection)
            sysDBConnection.Open()
            Dim dbReader As Data.OleDb.OleDbDataReader = SysDBCmd.ExecuteReader(CommandBehavior.CloseConnection)
            '
            ' Do Screen Load 
            '
            While dbReader.Read()
                PulledD = dbReader("P_Nm").ToString
                PulledC = dbReader("P_CSZ").ToString
                PulledI = dbReader("ID")
                PulledD = Mid(PulledD & Blanks, 1, 52)
                PulledC = Mid(PulledC & Blanks, 1, 46)
                PulledI = Mid(PulledI & Blanks, 1, 20)
                ListBox1.Items.Add(PulledD & PulledC & PulledI)
            End While
            sysDBConnection.Close()
        Catch Excep As Exception
            MsgBox(Excep.Message)
        End Try
        '
    End Sub

    Private Sub Load_Info()
        ' Clearing first means no values from a previously loaded project remain if no row
        ' matches.
        Call Clr_Proj_Var()
        '
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Using sysDBConnection As New Data.OleDb.OleDbConnection(Sql)
            Sql = "Select * From [Proj]"
            ' OLE DB binds "?" by position, so the name "@ID" is ignored and only the order of added
            ' parameters matters.
            Sql = Sql & "Where ID = ? "
            Dim SysDBCmd As New Data.OleDb.OleDbCommand(Sql, sysDBConnection)
            ' Load_Info has no Try, so database errors go to the calling handler.
            SysDBCmd.Parameters.AddWithValue("@ID", Proj_ID)
            sysDBConnection.Open()
            Dim dbReader As Data.OleDb.OleDbDataReader = SysDBCmd.ExecuteReader(CommandBehavior.CloseConnection)
            '
            ' Proj Load 
            '
            If dbReader.Read() Then
                Proj_Name = dbReader("P_Nm").ToString
                P_Add = dbReader("P_Addr").ToString
                P_CSZ = dbReader("P_CSZ").ToString
                Land_Name = dbReader("Landlord").ToString
                Land_Add = dbReader("Land_Address")
                Land_CSZ = dbReader("Land_CSZ")
                Emerg_Fon = dbReader("Emerg_Cont_Fon")
                G_Add = dbReader("Goto_Address")
                Manager = dbReader("Manager")
                Man_Add = dbReader("Manager_Address")
                Per_Prop = dbReader("Personal_Property")
                Land_Serv = dbReader("Landlord_Services")
                Land_Util = dbReader("Landlord_Utilities")
                Late_Pay = dbReader("Late_Payment")
                Res_Util = dbReader("Resident_Utilities")
                Util_Sep = dbReader("Utilities_Sep")
                Util_All = dbReader("Utilities_All")
                Opt1 = dbReader("Opt1")
                Opt2 = dbReader("Opt2")
                Opt3 = dbReader("Opt3")
                Opt4 = dbReader("Opt4")
                FHA = dbReader("FHA")
                '
            End If
            sysDBConnection.Close()
        End Using
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Dim Sel_ID As Double = 0.0
        '
        '
        Me.Cursor = Cursors.WaitCursor
        If ListBox1.SelectedItems.Count > 0 Then
            ' Trim removes the column padding, and the text converts implicitly to Double.
            Sel_ID = Trim(Mid(ListBox1.Text, 99, 20))
            ' The tenant is kept only when the same project is picked again. If Proj_ID is 5 and 5
            ' is chosen, Tnt_ID stays. If 7 is chosen, Tnt_ID becomes 0.
            If Sel_ID <> Proj_ID Then
                Tnt_ID = 0.0
            End If
            ' Proj_ID must be set before Load_Info, because its query reads Proj_ID.
            Proj_ID = Sel_ID
            '
            Call Load_Info()
            BRANOVO_Lease.Lbl_Proj.Text = Proj_Name
            '
            Me.Cursor = Cursors.Default
            Close()
        Else
            MsgBox("Project has not been selected!", MsgBoxStyle.Information, " Project Selection ...")
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        ' Cmd_Edit sets Proj_ID and loads that project without OK, so Cancel puts back Old_ID
        ' and its project values to undo that.
        Proj_ID = Old_ID
        Call Load_Info()
        Close()
    End Sub

    Private Sub Cmd_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Edit.Click
        '
        Me.Cursor = Cursors.WaitCursor
        '
        If ListBox1.SelectedItems.Count > 0 Then
            ' Unlike OK, this does not reset Tnt_ID and leaves the dialog open. The list is not
            ' reloaded after editing.
            Proj_ID = Trim(Mid(ListBox1.Text, 99, 20))
            Call Load_Info()
            BRANOVO_ProjInfo.ShowDialog()
        Else
            MsgBox("Project has not been selected!", MsgBoxStyle.Information, " Project Selection ...")
        End If
        '
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        Dim Pth As String
        '
        Pth = Replace(App_Path.Trim(), " ", "%20")
        '
        Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Pth & "\help\index.html?help_project_selection.HTM")
    End Sub

    ''' <summary>
    ''' Does the same as OK, but returns silently when nothing is selected.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Dim Sel_ID As Double = 0.0
        '
        If ListBox1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        Me.Cursor = Cursors.WaitCursor
        Sel_ID = Trim(Mid(ListBox1.Text, 99, 20))
        If Sel_ID <> Proj_ID Then
            Tnt_ID = 0.0
        End If
        Proj_ID = Sel_ID
        '
        Call Load_Info()
        BRANOVO_Lease.Lbl_Proj.Text = Proj_Name
        '
        Close()
        '
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
