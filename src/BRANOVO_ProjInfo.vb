Imports System.Data
Imports System.Exception
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions
''' <summary>
''' The dialog copies shared project values into its controls on load, and copies them back and
''' writes one Proj row only when OK is pressed. Cancel leaves both the shared values and the
''' database untouched. Each text box highlights itself while focused, and the arrow and Enter keys
''' walk a fixed ring of fields.
''' </summary>
Public Class BRANOVO_ProjInfo
    ''' <summary>
    ''' Load fires once, before the form is first shown, so the controls reflect the shared values
    ''' as they stand at that moment. Values changed elsewhere while the dialog is open are not
    ''' picked up.
    ''' </summary>
    Private Sub BRANOVO_ProjInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Set_Screen()
    End Sub
    ''' <summary>
    ''' Fills each option list with the same three entries in the same order, so a list index maps
    ''' directly to a stored value: 0 is N/A, 1 is Yes, 2 is No. Save_Info writes back
    ''' SelectedIndex, so reordering or adding entries would change the meaning of values already in
    ''' the database.
    ''' </summary>
    Private Sub Set_Screen()
        Cbo_Opt2.Items.Clear()
        Cbo_Opt2.Items.Add("N/A")
        Cbo_Opt2.Items.Add("Yes")
        Cbo_Opt2.Items.Add("No")
        Cbo_Opt2.SelectedIndex = 0
        Cbo_Opt1.Items.Clear()
        Cbo_Opt1.Items.Add("N/A")
        Cbo_Opt1.Items.Add("Yes")
        Cbo_Opt1.Items.Add("No")
        Cbo_Opt1.SelectedIndex = 0
        Cbo_Opt4.Items.Clear()
        Cbo_Opt4.Items.Add("N/A")
        Cbo_Opt4.Items.Add("Yes")
        Cbo_Opt4.Items.Add("No")
        Cbo_Opt4.SelectedIndex = 0
        Cbo_Opt3.Items.Clear()
        Cbo_Opt3.Items.Add("N/A")
        Cbo_Opt3.Items.Add("Yes")
        Cbo_Opt3.Items.Add("No")
        Cbo_Opt3.SelectedIndex = 0
        ' Opt1 to Opt4 must convert to 0, 1 or 2; any other number makes the SelectedIndex
        ' assignment throw ArgumentOutOfRangeException. For example, a stored 2 selects "No".
        ' These lines replace the default of 0 set above.
        Cbo_Opt2.SelectedIndex = CInt(Opt2)
        Cbo_Opt1.SelectedIndex = CInt(Opt1)
        Cbo_Opt4.SelectedIndex = CInt(Opt4)
        Cbo_Opt3.SelectedIndex = CInt(Opt3)
        ' The project name goes into a label, so it is shown but cannot be edited, and Save_Info
        ' never writes it back.
        Lbl1.Text = Proj_Name
        Tx1.Text = Land_Name
        Tx2.Text = Land_Add
        Tx3.Text = Land_CSZ
        Tx4.Text = Emerg_Fon
        Tx5.Text = G_Add
        Tx6.Text = Manager
        ' Tx7 is filled even when it is hidden below, so its loaded text is still saved on OK.
        Tx7.Text = FHA
        Tx8.Text = Man_Add
        Tx9.Text = Per_Prop
        Tx10.Text = Land_Serv
        Tx11.Text = Land_Util
        Tx12.Text = Late_Pay
        Tx13.Text = Res_Util
        Tx14.Text = Util_Sep
        Tx15.Text = Util_All
        ' Only R_FHA = 1 shows the FHA caption, the filename caption and Tx7; any other value
        ' hides all three. A hidden Tx7 cannot take focus, and the key handlers rely on that
        ' through their CanFocus checks.
        If R_FHA = 1 Then
            Lbl2.Visible = True
            Lbl3.Visible = True
            Tx7.Visible = True
        Else
            Lbl2.Visible = False
            Lbl3.Visible = False
            Tx7.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Copies every field back to the shared variables, then rewrites the current project's row.
    ''' The variables are updated first, so if the database step throws, they already hold the
    ''' edited values while the record does not.
    ''' </summary>
    Private Sub Save_Info()
        ' Blank or whitespace-only input is stored as the literal text "NA" rather than as an
        ' empty string. Other input is stored trimmed, so "  Smith  " becomes "Smith". The same
        ' rule repeats for each field below.
        If Tx1.Text.Trim = "" Then
            Land_Name = "NA"
        Else
            Land_Name = Tx1.Text.Trim
        End If
        If Tx2.Text.Trim = "" Then
            Land_Add = "NA"
        Else
            Land_Add = Tx2.Text.Trim
        End If
        If Tx3.Text.Trim = "" Then
            Land_CSZ = "NA"
        Else
            Land_CSZ = Tx3.Text.Trim
        End If
        If Tx4.Text.Trim = "" Then
            Emerg_Fon = "NA"
        Else
            Emerg_Fon = Tx4.Text.Trim
        End If
        If Tx5.Text.Trim = "" Then
            G_Add = "NA"
        Else
            G_Add = Tx5.Text.Trim
        End If
        If Tx6.Text.Trim = "" Then
            Manager = "NA"
        Else
            Manager = Tx6.Text.Trim
        End If
        ' Tx7 is read whether or not it is visible, so when hidden it writes back the FHA value
        ' loaded in Set_Screen, or "NA" if that value was blank.
        If Tx7.Text.Trim = "" Then
            FHA = "NA"
        Else
            FHA = Tx7.Text.Trim
        End If
        If Tx8.Text.Trim = "" Then
            Man_Add = "NA"
        Else
            Man_Add = Tx8.Text.Trim
        End If
        If Tx9.Text.Trim = "" Then
            Per_Prop = "NA"
        Else
            Per_Prop = Tx9.Text.Trim
        End If
        If Tx10.Text.Trim = "" Then
            Land_Serv = "NA"
        Else
            Land_Serv = Tx10.Text.Trim
        End If
        If Tx11.Text.Trim = "" Then
            Land_Util = "NA"
        Else
            Land_Util = Tx11.Text.Trim
        End If
        If Tx12.Text.Trim = "" Then
            Late_Pay = "NA"
        Else
            Late_Pay = Tx12.Text.Trim
        End If
        If Tx13.Text.Trim = "" Then
            Res_Util = "NA"
        Else
            Res_Util = Tx13.Text.Trim
        End If
        If Tx14.Text.Trim = "" Then
            Util_Sep = "NA"
        Else
            Util_Sep = Tx14.Text.Trim
        End If
        If Tx15.Text.Trim = "" Then
            Util_All = "NA"
        Else
            Util_All = Tx15.Text.Trim
        End If
        ' SelectedIndex is always 0, 1 or 2 here, because the lists are DropDownList style and
        ' Set_Screen always selects an item.
        Opt1 = Cbo_Opt1.SelectedIndex
        Opt2 = Cbo_Opt2.SelectedIndex
        Opt3 = Cbo_Opt3.SelectedIndex
        Opt4 = Cbo_Opt4.SelectedIndex
        ' Opens the project database in the application folder through the Jet provider, with the
        ' database password in the connection string. The connection is built from this string
        ' before Sql is reused for the query text, and reassigning Sql does not alter the
        ' connection.
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        ' Using disposes the connection even if a step inside throws; the exception still
        ' propagates to Cmd_OK_Click.
        Using cnn As New OleDb.OleDbConnection(Sql)
            Dim ad_Proj As New OleDb.OleDbDataAdapter
            Sql = "Select * From Proj"
            ad_Proj.SelectCommand = New OleDb.OleDbCommand(Sql, cnn)
            ' The command builder generates the UPDATE statement from the SELECT when Update is
            ' called. It needs the table's primary key, which is why the schema is loaded before
            ' filling.
            Dim bld_Proj As New OleDb.OleDbCommandBuilder(ad_Proj)
            ' Opening explicitly keeps one connection open across FillSchema, Fill and Update. If
            ' the connection were left closed, the adapter would open and close it around each
            ' call.
            cnn.Open()
            Dim ds_Proj As New DataSet
            ' SchemaType.Source brings in the primary key as defined in the database; without it,
            ' Rows.Find below throws MissingPrimaryKeyException.
            ad_Proj.FillSchema(ds_Proj, SchemaType.Source, "Proj")
            ' The whole Proj table is loaded into memory so that the single matching row can be
            ' found locally.
            ad_Proj.Fill(ds_Proj, "Proj")
            Dim dM_Proj As DataTable = ds_Proj.Tables("Proj")
            ' Proj_ID must equal the key of an existing row. Find returns Nothing when no row
            ' matches, and the first call on it in the With block then throws
            ' NullReferenceException.
            Dim dR_Proj As DataRow = dM_Proj.Rows.Find(Proj_ID)
            ' Column names must match the Proj table exactly; an unknown name throws
            ' ArgumentException. The project name column is never written.
            With dR_Proj
                .BeginEdit()
                .Item("Landlord") = Land_Name
                .Item("Land_Address") = Land_Add
                .Item("Land_CSZ") = Land_CSZ
                .Item("Emerg_Cont_Fon") = Emerg_Fon
                .Item("Goto_Address") = G_Add
                .Item("Manager") = Manager
                .Item("Manager_Address") = Man_Add
                .Item("Personal_Property") = Per_Prop
                .Item("Landlord_Services") = Land_Serv
                .Item("Landlord_Utilities") = Land_Util
                .Item("Late_Payment") = Late_Pay
                .Item("Resident_Utilities") = Res_Util
                .Item("Utilities_Sep") = Util_Sep
                .Item("Utilities_All") = Util_All
                .Item("Opt1") = Opt1
                .Item("Opt2") = Opt2
                .Item("Opt3") = Opt3
                .Item("Opt4") = Opt4
                .Item("FHA") = FHA
                .EndEdit()
            End With
            ' Update acts only on rows whose state changed, so the one edited row becomes a single
            ' UPDATE statement through the generated command.
            ad_Proj.Update(dM_Proj)
            cnn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Starts the help viewer from the application folder. Spaces in the trimmed folder path are
    ''' replaced with %20 only inside the /PRJ argument, since that part is read as a page address:
    ''' "C:\Rural Apps" becomes "C:\Rural%20Apps". The executable path keeps its spaces, and no
    ''' other characters are encoded. If the executable is missing, Process.Start throws.
    ''' </summary>
    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        Dim Pth As String = Replace(App_Path.Trim, " ", "%20")
        Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Pth & "\help\index.html?help_project_information.HTM")
    End Sub

    ''' <summary>
    ''' Saving happens before closing; if Save_Info throws, Close is not reached and the dialog
    ''' stays open.
    ''' </summary>
    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Call Save_Info()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling Save_Info, so neither the shared values nor the database change.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every text box follows the same pattern. Entering it turns the text blue and selects all of
    ''' it, so typing replaces the whole value, and Validating turns it back to black when focus
    ''' leaves.
    ''' </summary>
    Private Sub Tx1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx1.Enter
        Tx1.ForeColor = Color.Blue
        Tx1.SelectionStart = 0
        Tx1.SelectionLength = Len(Tx1.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down move to the next field and Up to the previous one; Keys.Return is the same
    ''' value as Keys.Enter. The ring runs Tx1 to Tx6, then Tx8 to Tx15, then Tx7 and back to Tx1.
    ''' The CanFocus test skips the move when the target is hidden, so with Tx7 hidden, Up from Tx1
    ''' does nothing.
    ''' </summary>
    Private Sub Tx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx1.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        End If
    End Sub
    Private Sub Tx1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx1.KeyPress
    End Sub
    Private Sub Tx1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx1.TextChanged
    End Sub
    ''' <summary>
    ''' Validating never sets e.Cancel, so leaving the field is never blocked; the handler only
    ''' restores the colour.
    ''' </summary>
    Private Sub Tx1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx1.Validating
        Tx1.ForeColor = Color.Black
    End Sub
    Private Sub Tx2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx2.Enter
        Tx2.ForeColor = Color.Blue
        Tx2.SelectionStart = 0
        Tx2.SelectionLength = Len(Tx2.Text)
    End Sub
    Private Sub Tx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx2.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx1.CanFocus = True Then Tx1.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        End If
    End Sub
    Private Sub Tx2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx2.KeyPress
    End Sub
    Private Sub Tx2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx2.TextChanged
    End Sub
    Private Sub Tx2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx2.Validating
        Tx2.ForeColor = Color.Black
    End Sub
    Private Sub Tx3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx3.Enter
        Tx3.ForeColor = Color.Blue
        Tx3.SelectionStart = 0
        Tx3.SelectionLength = Len(Tx3.Text)
    End Sub
    Private Sub Tx3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx3.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        End If
    End Sub
    Private Sub Tx3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx3.KeyPress
    End Sub
    Private Sub Tx3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx3.TextChanged
    End Sub
    Private Sub Tx3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx3.Validating
        Tx3.ForeColor = Color.Black
    End Sub
    Private Sub Tx4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx4.Enter
        Tx4.ForeColor = Color.Blue
        Tx4.SelectionStart = 0
        Tx4.SelectionLength = Len(Tx4.Text)
    End Sub
    Private Sub Tx4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx4.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        End If
    End Sub
    Private Sub Tx4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx4.KeyPress
    End Sub
    Private Sub Tx4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx4.TextChanged
    End Sub
    Private Sub Tx4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx4.Validating
        Tx4.ForeColor = Color.Black
    End Sub
    Private Sub Tx5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx5.Enter
        Tx5.ForeColor = Color.Blue
        Tx5.SelectionStart = 0
        Tx5.SelectionLength = Len(Tx5.Text)
    End Sub
    Private Sub Tx5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx5.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        End If
    End Sub
    Private Sub Tx5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx5.KeyPress
    End Sub
    Private Sub Tx5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx5.TextChanged
    End Sub
    Private Sub Tx5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx5.Validating
        Tx5.ForeColor = Color.Black
    End Sub
    Private Sub Tx6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx6.Enter
        Tx6.ForeColor = Color.Blue
        Tx6.SelectionStart = 0
        Tx6.SelectionLength = Len(Tx6.Text)
    End Sub
    ''' <summary>
    ''' Tx6 moves on to Tx8 because Tx7 sits at the top right of the form, outside the vertical run
    ''' of fields.
    ''' </summary>
    Private Sub Tx6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx6.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        End If
    End Sub
    Private Sub Tx6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx6.KeyPress
    End Sub
    Private Sub Tx6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx6.TextChanged
    End Sub
    Private Sub Tx6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx6.Validating
        Tx6.ForeColor = Color.Black
    End Sub
    Private Sub Tx7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx7.Enter
        Tx7.ForeColor = Color.Blue
        Tx7.SelectionStart = 0
        Tx7.SelectionLength = Len(Tx7.Text)
    End Sub
    ''' <summary>
    ''' From Tx7, Enter and Down wrap to Tx1 and Up goes back to Tx15, which closes the ring.
    ''' </summary>
    Private Sub Tx7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx7.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx1.CanFocus = True Then Tx1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx1.CanFocus = True Then Tx1.Focus()
        End If
    End Sub
    Private Sub Tx7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx7.KeyPress
    End Sub
    Private Sub Tx7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx7.TextChanged
    End Sub
    Private Sub Tx7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx7.Validating
        Tx7.ForeColor = Color.Black
    End Sub
    Private Sub Tx8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx8.Enter
        Tx8.ForeColor = Color.Blue
        Tx8.SelectionStart = 0
        Tx8.SelectionLength = Len(Tx8.Text)
    End Sub
    Private Sub Tx8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx8.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        End If
    End Sub
    Private Sub Tx8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx8.KeyPress
    End Sub
    Private Sub Tx8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.TextChanged
    End Sub
    Private Sub Tx8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx8.Validating
        Tx8.ForeColor = Color.Black
    End Sub
    Private Sub Tx9_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx9.Enter
        Tx9.ForeColor = Color.Blue
        Tx9.SelectionStart = 0
        Tx9.SelectionLength = Len(Tx9.Text)
    End Sub
    Private Sub Tx9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx9.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        End If
    End Sub
    Private Sub Tx9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx9.KeyPress
    End Sub
    Private Sub Tx9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.TextChanged
    End Sub
    Private Sub Tx9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx9.Validating
        Tx9.ForeColor = Color.Black
    End Sub
    Private Sub Tx10_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx10.Enter
        Tx10.ForeColor = Color.Blue
        Tx10.SelectionStart = 0
        Tx10.SelectionLength = Len(Tx10.Text)
    End Sub
    Private Sub Tx10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx10.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        End If
    End Sub
    Private Sub Tx10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx10.KeyPress
    End Sub
    Private Sub Tx10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.TextChanged
    End Sub
    Private Sub Tx10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx10.Validating
        Tx10.ForeColor = Color.Black
    End Sub
    Private Sub Tx11_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx11.Enter
        Tx11.ForeColor = Color.Blue
        Tx11.SelectionStart = 0
        Tx11.SelectionLength = Len(Tx11.Text)
    End Sub
    Private Sub Tx11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx11.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        End If
    End Sub
    Private Sub Tx11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx11.KeyPress
    End Sub
    Private Sub Tx11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.TextChanged
    End Sub
    Private Sub Tx11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx11.Validating
        Tx11.ForeColor = Color.Black
    End Sub
    Private Sub Tx12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx12.Enter
        Tx12.ForeColor = Color.Blue
        Tx12.SelectionStart = 0
        Tx12.SelectionLength = Len(Tx12.Text)
    End Sub
    ''' <summary>
    ''' Up returns to Tx11 and Down goes on to Tx13, as in the neighbouring fields.
    ''' </summary>
    Private Sub Tx12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx12.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx3.CanFocus = True Then Tx13.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx13.CanFocus = True Then Tx13.Focus()
        End If
    End Sub
    Private Sub Tx12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx12.KeyPress
    End Sub
    Private Sub Tx12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx12.TextChanged
    End Sub
    Private Sub Tx12_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx12.Validating
        Tx12.ForeColor = Color.Black
    End Sub
    Private Sub Tx13_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx13.Enter
        Tx13.ForeColor = Color.Blue
        Tx13.SelectionStart = 0
        Tx13.SelectionLength = Len(Tx13.Text)
    End Sub
    Private Sub Tx13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx13.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        End If
    End Sub
    Private Sub Tx13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx13.KeyPress
    End Sub
    Private Sub Tx13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx13.TextChanged
    End Sub
    Private Sub Tx13_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx13.Validating
        Tx13.ForeColor = Color.Black
    End Sub
    Private Sub Tx14_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx14.Enter
        Tx14.ForeColor = Color.Blue
        Tx14.SelectionStart = 0
        Tx14.SelectionLength = Len(Tx14.Text)
    End Sub
    Private Sub Tx14_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx14.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx13.CanFocus = True Then Tx13.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        End If
    End Sub
    Private Sub Tx14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx14.KeyPress
    End Sub
    Private Sub Tx14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx14.TextChanged
    End Sub
    Private Sub Tx14_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx14.Validating
        Tx14.ForeColor = Color.Black
    End Sub
    Private Sub Tx15_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx15.Enter
        Tx15.ForeColor = Color.Blue
        Tx15.SelectionStart = 0
        Tx15.SelectionLength = Len(Tx15.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down go to Tx7 only when it can take focus. When R_FHA has hidden it, these keys
    ''' leave focus in Tx15 and the ring stops here.
    ''' </summary>
    Private Sub Tx15_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx15.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        End If
    End Sub
    Private Sub Tx15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx15.KeyPress
    End Sub
    Private Sub Tx15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx15.TextChanged
    End Sub
    Private Sub Tx15_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx15.Validating
        Tx15.ForeColor = Color.Black
    End Sub

End Class
