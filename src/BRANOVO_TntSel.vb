Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.drawing
Imports System.Drawing.Printing


''' <summary>
''' Lets the user pick a tenant of the current project. On load, Set_Screen fills ListBox1 with one
''' fixed-width text row for each Tnt_Info record whose Proj_ID matches BRANOVO_Var.Proj_ID. Every
''' later action gets the tenant ID back by cutting it out of the selected row's text. Choosing a
''' row with OK or a double-click stores the ID in BRANOVO_Var.Tnt_ID, has Load_Tnt copy the record
''' into the shared BRANOVO_Var globals, calls BRANOVO_Verify.Fill__Main_Screen and closes the
''' form. Delete stores the ID in T_TntID, removes the record through Delete_Entry and rebuilds the
''' list with Set_Screen.
''' </summary>
Public Class BRANOVO_TntSel

    ''' <summary>
    ''' ID of the row chosen for deletion. Cmd_Delete_Click writes it just before calling
    ''' Delete_Entry, which uses it as both the query parameter and the primary-key value for
    ''' Rows.Find.
    ''' </summary>
    Dim T_TntID As Double

    Private Sub BRANOVO_TntSel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Lbl1.Text = BRANOVO_Var.Proj_Name & ""

        ' The list is built once here; after that only a delete rebuilds it.
        Set_Screen()

        Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        Dim Pth As String

        ' Only the copy placed in the /PRJ: argument gets its spaces encoded as %20, because it
        ' becomes part of the help URL; for example C:\Rent Tool becomes C:\Rent%20Tool. The
        ' executable path itself is passed unchanged, and the help page name follows the ?.
        Pth = Replace(BRANOVO_Var.App_Path.Trim, " ", "%20")

        Process.Start(BRANOVO_Var.App_Path & "\HM2GO.EXE" _
                        , " /P:8811 /T:0 " & "/PRJ:" & Pth & "\help\index.html" & "?" & "help_tenant_selection.HTM")
    End Sub

    Private Sub Cmd_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Delete.Click
        Cursor = Cursors.WaitCursor


        If ListBox1.SelectedItems.Count > 0 Then
            Dim i As Byte

            ' MsgBox returns a MsgBoxResult, which fits in the Byte and is compared with
            ' MsgBoxResult.Yes below; answering No leaves the list and database untouched.
            i = MsgBox("Are you sure you want to delete this entry?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " Delete ...")

            If i = MsgBoxResult.Yes Then
                ' Takes characters 58 to 72 of the row. Set_Screen places the ID field at column
                ' 59, after widths 12, 31 and 15, so this covers the last padding column of the
                ' date field plus the first 14 characters of the ID, and Trim drops the spaces.
                ' The text is converted to Double on assignment.
                T_TntID = Trim(Mid(ListBox1.Text, 58, 15))

                Delete_Entry()

                ' Rebuilds the list so the removed tenant disappears. Delete_Entry catches and
                ' shows its own errors and sets Cncl to 1, so the message below runs only when the
                ' tenant was deleted.
                Set_Screen()

                If BRANOVO_Var.Cncl = 0 Then MsgBox("Tenant has been Successfully Deleted!", MsgBoxStyle.Information, " Tenant Selection ...")

                Cursor = Cursors.Default
            End If
        Else
            MsgBox("Tenant has not been selected!", MsgBoxStyle.Information, " Tenant Selection ...")
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Cursor = Cursors.WaitCursor

        If ListBox1.SelectedItems.Count > 0 Then
            ' Uses the same extraction as Cmd_Delete_Click, but keeps the ID as text in the shared
            ' BRANOVO_Var.Tnt_ID, which Load_Tnt binds as its second query parameter.
            BRANOVO_Var.Tnt_ID = Trim(Mid(ListBox1.Text, 58, 15))

            Load_Tnt()

            ' Must come after Load_Tnt, which is what writes the chosen tenant's data into
            ' BRANOVO_Var. If no record matched, the globals still hold their earlier values.
            BRANOVO_Verify.Fill__Main_Screen()

            Cursor = Cursors.Default

            Me.Close()
        Else
            MsgBox("Tenant has not been selected!", MsgBoxStyle.Information, " Tenant Selection ...")
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' Text is blank when no row is selected, so this check stands in for the SelectedItems
        ' test used by the buttons; the rest follows the OK path exactly.
        If ListBox1.Text.Trim <> "" Then

            Cursor = Cursors.WaitCursor

            BRANOVO_Var.Tnt_ID = Trim(Mid(ListBox1.Text, 58, 15))

            Load_Tnt()

            BRANOVO_Verify.Fill__Main_Screen()

            Cursor = Cursors.Default

            Me.Close()
        End If
    End Sub

    Private Sub Set_Screen()
        Dim ssql As String, T_Unit_No As String
        Dim T_Tnt1 As String, T_R_Lease_Eff As String, T_Tnt_ID As String

        T_Unit_No = ""
        T_Tnt1 = ""
        T_R_Lease_Eff = ""
        T_Tnt_ID = ""

        Dim Y As String
        ' Holds 64 spaces. Each field is padded by appending these and cutting to its width, so
        ' every width used below must stay at or under 64.
        Y = "                                                                "

        Try
            ListBox1.Items.Clear()

            ssql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BRANOVO_Var.App_Path & "\WICARHTNTINFO.MDB;" & _
                                         "Jet OLEDB:Database Password=DB_PASSWORD;"

            Using MyConnection As OleDbConnection = New OleDbConnection(ssql)

                ssql = "Select * From [Tnt_Info] "
                ' The single ? is bound by position to Proj_ID. OLE DB ignores the name given to
                ' AddWithValue, so only the order of the calls matters.
                ssql = ssql + "Where Proj_ID = ? "
                ssql = ssql + "Order by Unit_No ASC "

                Dim MyCommand As OleDbCommand = New OleDbCommand(ssql, MyConnection)
                MyCommand.Parameters.AddWithValue("?", BRANOVO_Var.Proj_ID)
                MyConnection.Open()
                ' CloseConnection ties the connection to the reader; the explicit Close after the loop
                ' ends both.
                Dim MyReader As OleDbDataReader = MyCommand.ExecuteReader(CommandBehavior.CloseConnection)

                While MyReader.Read()

                    ' Tnt_ID and R_Lease_Eff are assigned to strings without ToString, so a DBNull in
                    ' either column raises an exception. That exception ends the loop at the catch,
                    ' and the rows already added stay in the list.
                    T_Tnt_ID = MyReader("Tnt_ID")

                    T_Unit_No = MyReader("Unit_No").ToString()
                    T_Tnt1 = MyReader("Tnt1").ToString()
                    T_R_Lease_Eff = MyReader("R_Lease_Eff")
                    ' Cuts the digits at positions 1-2, 3-4 and 5-8, so 03152021 becomes 03/15/2021.
                    T_R_Lease_Eff = Mid(T_R_Lease_Eff, 1, 2) & "/" & Mid(T_R_Lease_Eff, 3, 2) & "/" & Mid(T_R_Lease_Eff, 5, 4)
                    ' The widths 12, 31, 15 and 20 give columns 1-12, 13-43, 44-58 and 59-78. Longer
                    ' values are truncated, which keeps the ID at a fixed offset for the Mid(..., 58,
                    ' 15) calls, and ListBox1 uses the fixed-width Courier New font so the columns
                    ' line up on screen.
                    T_Unit_No = Mid(T_Unit_No & Y, 1, 12)
                    T_Tnt1 = Mid(T_Tnt1 & Y, 1, 31)
                    T_R_Lease_Eff = Mid(T_R_Lease_Eff & Y, 1, 15)
                    T_Tnt_ID = Mid(T_Tnt_ID & Y, 1, 20)

                    ListBox1.Items.Add(T_Unit_No & T_Tnt1 & T_R_Lease_Eff & T_Tnt_ID)

                End While
                MyConnection.Close()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Load_Tnt()
        Dim ssql As String

        Try
            ' Empties the list before loading. Both callers close the form right afterwards, so
            ' the list is not rebuilt.
            ListBox1.Items.Clear()

            ssql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BRANOVO_Var.App_Path & "\WICARHTNTINFO.MDB;" & _
                                 "Jet OLEDB:Database Password=DB_PASSWORD;"

            Using MyConnection As OleDbConnection = New OleDbConnection(ssql)

                ssql = "Select * From [Tnt_Info] "
                ssql = ssql + "Where Proj_ID = ? "
                ' There are two positional ? parameters, bound below in the same order: Proj_ID first,
                ' then Tnt_ID.
                ssql = ssql + "And Tnt_ID = ? "

                Dim MyCommand As OleDbCommand = New OleDbCommand(ssql, MyConnection)
                MyCommand.Parameters.AddWithValue("?", BRANOVO_Var.Proj_ID)
                MyCommand.Parameters.AddWithValue("?", BRANOVO_Var.Tnt_ID)
                MyConnection.Open()
                Dim MyReader As OleDbDataReader = MyCommand.ExecuteReader(CommandBehavior.CloseConnection)

                ' Only the first matching row is read; when nothing matches, no BRANOVO_Var value
                ' changes.
                If MyReader.Read() Then

                    BRANOVO_Var.Unit_No = MyReader("Unit_No").ToString()
                    BRANOVO_Var.Unit_Add = MyReader("Unit_Add").ToString()
                    BRANOVO_Var.Tnt1 = MyReader("Tnt1").ToString()
                    ' Numeric columns go through Val, which parses the leading number of their text
                    ' and gives 0 for text that doesn't start with one; for example 12.5 stays 12.5
                    ' and abc becomes 0.
                    BRANOVO_Var.Tnt1A = Val(MyReader("Tnt1A"))
                    BRANOVO_Var.Tnt1_BD = MyReader("Tnt1_BD").ToString()
                    BRANOVO_Var.Tnt1_RHead = MyReader("Tnt1_RHead").ToString()
                    BRANOVO_Var.Tnt2 = MyReader("Tnt2").ToString()
                    BRANOVO_Var.Tnt2A = Val(MyReader("Tnt2A"))
                    BRANOVO_Var.Tnt2_BD = MyReader("Tnt2_BD").ToString()
                    BRANOVO_Var.Tnt2_RHead = MyReader("Tnt2_RHead").ToString()
                    BRANOVO_Var.Tnt3 = MyReader("Tnt3").ToString()
                    BRANOVO_Var.Tnt3A = Val(MyReader("Tnt3A"))
                    BRANOVO_Var.Tnt3_BD = MyReader("Tnt3_BD").ToString()
                    BRANOVO_Var.Tnt3_RHead = MyReader("Tnt3_RHead").ToString()
                    BRANOVO_Var.Tnt4 = MyReader("Tnt4").ToString()
                    BRANOVO_Var.Tnt4A = Val(MyReader("Tnt4A"))
                    BRANOVO_Var.Tnt4_BD = MyReader("Tnt4_BD").ToString()
                    BRANOVO_Var.Tnt4_RHead = MyReader("Tnt4_RHead").ToString()
                    BRANOVO_Var.Tnt5 = MyReader("Tnt5").ToString()
                    BRANOVO_Var.Tnt5A = Val(MyReader("Tnt5A"))
                    BRANOVO_Var.Tnt5_BD = MyReader("Tnt5_BD").ToString()
                    BRANOVO_Var.Tnt5_RHead = MyReader("Tnt5_RHead").ToString()
                    BRANOVO_Var.Tnt6 = MyReader("Tnt6").ToString()
                    BRANOVO_Var.Tnt6A = Val(MyReader("Tnt6A"))
                    BRANOVO_Var.Tnt6_BD = MyReader("Tnt6_BD").ToString()
                    BRANOVO_Var.Tnt6_RHead = MyReader("Tnt6_RHead").ToString()
                    BRANOVO_Var.Tnt7 = MyReader("Tnt7").ToString()
                    BRANOVO_Var.Tnt7A = Val(MyReader("Tnt7A"))
                    BRANOVO_Var.Tnt7_BD = MyReader("Tnt7_BD").ToString()
                    BRANOVO_Var.Tnt7_RHead = MyReader("Tnt7_RHead").ToString()
                    BRANOVO_Var.Tnt8 = MyReader("Tnt8").ToString()
                    BRANOVO_Var.Tnt8A = Val(MyReader("Tnt8A"))
                    BRANOVO_Var.Tnt8_BD = MyReader("Tnt8_BD").ToString()
                    BRANOVO_Var.Tnt8_RHead = MyReader("Tnt8_RHead").ToString()
                    BRANOVO_Var.Tnt9 = MyReader("Tnt9").ToString()
                    BRANOVO_Var.Tnt9A = Val(MyReader("Tnt9A"))
                    BRANOVO_Var.Tnt9_BD = MyReader("Tnt9_BD").ToString()
                    BRANOVO_Var.Tnt9_RHead = MyReader("Tnt9_RHead").ToString()
                    BRANOVO_Var.Tnt10 = MyReader("Tnt10").ToString()
                    BRANOVO_Var.Tnt10A = Val(MyReader("Tnt10A"))
                    BRANOVO_Var.Tnt10_BD = MyReader("Tnt10_BD").ToString()
                    BRANOVO_Var.Tnt10_RHead = MyReader("Tnt10_RHead").ToString()
                    ' From here on the column and global names differ. Lease_Enter_Dt feeds Entr_Dt,
                    ' and the A_ and R_ Lease_Eff and Lease_End columns feed AEff, AEnd, REff and
                    ' REnd_Dt. MTR feeds MTP, Parking and Parking_Space feed Park and Park_no, and
                    ' Ver_No feeds L_Ver.
                    BRANOVO_Var.Entr_Dt = MyReader("Lease_Enter_Dt").ToString()
                    BRANOVO_Var.AEff_Dt = MyReader("A_Lease_Eff").ToString()
                    BRANOVO_Var.AEnd_Dt = MyReader("A_Lease_End").ToString()
                    BRANOVO_Var.REff_Dt = MyReader("R_Lease_Eff").ToString()
                    BRANOVO_Var.REnd_Dt = MyReader("R_Lease_End").ToString()
                    BRANOVO_Var.MI_Dt = MyReader("MI_Date").ToString()
                    BRANOVO_Var.FRP = Val(MyReader("FRP"))
                    BRANOVO_Var.LRP = Val(MyReader("LRP"))
                    BRANOVO_Var.MTP = Val(MyReader("MTR"))
                    BRANOVO_Var.HUD = Val(MyReader("HUD"))
                    BRANOVO_Var.SD = Val(MyReader("SD"))
                    BRANOVO_Var.Bas = Val(MyReader("Bas"))
                    BRANOVO_Var.Note_Rate = Val(MyReader("Note_Rate"))
                    BRANOVO_Var.UA = Val(MyReader("UA"))
                    BRANOVO_Var.AC_Elec = Val(MyReader("AC_Elec"))
                    BRANOVO_Var.Park = Val(MyReader("Parking"))
                    BRANOVO_Var.Park_no = MyReader("Parking_Space").ToString()
                    BRANOVO_Var.Storage = MyReader("Storage").ToString()
                    BRANOVO_Var.L_Ver = Val(MyReader("Ver_No"))

                    ' Each loaded value is also copied to its T_-prefixed twin, so right after loading
                    ' both sets of globals are equal.
                    BRANOVO_Var.Set_T_Tnt_Var()

                End If
                MyConnection.Close()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes through a DataSet rather than a direct DELETE statement. The row is fetched by
    ''' Tnt_ID alone, without the Proj_ID filter that the other queries use. When Update runs,
    ''' OleDbCommandBuilder derives the DELETE command from that SELECT.
    ''' </summary>
    Private Sub Delete_Entry()
        Dim ssql As String

        BRANOVO_Var.Cncl = 0
        Try
            ssql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BRANOVO_Var.App_Path & "\WICARHTNTINFO.MDB;" & _
                 "Jet OLEDB:Database Password=DB_PASSWORD;"

            Using MyConnection As OleDbConnection = New OleDbConnection(ssql)
                Dim da As OleDbDataAdapter = New OleDbDataAdapter()

                ssql = "Select * From [Tnt_Info] "
                ssql = ssql + "Where Tnt_ID = ? "

                da.SelectCommand = New OleDbCommand(ssql, MyConnection)
                da.SelectCommand.Parameters.AddWithValue("?", T_TntID)

                Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)

                MyConnection.Open()
                Dim mydataset As DataSet = New DataSet
                ' FillSchema loads the table's primary key, which Rows.Find needs; without it Find
                ' throws. Find searches that key for T_TntID, so the lookup below matches only
                ' when the key is the Tnt_ID column.
                da.FillSchema(mydataset, SchemaType.Source, "Tnt_Info")
                da.Fill(mydataset, "Tnt_Info")

                Dim dt As DataTable = mydataset.Tables("Tnt_Info")

                ' Find returns Nothing when no row has this key; the Delete call then throws, and
                ' the catch reports the error.
                Dim dr As DataRow = dt.Rows.Find(T_TntID)

                dr.Delete()

                ' Update sends a DELETE for each row marked Deleted. The Using block disposes the
                ' connection even if this call throws.
                da.Update(dt)

                MyConnection.Close()

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
            BRANOVO_Var.Cncl = 1
        End Try
    End Sub

End Class
