Imports System.Data.OleDb
''' <summary>
''' Keeps the lease entry state in step with three Access databases, opened through the Jet OLE DB
''' provider: system settings, project details and tenant lease records. Get_Sys_Info runs first to
''' load system settings and make sure the project and tenant databases exist. Load_Project then
''' pulls one project's details into program-wide variables. Before a save, Varify_Info checks the
''' required household and date entries and compacts the household list, and Save_Tnt_Info inserts
''' or updates the tenant row. Fill__Main_Screen pushes the same variables back onto the lease form,
''' and Cncl and Save_Chk are the flags callers read afterwards to decide whether to go on.
''' </summary>
Module BRANOVO_Verify
    ''' <summary>
    ''' Sets up system settings at start-up. The globals are reset first, so if the settings table
    ''' is empty Load_SYS_File leaves them at these zero and empty defaults rather than at values
    ''' from an earlier call.
    ''' </summary>
    Sub Get_Sys_Info()
        Cncl = 0
        LAN = ""
        R_FHA = 0
        R_Num1 = 0
        R_Num2 = 0
        R_Num3 = 0
        '' If Initial Setup has not been completed then run Setup utility ...
        If Not System.IO.File.Exists(App_Path & "\" & "WICARHSYS.MDB") Then
            ' The flag is set before ShowDialog, which is modal, so the file checks below wait
            ' until the setup form closes.
            Setup = 1
            BRANOVO_Setup.ShowDialog()
        Else
            ' Runs only when the settings database already exists; otherwise the setup form is
            ' shown and nothing is read here.
            Load_SYS_File()
        End If
        ' Without the project database nothing can be loaded, so End stops the whole application
        ' at once instead of returning to the caller.
        If Not System.IO.File.Exists(App_Path & "\" & "PROJECTINFO.MDB") Then
            MessageBox.Show("BRANOVO Master files are missing!", "Converting Project Information ...", MessageBoxButtons.OK)
            End
        End If
        ' A missing tenant database is recreated by copying the template file beside it. The copy
        ' is not wrapped in Try, so a copy error reaches the caller.
        If Not System.IO.File.Exists(App_Path & "\" & "WICARHTNTINFO.MDB") Then
            System.IO.File.Copy(App_Path & "\" & "WICARHTNTINFO.M03", App_Path & "\" & "WICARHTNTINFO.MDB")
        End If
    End Sub

    ''' <summary>
    ''' Stores the current LAN and R_FHA values as a new Sys_Info row. Every call appends a row
    ''' rather than changing an existing one, and Load_SYS_File reads back only the first row
    ''' returned. LIHTC, LIHTC_Cnt and the three Num columns are always written as zero.
    ''' </summary>
    Sub Save_SYS_File()
        ' Cncl starts at 0 and becomes 1 only in the Catch, so callers can test it to learn
        ' whether the insert failed.
        Cncl = 0
        Try
            Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "WICARHSYS.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using Conn As New OleDbConnection(Sql)
                Dim Adp As New OleDbDataAdapter
                Sql = "Select * From Sys_Info"
                Adp.SelectCommand = New OleDbCommand(Sql, Conn)
                ' The command builder generates the INSERT from the Select text; without it
                ' Adp.Update would have no insert command for the added row and would fail.
                Dim Cb As New OleDbCommandBuilder(Adp)
                Conn.Open()
                Dim ds As New DataSet()
                ' The whole table is filled to give the DataTable its column layout for NewRow;
                ' the rows read here stay unchanged and are not written back.
                Adp.Fill(ds, "Sys_Info")
                Dim tbl As DataTable = ds.Tables("Sys_Info")
                Dim dr As DataRow = tbl.NewRow
                ' LAN is trimmed first, so leading or trailing spaces never reach the table.
                dr("LAN") = LAN.Trim
                dr("FHA") = R_FHA
                dr("LIHTC") = "0"
                dr("LIHTC_Cnt") = 0
                dr("Num1") = 0
                dr("Num2") = 0
                dr("Num3") = 0
                ds.Tables("Sys_Info").Rows.Add(dr)
                ' Update sends only rows whose state is Added, so this writes exactly the one new
                ' row.
                Adp.Update(tbl)
                Conn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            ' The message shows the database error text, and Cncl = 1 is the only failure signal
            ' left for the caller.
            Cncl = 1
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first Sys_Info row into LAN, R_FHA and R_Num1 through R_Num3. With an empty table
    ''' nothing is assigned and the defaults set by Get_Sys_Info remain. A read error is shown in a
    ''' message box, also leaves the defaults, and does not touch Cncl.
    ''' </summary>
    Private Sub Load_SYS_File()
        Try
            Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "WICARHSYS.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim Conn As New OleDbConnection(Sql)
            Sql = "Select * From [Sys_Info]"
            Dim cmd As New OleDb.OleDbCommand(Sql, Conn)
            Conn.Open()
            ' CloseConnection makes the connection close together with the reader.
            Dim Rdr As OleDb.OleDbDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If Rdr.Read() Then
                ' ToString turns a null LAN column into an empty string; the numeric columns are
                ' assigned as stored.
                LAN = Rdr("LAN").ToString
                R_FHA = Rdr("FHA")
                R_Num1 = Rdr("Num1")
                R_Num2 = Rdr("Num2")
                R_Num3 = Rdr("Num3")
            End If
            Conn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the project row whose ID equals Proj_ID into the project, landlord, manager, utility
    ''' and option variables used by the lease. Proj_ID must be set before the call, and if no row
    ''' matches, every variable keeps whatever it held before.
    ''' </summary>
    Sub Load_Project()
        Try
            ' Sql here is the program-wide variable rather than a local, so this method overwrites
            ' whatever another method last left in it.
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using Conn As New OleDbConnection(Sql)
                Sql = "Select * From [Proj]"
                ' Proj_ID is joined into the query text as a bare number, with no quotes around it.
                Sql = Sql & "Where ID = " & Proj_ID & " "
                Dim cmd As New OleDb.OleDbCommand(Sql, Conn)
                Conn.Open()
                Dim Rdr As OleDb.OleDbDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                If Rdr.Read() Then
                    ' The first four fields pass through ToString, so a null column gives an empty
                    ' string; the fields after them are assigned exactly as read.
                    Proj_Name = Rdr("P_Nm").ToString
                    P_Add = Rdr("P_Addr").ToString
                    P_CSZ = Rdr("P_CSZ").ToString
                    Land_Name = Rdr("Landlord").ToString
                    Land_Add = Rdr("Land_Address")
                    Land_CSZ = Rdr("Land_CSZ")
                    Emerg_Fon = Rdr("Emerg_Cont_Fon")
                    G_Add = Rdr("Goto_Address")
                    Manager = Rdr("Manager")
                    Man_Add = Rdr("Manager_Address")
                    Per_Prop = Rdr("Personal_Property")
                    Land_Serv = Rdr("Landlord_Services")
                    Land_Util = Rdr("Landlord_Utilities")
                    Late_Pay = Rdr("Late_Payment")
                    Res_Util = Rdr("Resident_Utilities")
                    Util_Sep = Rdr("Utilities_Sep")
                    Util_All = Rdr("Utilities_All")
                    Opt1 = Rdr("Opt1")
                    Opt2 = Rdr("Opt2")
                    Opt3 = Rdr("Opt3")
                    Opt4 = Rdr("Opt4")
                    FHA = Rdr("FHA")
                End If
                Conn.Close()
            End Using
        Catch ex As Exception
            ' The method name prefixes the message so the user can tell which load failed; no flag
            ' is set.
            MsgBox("Load_Project : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the entries in a fixed order and stops at the first gap, showing one message and
    ''' setting Cncl to 1. The unit number and address, the head tenant's name, birth date and
    ''' relationship, and all six lease dates are required. Members 2 to 10 are optional, but a
    ''' named member must have both a birth date and a relationship. Sort_Tenant runs only when
    ''' every check passes, so the household is compacted only when the entries are accepted.
    ''' </summary>
    Sub Varify_Info()
        ' Cncl is cleared first, so a leftover 1 from an earlier failed check cannot block a valid
        ' entry.
        Cncl = 0
        If Unit_No.Trim = "" Then
            MsgBox("Unit Number has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If Unit_Add.Trim = "" Then
            MsgBox("Unit Address has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If Tnt1.Trim = "" Then
            MsgBox("Head Tenant Name has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If Tnt1_BD.Trim = "" Then
            MsgBox("Head Tenant Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If Tnt1_RHead.Trim = "" Then
            MsgBox("Head Tenant Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If Entr_Dt.Trim = "" Then
            MsgBox("Lease Entered on Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If REff_Dt.Trim = "" Then
            MsgBox("Execution Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If REnd_Dt.Trim = "" Then
            MsgBox("Termination Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If AEff_Dt.Trim = "" Then
            MsgBox("Last Commencement Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If AEnd_Dt.Trim = "" Then
            MsgBox("New Termination Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        If MI_Dt.Trim = "" Then
            MsgBox("Move-In Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
            Exit Sub
        End If
        ' A blank member name also blanks that member's birth date and relationship, so values
        ' typed beside an empty name are dropped before Sort_Tenant moves rows. Example: name
        ' empty and birth date "01011980" leaves the birth date as "".
        If Tnt2.Trim = "" Then
            Tnt2_BD = ""
            Tnt2_RHead = ""
        Else
            If Tnt2_BD.Trim = "" Then
                MsgBox("Member 2 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt2_RHead.Trim = "" Then
                MsgBox("Member 2 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt3.Trim = "" Then
            Tnt3_BD = ""
            Tnt3_RHead = ""
        Else
            If Tnt3_BD.Trim = "" Then
                MsgBox("Member 3 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt3_RHead.Trim = "" Then
                MsgBox("Member 3 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt4.Trim = "" Then
            Tnt4_BD = ""
            Tnt4_RHead = ""
        Else
            If Tnt4_BD.Trim = "" Then
                MsgBox("Member 4 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt4_RHead.Trim = "" Then
                MsgBox("Member 4 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt5.Trim = "" Then
            Tnt5_BD = ""
            Tnt5_RHead = ""
        Else
            If Tnt5_BD.Trim = "" Then
                MsgBox("Member 5 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt5_RHead.Trim = "" Then
                MsgBox("Member 5 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt6.Trim = "" Then
            Tnt6_BD = ""
            Tnt6_RHead = ""
        Else
            If Tnt6_BD.Trim = "" Then
                MsgBox("Member 6 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt6_RHead.Trim = "" Then
                MsgBox("Member 6 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt7.Trim = "" Then
            Tnt7_BD = ""
            Tnt7_RHead = ""
        Else
            If Tnt7_BD.Trim = "" Then
                MsgBox("Member 7 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt7_RHead.Trim = "" Then
                MsgBox("Member 7 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt8.Trim = "" Then
            Tnt8_BD = ""
            Tnt8_RHead = ""
        Else
            If Tnt8_BD.Trim = "" Then
                MsgBox("Member 8 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt8_RHead.Trim = "" Then
                MsgBox("Member 8 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt9.Trim = "" Then
            Tnt9_BD = ""
            Tnt9_RHead = ""
        Else
            If Tnt9_BD.Trim = "" Then
                MsgBox("Member 9 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt9_RHead.Trim = "" Then
                MsgBox("Member 9 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        If Tnt10.Trim = "" Then
            Tnt10_BD = ""
            Tnt10_RHead = ""
        Else
            If Tnt10_BD.Trim = "" Then
                MsgBox("Member 10 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt10_RHead.Trim = "" Then
                MsgBox("Member 10 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
        End If
        ' Reached only when no check above exited, so Cncl is still 0 here.
        Call Sort_Tenant()
    End Sub

    ''' <summary>
    ''' Moves the household members with non-blank names to the front of the ten slots, keeping
    ''' their order, and writes the result back to the Tnt1 to Tnt10 name, birth date and
    ''' relationship variables. Example: names in slots 1, 3 and 7 end up in slots 1, 2 and 3, and
    ''' slots 4 to 10 are cleared. The Tnt1A to Tnt10A values are not moved, so they stay with their
    ''' slot number and not with the member.
    ''' </summary>
    Private Sub Sort_Tenant()
        Dim X As Integer
        ' Index 0 of each array is never used; slots run 1 to 10 to match the variable numbers.
        Dim Tx(10) As String : Dim BD(10) As String : Dim Relation(10) As String
        Dim T1(10) As String : Dim BD1(10) As String : Dim Relation1(10) As String
        ' cnt is the next free slot in the compacted arrays and begins at slot 1.
        Dim cnt As Integer : cnt = 1
        Tx(1) = Tnt1.Trim : BD(1) = Tnt1_BD.Trim : Relation(1) = Tnt1_RHead.Trim
        Tx(2) = Tnt2.Trim : BD(2) = Tnt2_BD.Trim : Relation(2) = Tnt2_RHead.Trim
        Tx(3) = Tnt3.Trim : BD(3) = Tnt3_BD.Trim : Relation(3) = Tnt3_RHead.Trim
        Tx(4) = Tnt4.Trim : BD(4) = Tnt4_BD.Trim : Relation(4) = Tnt4_RHead.Trim
        Tx(5) = Tnt5.Trim : BD(5) = Tnt5_BD.Trim : Relation(5) = Tnt5_RHead.Trim
        Tx(6) = Tnt6.Trim : BD(6) = Tnt6_BD.Trim : Relation(6) = Tnt6_RHead.Trim
        Tx(7) = Tnt7.Trim : BD(7) = Tnt7_BD.Trim : Relation(7) = Tnt7_RHead.Trim
        Tx(8) = Tnt8.Trim : BD(8) = Tnt8_BD.Trim : Relation(8) = Tnt8_RHead.Trim
        Tx(9) = Tnt9.Trim : BD(9) = Tnt9_BD.Trim : Relation(9) = Tnt9_RHead.Trim
        Tx(10) = Tnt10.Trim : BD(10) = Tnt10_BD.Trim : Relation(10) = Tnt10_RHead.Trim
        For X = 1 To 10
            ' cnt never exceeds X, so clearing slot X here always happens before any member is
            ' copied into it and never erases a member already moved.
            T1(X) = "" : BD1(X) = "" : Relation1(X) = ""
            ' Only the name decides whether a slot is skipped, which is why Varify_Info clears the
            ' birth date and relationship of blank names beforehand.
            If Tx(X).Trim = "" Then Continue For
            T1(cnt) = Tx(X) : BD1(cnt) = BD(X) : Relation1(cnt) = Relation(X)
            cnt = cnt + 1
        Next X
        ' Every slot is written back, including the cleared ones, so members that shifted down
        ' leave no copy in their old slot.
        Tnt1 = T1(1).Trim : Tnt1_BD = BD1(1).Trim : Tnt1_RHead = Relation1(1).Trim
        Tnt2 = T1(2).Trim : Tnt2_BD = BD1(2).Trim : Tnt2_RHead = Relation1(2).Trim
        Tnt3 = T1(3).Trim : Tnt3_BD = BD1(3).Trim : Tnt3_RHead = Relation1(3).Trim
        Tnt4 = T1(4).Trim : Tnt4_BD = BD1(4).Trim : Tnt4_RHead = Relation1(4).Trim
        Tnt5 = T1(5).Trim : Tnt5_BD = BD1(5).Trim : Tnt5_RHead = Relation1(5).Trim
        Tnt6 = T1(6).Trim : Tnt6_BD = BD1(6).Trim : Tnt6_RHead = Relation1(6).Trim
        Tnt7 = T1(7).Trim : Tnt7_BD = BD1(7).Trim : Tnt7_RHead = Relation1(7).Trim
        Tnt8 = T1(8).Trim : Tnt8_BD = BD1(8).Trim : Tnt8_RHead = Relation1(8).Trim
        Tnt9 = T1(9).Trim : Tnt9_BD = BD1(9).Trim : Tnt9_RHead = Relation1(9).Trim
        Tnt10 = T1(10).Trim : Tnt10_BD = BD1(10).Trim : Tnt10_RHead = Relation1(10).Trim
    End Sub

    ''' <summary>
    ''' Counts how many of the 11 required unit, head tenant and date fields are non-blank and sets
    ''' Cncl to 1 only when all 11 are filled. Example: with only the move-in date blank, n reaches
    ''' 10 and Cncl stays 0. Unlike Varify_Info, it shows no message, ignores members 2 to 10 and
    ''' changes no variable but Cncl.
    ''' </summary>
    Sub Varify_Info_Exit()
        Dim n As Integer : n = 0
        Cncl = 0
        If Not Unit_No.Trim = "" Then n = n + 1
        If Not Unit_Add.Trim = "" Then n = n + 1
        If Not Tnt1.Trim = "" Then n = n + 1
        If Not Tnt1_BD.Trim = "" Then n = n + 1
        If Not Tnt1_RHead.Trim = "" Then n = n + 1
        If Not Entr_Dt.Trim = "" Then n = n + 1
        If Not REff_Dt.Trim = "" Then n = n + 1
        If Not REnd_Dt.Trim = "" Then n = n + 1
        If Not AEff_Dt.Trim = "" Then n = n + 1
        If Not AEnd_Dt.Trim = "" Then n = n + 1
        If Not MI_Dt.Trim = "" Then n = n + 1
        ' The total must match the number of checks above; adding or removing a required field
        ' means changing 11 here as well.
        If n = 11 Then
            Cncl = 1
        Else
            Cncl = 0
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Chooses between insert and update from Tnt_ID, where 0 means the lease has no stored record
    ''' yet. Example: if the highest stored Tnt_ID is 41, Get_Tnt_ID sets 42 and the row is inserted
    ''' with that key. Any other Tnt_ID updates the existing row field by field.
    ''' </summary>
    Sub Save_Tnt_Info()
        If Tnt_ID = 0 Then
            Call Get_Tnt_ID()
            ' Get_Tnt_ID leaves Tnt_ID at 0 when the tenant table has no rows, so the first record
            ' gets ID 1.
            If Tnt_ID = 0 Then Tnt_ID = 1
            Call Save_Add_Tnt()
        Else
            ' Save_Edit_Tnt needs a row with this Tnt_ID to exist already.
            Call Save_Edit_Tnt()
        End If
    End Sub

    ''' <summary>
    ''' Finds the next tenant ID by reading rows in descending Tnt_ID order, taking only the first
    ''' and adding 1. There is no Try block, so a missing file or an open error reaches the caller
    ''' of Save_Tnt_Info.
    ''' </summary>
    Private Sub Get_Tnt_ID()
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "WICARHTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim Conn As New OleDbConnection(Sql)
        Sql = "Select * From [Tnt_Info] "
        Sql = Sql & "Order by Tnt_ID DESC "
        Dim cmd As New OleDb.OleDbCommand(Sql, Conn)
        Conn.Open()
        Dim Rdr As OleDb.OleDbDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If Rdr.Read() Then
            ' Val turns the stored key into a number before adding 1; this runs only when at least
            ' one row exists.
            Tnt_ID = Val(Rdr("Tnt_ID")) + 1
        End If
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Inserts one Tnt_Info row holding every lease variable under the new Tnt_ID and the current
    ''' Proj_ID. The command builder supplies the INSERT for Update, as in Save_SYS_File. Errors
    ''' appear only in a message box and set no flag.
    ''' </summary>
    Private Sub Save_Add_Tnt()
        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "WICARHTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using Conn As New OleDbConnection(Sql)
                Dim Adp As New OleDbDataAdapter
                Sql = "Select * From Tnt_Info"
                Adp.SelectCommand = New OleDbCommand(Sql, Conn)
                Dim Cb As New OleDbCommandBuilder(Adp)
                Conn.Open()
                Dim ds As New DataSet()
                Adp.Fill(ds, "Tnt_Info")
                Dim tbl As DataTable = ds.Tables("Tnt_Info")
                Dim dr As DataRow = tbl.NewRow
                ' Tnt_ID comes from Get_Tnt_ID, so the key is one above the largest stored ID, or
                ' 1 for an empty table.
                dr("Tnt_ID") = Tnt_ID
                dr("Proj_ID") = Proj_ID
                dr("Unit_No") = Unit_No
                dr("Unit_Add") = Unit_Add
                dr("Tnt1") = Tnt1
                dr("Tnt1A") = Tnt1A
                dr("Tnt1_BD") = Tnt1_BD
                dr("Tnt1_RHead") = Tnt1_RHead
                dr("Tnt2") = Tnt2
                dr("Tnt2A") = Tnt2A
                dr("Tnt2_BD") = Tnt2_BD
                dr("Tnt2_RHead") = Tnt2_RHead
                dr("Tnt3") = Tnt3
                dr("Tnt3A") = Tnt3A
                dr("Tnt3_BD") = Tnt3_BD
                dr("Tnt3_RHead") = Tnt3_RHead
                dr("Tnt4") = Tnt4
                dr("Tnt4A") = Tnt4A
                dr("Tnt4_BD") = Tnt4_BD
                dr("Tnt4_RHead") = Tnt4_RHead
                dr("Tnt5") = Tnt5
                dr("Tnt5A") = Tnt5A
                dr("Tnt5_BD") = Tnt5_BD
                dr("Tnt5_RHead") = Tnt5_RHead
                dr("Tnt6") = Tnt6
                dr("Tnt6A") = Tnt6A
                dr("Tnt6_BD") = Tnt6_BD
                dr("Tnt6_RHead") = Tnt6_RHead
                dr("Tnt7") = Tnt7
                dr("Tnt7A") = Tnt7A
                dr("Tnt7_BD") = Tnt7_BD
                dr("Tnt7_RHead") = Tnt7_RHead
                dr("Tnt8") = Tnt8
                dr("Tnt8A") = Tnt8A
                dr("Tnt8_BD") = Tnt8_BD
                dr("Tnt8_RHead") = Tnt8_RHead
                dr("Tnt9") = Tnt9
                dr("Tnt9A") = Tnt9A
                dr("Tnt9_BD") = Tnt9_BD
                dr("Tnt9_RHead") = Tnt9_RHead
                dr("Tnt10") = Tnt10
                dr("Tnt10A") = Tnt10A
                dr("Tnt10_BD") = Tnt10_BD
                dr("Tnt10_RHead") = Tnt10_RHead
                dr("Lease_Enter_Dt") = Entr_Dt
                dr("A_Lease_Eff") = AEff_Dt
                dr("A_Lease_End") = AEnd_Dt
                dr("R_Lease_Eff") = REff_Dt
                dr("R_Lease_End") = REnd_Dt
                dr("MI_Date") = MI_Dt
                dr("FRP") = FRP
                dr("LRP") = LRP
                ' The MTR column is filled from the MTP variable, the same variable Save_Edit_Tnt
                ' and Check_If_Saved use for this value.
                dr("MTR") = MTP
                dr("HUD") = HUD
                dr("SD") = SD
                dr("Bas") = Bas
                dr("Note_Rate") = Note_Rate
                dr("UA") = UA
                dr("AC_Elec") = AC_Elec
                ' Park goes to the Parking column and Park_no to Parking_Space.
                dr("Parking") = Park
                dr("Parking_Space") = Park_no
                dr("Storage") = Storage
                ' L_Ver is the same value Fill__Main_Screen uses as the Cbo_RL selected index.
                dr("Ver_No") = L_Ver
                ds.Tables("Tnt_Info").Rows.Add(dr)
                Adp.Update(tbl)
                Conn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Save_Add_Tnt " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the Tnt_Info row whose key equals Tnt_ID with the current lease values; Tnt_ID and
    ''' Proj_ID themselves are not rewritten. There is no Try block, so database errors reach the
    ''' caller.
    ''' </summary>
    Private Sub Save_Edit_Tnt()
        Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "WICARHTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Using Conn As New OleDbConnection(Sql)
            Dim Adp As New OleDbDataAdapter
            Sql = "Select * From Tnt_Info"
            Adp.SelectCommand = New OleDbCommand(Sql, Conn)
            ' The command builder relies on the table's key to build the UPDATE that matches the
            ' changed row.
            Dim Cb As New OleDbCommandBuilder(Adp)
            Conn.Open()
            Dim ds As New DataSet()
            ' FillSchema loads the table's primary key into the DataTable; Rows.Find below
            ' searches by that key and cannot work on a table without one.
            Adp.FillSchema(ds, SchemaType.Source, "Tnt_Info")
            Adp.Fill(ds, "Tnt_Info")
            Dim tbl As DataTable = ds.Tables("Tnt_Info")
            ' If no row has this Tnt_ID, Find returns Nothing and BeginEdit on the next line
            ' raises an exception.
            Dim dr As DataRow = tbl.Rows.Find(Tnt_ID)
            dr.BeginEdit()
            dr("Unit_No") = Unit_No
            dr("Unit_Add") = Unit_Add
            dr("Tnt1") = Tnt1
            dr("Tnt1A") = Tnt1A
            dr("Tnt1_BD") = Tnt1_BD
            dr("Tnt1_RHead") = Tnt1_RHead
            dr("Tnt2") = Tnt2
            dr("Tnt2A") = Tnt2A
            dr("Tnt2_BD") = Tnt2_BD
            dr("Tnt2_RHead") = Tnt2_RHead
            dr("Tnt3") = Tnt3
            dr("Tnt3A") = Tnt3A
            dr("Tnt3_BD") = Tnt3_BD
            dr("Tnt3_RHead") = Tnt3_RHead
            dr("Tnt4") = Tnt4
            dr("Tnt4A") = Tnt4A
            dr("Tnt4_BD") = Tnt4_BD
            dr("Tnt4_RHead") = Tnt4_RHead
            dr("Tnt5") = Tnt5
            dr("Tnt5A") = Tnt5A
            dr("Tnt5_BD") = Tnt5_BD
            dr("Tnt5_RHead") = Tnt5_RHead
            dr("Tnt6") = Tnt6
            dr("Tnt6A") = Tnt6A
            dr("Tnt6_BD") = Tnt6_BD
            dr("Tnt6_RHead") = Tnt6_RHead
            dr("Tnt7") = Tnt7
            dr("Tnt7A") = Tnt7A
            dr("Tnt7_BD") = Tnt7_BD
            dr("Tnt7_RHead") = Tnt7_RHead
            dr("Tnt8") = Tnt8
            dr("Tnt8A") = Tnt8A
            dr("Tnt8_BD") = Tnt8_BD
            dr("Tnt8_RHead") = Tnt8_RHead
            dr("Tnt9") = Tnt9
            dr("Tnt9A") = Tnt9A
            dr("Tnt9_BD") = Tnt9_BD
            dr("Tnt9_RHead") = Tnt9_RHead
            dr("Tnt10") = Tnt10
            dr("Tnt10A") = Tnt10A
            dr("Tnt10_BD") = Tnt10_BD
            dr("Tnt10_RHead") = Tnt10_RHead
            dr("Lease_Enter_Dt") = Entr_Dt
            dr("A_Lease_Eff") = AEff_Dt
            dr("A_Lease_End") = AEnd_Dt
            dr("R_Lease_Eff") = REff_Dt
            dr("R_Lease_End") = REnd_Dt
            dr("MI_Date") = MI_Dt
            dr("FRP") = FRP
            dr("MTR") = MTP
            dr("LRP") = LRP
            dr("HUD") = HUD
            dr("SD") = SD
            dr("Bas") = Bas
            dr("Note_Rate") = Note_Rate
            dr("UA") = UA
            dr("AC_Elec") = AC_Elec
            dr("Parking") = Park
            dr("Parking_Space") = Park_no
            dr("Storage") = Storage
            dr("Ver_No") = L_Ver
            dr.EndEdit()
            ' Only the one modified row is sent; the other filled rows are unchanged, so Update
            ' skips them.
            Adp.Update(tbl)
            Conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Copies the lease variables onto the BRANOVO_Lease form. Names and relationships go in as they
    ''' are, dates are reformatted for display and money values become formatted numbers. The lease
    ''' version becomes a combo index and the Tnt1A to Tnt10A values become check boxes. It only
    ''' reads the variables and changes none of them.
    ''' </summary>
    Sub Fill__Main_Screen()
        BRANOVO_Lease.Tx1.Text = Unit_No
        BRANOVO_Lease.Tx2.Text = Unit_Add
        BRANOVO_Lease.Tx3.Text = Tnt1
        BRANOVO_Lease.Tx6.Text = Tnt2
        BRANOVO_Lease.Tx9.Text = Tnt3
        BRANOVO_Lease.Tx12.Text = Tnt4
        BRANOVO_Lease.Tx15.Text = Tnt5
        BRANOVO_Lease.Tx18.Text = Tnt6
        BRANOVO_Lease.Tx21.Text = Tnt7
        BRANOVO_Lease.Tx24.Text = Tnt8
        BRANOVO_Lease.Tx38.Text = Tnt9
        BRANOVO_Lease.Tx41.Text = Tnt10
        ' Stored dates are treated as digit strings and rebuilt by position: characters 1 and 2, a
        ' slash, characters 3 and 4, a slash, then characters 5 to 8. Example: "03152021" shows as
        ' "03/15/2021". A blank value shows as an empty box rather than "//".
        If Tnt1_BD.Trim = "" Then
            BRANOVO_Lease.Tx4.Text = ""
        Else
            BRANOVO_Lease.Tx4.Text = Mid(Tnt1_BD, 1, 2) & "/" & Mid(Tnt1_BD, 3, 2) & "/" & Mid(Tnt1_BD, 5, 4)
        End If
        If Tnt2_BD.Trim = "" Then
            BRANOVO_Lease.Tx7.Text = ""
        Else
            BRANOVO_Lease.Tx7.Text = Mid(Tnt2_BD, 1, 2) & "/" & Mid(Tnt2_BD, 3, 2) & "/" & Mid(Tnt2_BD, 5, 4)
        End If
        If Tnt3_BD.Trim = "" Then
            BRANOVO_Lease.Tx10.Text = ""
        Else
            BRANOVO_Lease.Tx10.Text = Mid(Tnt3_BD, 1, 2) & "/" & Mid(Tnt3_BD, 3, 2) & "/" & Mid(Tnt3_BD, 5, 4)
        End If
        If Tnt4_BD.Trim = "" Then
            BRANOVO_Lease.Tx13.Text = ""
        Else
            BRANOVO_Lease.Tx13.Text = Mid(Tnt4_BD, 1, 2) & "/" & Mid(Tnt4_BD, 3, 2) & "/" & Mid(Tnt4_BD, 5, 4)
        End If
        If Tnt5_BD.Trim = "" Then
            BRANOVO_Lease.Tx16.Text = ""
        Else
            BRANOVO_Lease.Tx16.Text = Mid(Tnt5_BD, 1, 2) & "/" & Mid(Tnt5_BD, 3, 2) & "/" & Mid(Tnt5_BD, 5, 4)
        End If
        If Tnt6_BD.Trim = "" Then
            BRANOVO_Lease.Tx19.Text = ""
        Else
            BRANOVO_Lease.Tx19.Text = Mid(Tnt6_BD, 1, 2) & "/" & Mid(Tnt6_BD, 3, 2) & "/" & Mid(Tnt6_BD, 5, 4)
        End If
        If Tnt7_BD.Trim = "" Then
            BRANOVO_Lease.Tx22.Text = ""
        Else
            BRANOVO_Lease.Tx22.Text = Mid(Tnt7_BD, 1, 2) & "/" & Mid(Tnt7_BD, 3, 2) & "/" & Mid(Tnt7_BD, 5, 4)
        End If
        If Tnt8_BD.Trim = "" Then
            BRANOVO_Lease.Tx25.Text = ""
        Else
            BRANOVO_Lease.Tx25.Text = Mid(Tnt8_BD, 1, 2) & "/" & Mid(Tnt8_BD, 3, 2) & "/" & Mid(Tnt8_BD, 5, 4)
        End If
        If Tnt9_BD.Trim = "" Then
            BRANOVO_Lease.Tx39.Text = ""
        Else
            BRANOVO_Lease.Tx39.Text = Mid(Tnt9_BD, 1, 2) & "/" & Mid(Tnt9_BD, 3, 2) & "/" & Mid(Tnt9_BD, 5, 4)
        End If
        If Tnt10_BD.Trim = "" Then
            BRANOVO_Lease.Tx42.Text = ""
        Else
            BRANOVO_Lease.Tx42.Text = Mid(Tnt10_BD, 1, 2) & "/" & Mid(Tnt10_BD, 3, 2) & "/" & Mid(Tnt10_BD, 5, 4)
        End If
        BRANOVO_Lease.Tx5.Text = Tnt1_RHead
        BRANOVO_Lease.Tx8.Text = Tnt2_RHead
        BRANOVO_Lease.Tx11.Text = Tnt3_RHead
        BRANOVO_Lease.Tx14.Text = Tnt4_RHead
        BRANOVO_Lease.Tx17.Text = Tnt5_RHead
        BRANOVO_Lease.Tx20.Text = Tnt6_RHead
        BRANOVO_Lease.Tx23.Text = Tnt7_RHead
        BRANOVO_Lease.Tx26.Text = Tnt8_RHead
        BRANOVO_Lease.Tx40.Text = Tnt9_RHead
        BRANOVO_Lease.Tx43.Text = Tnt10_RHead
        If Entr_Dt.Trim = "" Then
            BRANOVO_Lease.Tx27.Text = ""
        Else
            BRANOVO_Lease.Tx27.Text = Mid(Entr_Dt, 1, 2) & "/" & Mid(Entr_Dt, 3, 2) & "/" & Mid(Entr_Dt, 5, 4)
        End If
        If AEff_Dt.Trim = "" Then
            BRANOVO_Lease.Tx44.Text = ""
        Else
            BRANOVO_Lease.Tx44.Text = Mid(AEff_Dt, 1, 2) & "/" & Mid(AEff_Dt, 3, 2) & "/" & Mid(AEff_Dt, 5, 4)
        End If
        If AEnd_Dt.Trim = "" Then
            BRANOVO_Lease.Tx45.Text = ""
        Else
            BRANOVO_Lease.Tx45.Text = Mid(AEnd_Dt, 1, 2) & "/" & Mid(AEnd_Dt, 3, 2) & "/" & Mid(AEnd_Dt, 5, 4)
        End If

        If REff_Dt.Trim = "" Then
            BRANOVO_Lease.Tx28.Text = ""
        Else
            BRANOVO_Lease.Tx28.Text = Mid(REff_Dt, 1, 2) & "/" & Mid(REff_Dt, 3, 2) & "/" & Mid(REff_Dt, 5, 4)
        End If
        If REnd_Dt.Trim = "" Then
            BRANOVO_Lease.Tx29.Text = ""
        Else
            BRANOVO_Lease.Tx29.Text = Mid(REnd_Dt, 1, 2) & "/" & Mid(REnd_Dt, 3, 2) & "/" & Mid(REnd_Dt, 5, 4)
        End If
        If MI_Dt.Trim = "" Then
            BRANOVO_Lease.Tx50.Text = ""
        Else
            BRANOVO_Lease.Tx50.Text = Mid(MI_Dt, 1, 2) & "/" & Mid(MI_Dt, 3, 2) & "/" & Mid(MI_Dt, 5, 4)
        End If
        ' With this format 1234.5 shows as "1,234.50" and 0 shows as "0.00".
        BRANOVO_Lease.Tx30.Text = Format(CSng(Bas), "###,###0.00")
        BRANOVO_Lease.Tx31.Text = Format(CSng(Note_Rate), "###,###0.00")
        BRANOVO_Lease.Tx32.Text = Format(CSng(UA), "###,###0.00")
        BRANOVO_Lease.Tx49.Text = Format(CSng(HUD), "###,###0.00")
        BRANOVO_Lease.Tx33.Text = Format(CSng(LRP), "###,###0.00")
        BRANOVO_Lease.Tx34.Text = Format(CSng(MTP), "###,###0.00")
        BRANOVO_Lease.Tx35.Text = Format(CSng(AC_Elec), "###,###0.00")
        BRANOVO_Lease.Tx36.Text = Format(CSng(SD), "###,###0.00")
        BRANOVO_Lease.Tx37.Text = Format(CSng(FRP), "###,###0.00")
        ' Park shows as a whole number, for example 2 shows as "2".
        BRANOVO_Lease.Tx47.Text = Format(CSng(Park), "##0")
        BRANOVO_Lease.Tx46.Text = Park_no
        BRANOVO_Lease.Tx48.Text = Storage
        ' L_Ver is used directly as a list position, so it must be -1 or a valid index in Cbo_RL;
        ' any other value makes the combo box throw.
        BRANOVO_Lease.Cbo_RL.SelectedIndex = L_Ver
        ' A box is ticked for any non-zero value and cleared only for 0.
        BRANOVO_Lease.Chk1.Checked = Not Tnt1A = 0
        BRANOVO_Lease.Chk2.Checked = Not Tnt2A = 0
        BRANOVO_Lease.Chk3.Checked = Not Tnt3A = 0
        BRANOVO_Lease.Chk4.Checked = Not Tnt4A = 0
        BRANOVO_Lease.Chk5.Checked = Not Tnt5A = 0
        BRANOVO_Lease.Chk6.Checked = Not Tnt6A = 0
        BRANOVO_Lease.Chk7.Checked = Not Tnt7A = 0
        BRANOVO_Lease.Chk8.Checked = Not Tnt8A = 0
        BRANOVO_Lease.Chk9.Checked = Not Tnt9A = 0
        BRANOVO_Lease.Chk10.Checked = Not Tnt10A = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Compares each current lease variable with its T_ copy and sets Save_Chk to 1 at the first
    ''' difference; Save_Chk stays 0 only when every pair matches. The T_ variables are only read
    ''' here, so whatever last set them decides the baseline. Text pairs are compared after Trim, so
    ''' a change in leading or trailing spaces alone does not count.
    ''' </summary>
    Sub Check_If_Saved()
        ' Cleared first, so a 1 from an earlier call does not linger when nothing has changed.
        Save_Chk = 0
        If Not T_Unit_No.Trim = Unit_No.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Unit_Add.Trim = Unit_Add.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Entr_Dt.Trim = Entr_Dt.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_AEff_Dt.Trim = AEff_Dt.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_AEnd_Dt.Trim = AEnd_Dt.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_REff_Dt.Trim = REff_Dt.Trim Then
            Save_Chk = 1
            Exit Sub
        End If

        If Not T_REnd_Dt.Trim = REnd_Dt.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_MI_Dt.Trim = MI_Dt.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        ' From here L_Ver and the money values are compared directly, without Trim.
        If Not T_L_Ver = L_Ver Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_FRP = FRP Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_LRP = LRP Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_MTP = MTP Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_HUD = HUD Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_SD = SD Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Bas = Bas Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Note_Rate = Note_Rate Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_UA = UA Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_AC_Elec = AC_Elec Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Park = Park Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Park_no.Trim = Park_no.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Storage.Trim = Storage.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt1.Trim = Tnt1.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt2.Trim = Tnt2.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt3.Trim = Tnt3.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt4.Trim = Tnt4.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt5.Trim = Tnt5.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt6.Trim = Tnt6.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt7.Trim = Tnt7.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt8.Trim = Tnt8.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt9.Trim = Tnt9.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt10.Trim = Tnt10.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        ' The Tnt1A to Tnt10A values are compared slot by slot, the same way Sort_Tenant leaves
        ' them in place.
        If Not T_Tnt1A = Tnt1A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt2A = Tnt2A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt3A = Tnt3A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt4A = Tnt4A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt5A = Tnt5A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt6A = Tnt6A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt7A = Tnt7A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt8A = Tnt8A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt9A = Tnt9A Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt10A = Tnt10A Then
            Save_Chk = 1
            Exit Sub
        End If
        ' Birth dates are compared as the stored digit strings, not as the slashed text shown on
        ' the form.
        If Not T_Tnt1_BD.Trim = Tnt1_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt2_BD.Trim = Tnt2_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt3_BD.Trim = Tnt3_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt4_BD.Trim = Tnt4_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt5_BD.Trim = Tnt5_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt6_BD.Trim = Tnt6_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt7_BD.Trim = Tnt7_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt8_BD.Trim = Tnt8_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt9_BD.Trim = Tnt9_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt10_BD.Trim = Tnt10_BD.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt1_RHead.Trim = Tnt1_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt2_RHead.Trim = Tnt2_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt3_RHead.Trim = Tnt3_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt4_RHead.Trim = Tnt4_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt5_RHead.Trim = Tnt5_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt6_RHead.Trim = Tnt6_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt7_RHead.Trim = Tnt7_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt8_RHead.Trim = Tnt8_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        If Not T_Tnt9_RHead.Trim = Tnt9_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
        ' This is the last check; falling through leaves Save_Chk at 0.
        If Not T_Tnt10_RHead.Trim = Tnt10_RHead.Trim Then
            Save_Chk = 1
            Exit Sub
        End If
    End Sub

End Module
