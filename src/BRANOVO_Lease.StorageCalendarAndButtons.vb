Option Strict Off
Option Explicit On
Partial Public Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Return and Down both move focus forward to Tx1, and Up moves it back to Tx47. Every keyboard
    ''' handler in this form follows the same pattern.
    ''' </summary>
    Private Sub Tx48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx48.KeyDown
        If e.KeyCode = Keys.Return Then
            ' CanFocus is checked first so that a hidden or disabled target box is skipped and no
            ' focus change is attempted.
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx47.CanFocus = True Then
                Tx47.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        End If
    End Sub

    Private Sub Tx48_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx48.Validating
        ' Copies the box's text into Storage each time focus leaves it, whatever the text is.
        Storage = Tx48.Text
        Tx48.ForeColor = Color.Black
    End Sub

    Private Sub Tx49_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx49.Enter
        ' Blue marks the box being edited, and the Validating handler sets it back to black.
        Tx49.ForeColor = Color.Blue
        ' Shows the amount without thousands separators while it is being edited, for example
        ' "250" becomes "250.00". MaxLength 10 is enough for seven integer digits, the point and
        ' two decimals.
        Tx49.Text = Format(Val(Replace(Tx49.Text, ",", "")), "######0.00")
        Tx49.MaxLength = 10

        ' Selects the whole value, so typing replaces it instead of adding to it.
        Tx49.SelectionStart = 0
        Tx49.SelectionLength = Len(Tx49.Text)
    End Sub

    Private Sub Tx49_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx49.KeyDown
        ' Return and Down both go forward to Tx36, and Up goes back to Tx34.
        If e.KeyCode = Keys.Return Then
            If Tx36.CanFocus = True Then
                Tx36.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx34.CanFocus = True Then
                Tx34.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx36.CanFocus = True Then
                Tx36.Focus()
            End If
        End If
    End Sub

    Private Sub Tx49_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx49.TextChanged

    End Sub

    Private Sub Tx49_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx49.Validating

        ' A blank amount counts as zero, so leaving the box empty is accepted and sets HUD to 0.
        If Tx49.Text = "" Then
            Tx49.Text = "0"
        End If

        If IsNumeric(Tx49.Text) Then
            ' HUD keeps the plain numeric value, and the box shows the grouped display form. For
            ' example "1234.5" sets HUD to 1234.5 and shows "1,234.50".
            HUD = CDbl(Tx49.Text)
            ' MaxLength is raised to 12 because the grouped form is longer than the edit form:
            ' "1,234,567.89" has 12 characters.
            Tx49.MaxLength = 12
            Tx49.Text = Format(CDbl(Tx49.Text), "#,###,##0.00")
            Tx49.ForeColor = Color.Black
        Else
            MsgBox("HUD Assistance must be numeric!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Tx49.Text = "0.00"
            If Tx49.CanFocus = True Then
                Tx49.Focus()
            End If
        End If
    End Sub

    Private Sub Cbo_RL_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_RL.SelectedIndexChanged
        ' L_Ver receives the zero-based position of the chosen item. A ComboBox reports -1 when
        ' nothing is selected.
        L_Ver = Cbo_RL.SelectedIndex
    End Sub

    Private Sub Cmd_FHA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_FHA.Click

        Import_Tenant()
    End Sub

    Private Sub Cmd_Date_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Date.Click
        ' Code 1 sends the picked date to Entr_Dt and Tx27.
        S_Date = 1
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Tx50_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx50.TextChanged

    End Sub

    Private Sub Tx50_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx50.Enter
        ' Strips the slashes from the displayed "MM/DD/YYYY" by taking characters 1-2, 4-5 and
        ' 7-10, so that "03/15/2024" is edited as "03152024". MaxLength 8 then limits input to
        ' that digit form.
        Tx50.ForeColor = Color.Blue
        Tx50.Text = Mid(Tx50.Text, 1, 2) + Mid(Tx50.Text, 4, 2) + Mid(Tx50.Text, 7, 4)
        Tx50.MaxLength = 8
        Tx50.SelectionStart = 0
        Tx50.SelectionLength = Len(Tx50.Text)

    End Sub

    Private Sub Tx50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx50.KeyDown
        If e.KeyCode = Keys.Return Then
            If Tx28.CanFocus = True Then
                Tx28.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx45.CanFocus = True Then
                Tx45.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx28.CanFocus = True Then
                Tx28.Focus()
            End If
        End If
    End Sub

    Private Sub Tx50_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx50.Validating
        Dim Tst_Date As String

        ' A blank move-in date is allowed and clears MI_Dt, so the field can be left empty.
        If Tx50.Text.Trim() = "" Then
            MI_Dt = ""
            Tx50.ForeColor = Color.Black
        Else
            ' Rearranges the typed MMDDYYYY digits into year, month, day for IsDate. For example
            ' "03152024" is tested as "2024,03,15".
            Tst_Date = Mid(Tx50.Text, 5, 4) + "," + Mid(Tx50.Text, 1, 2) + "," + Mid(Tx50.Text, 3, 2)
            ' The length check rejects shorter entries even when IsDate accepts them. The date
            ' test and the 8-character rule must both pass.
            If IsDate(Tst_Date) And Len(Trim(Tx50.Text)) = 8 Then
                ' MI_Dt keeps the 8-digit MMDDYYYY form, the same form the calendar stores in
                ' MonthCalendar1_DateSelected, while the box shows it with slashes.
                MI_Dt = Tx50.Text.Trim()
                Tx50.MaxLength = 10
                Tx50.Text = Mid(Tx50.Text, 1, 2) + "/" + Mid(Tx50.Text, 3, 2) + "/" + Mid(Tx50.Text, 5, 4)
                Tx50.ForeColor = Color.Black
            Else
                ' An invalid date is cleared, not kept, and MI_Dt keeps whatever value it had
                ' before. Focus returns to the box.
                MsgBox("Move-In Date is not a valid date!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx50.Text = ""
                If Tx50.CanFocus = True Then
                    Tx50.Focus()
                End If
            End If

        End If
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
    End Sub

    ''' <summary>
    ''' The work is done on DateSelected and not DateChanged, because DateSelected fires only when
    ''' the user picks a date, not when the user scrolls between months. S_Date decides which
    ''' variable and text box get the pick.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Dim M_st, D_st, Y_st As String
        Dim HldVl As Integer
        ' Month and day are padded to two digits so that every stored date is exactly 8
        ' characters. For example 5 March 2024 gives "03", "05" and "2024", stored as "03052024"
        ' and shown as "03/05/2024".
        HldVl = e.Start.Month
        If HldVl < 10 Then
            M_st = "0" + HldVl.ToString
        Else
            M_st = HldVl.ToString
        End If
        HldVl = e.Start.Day
        If HldVl < 10 Then
            D_st = "0" + HldVl.ToString
        Else
            D_st = HldVl.ToString
        End If
        ' Y_st receives the integer year through an implicit conversion to text, allowed by Option
        ' Strict Off.
        Y_st = e.Start.Year
        If S_Date = 1 Then
            Entr_Dt = M_st + D_st + Y_st
            Tx27.Text = M_st + "/" + D_st + "/" + Y_st
        ElseIf S_Date = 2 Then
            AEff_Dt = M_st + D_st + Y_st
            ' The copy into Tx28 and REff_Dt happens only on the first fill. Once Tx28 has a date,
            ' changing Tx44 later leaves Tx28 as it is.
            If Tx28.Text.Trim() = "" Then
                REff_Dt = M_st + D_st + Y_st
                Tx28.Text = M_st + "/" + D_st + "/" + Y_st
            End If
            Tx44.Text = M_st + "/" + D_st + "/" + Y_st
        ElseIf S_Date = 3 Then
            AEnd_Dt = M_st + D_st + Y_st
            If Tx29.Text.Trim() = "" Then
                REnd_Dt = M_st + D_st + Y_st
                Tx29.Text = M_st + "/" + D_st + "/" + Y_st
            End If
            Tx45.Text = M_st + "/" + D_st + "/" + Y_st
        ElseIf S_Date = 4 Then
            MI_Dt = M_st + D_st + Y_st
            Tx50.Text = M_st + "/" + D_st + "/" + Y_st
        ElseIf S_Date = 5 Then
            REff_Dt = M_st + D_st + Y_st
            If Tx44.Text.Trim() = "" Then
                AEff_Dt = M_st + D_st + Y_st
                Tx44.Text = M_st + "/" + D_st + "/" + Y_st
            End If
            Tx28.Text = M_st + "/" + D_st + "/" + Y_st
        ElseIf S_Date = 6 Then
            REnd_Dt = M_st + D_st + Y_st
            If Tx45.Text.Trim() = "" Then
                AEnd_Dt = M_st + D_st + Y_st
                Tx45.Text = M_st + "/" + D_st + "/" + Y_st
            End If
            Tx29.Text = M_st + "/" + D_st + "/" + Y_st
        ElseIf S_Date = 7 Then
            Tnt1_BD = M_st + D_st + Y_st
            Tx4.Text = M_st + "/" + D_st + "/" + Y_st
            ' On rejection the stored date and the box are cleared and the box gets its edit
            ' length of 10 again. The calendar is hidden here because Exit Sub skips the final
            ' hide at the end of the method.
            If Tnt1.Trim() = "" Then
                Tnt1_BD = ""
                Tx4.Text = ""
                Tx4.MaxLength = 10
                Tx4.ForeColor = Color.Black
                MsgBox("Head Tenant's Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                ' Focus goes to the box the code pairs with this slot, so the name can be entered
                ' before the date is picked again.
                Tx3.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 8 Then
            Tnt2_BD = M_st + D_st + Y_st
            Tx7.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt2.Trim() = "" Then
                Tnt2_BD = ""
                Tx7.Text = ""
                Tx7.MaxLength = 10
                Tx7.ForeColor = Color.Black
                MsgBox("Member #2 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx6.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 9 Then
            Tnt3_BD = M_st + D_st + Y_st
            Tx10.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt3.Trim() = "" Then
                Tnt3_BD = ""
                Tx10.Text = ""
                Tx10.MaxLength = 10
                Tx10.ForeColor = Color.Black
                MsgBox("Member #3 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx9.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 10 Then
            Tnt4_BD = M_st + D_st + Y_st
            Tx13.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt4.Trim() = "" Then
                Tnt4_BD = ""
                Tx13.Text = ""
                Tx13.MaxLength = 10
                Tx13.ForeColor = Color.Black
                MsgBox("Member #4 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx12.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 11 Then
            Tnt5_BD = M_st + D_st + Y_st
            Tx16.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt5.Trim() = "" Then
                Tnt5_BD = ""
                Tx16.Text = ""
                Tx16.MaxLength = 10
                Tx16.ForeColor = Color.Black
                MsgBox("Member #5 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx15.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 12 Then
            Tnt6_BD = M_st + D_st + Y_st
            Tx19.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt6.Trim() = "" Then
                Tnt6_BD = ""
                Tx19.Text = ""
                Tx19.MaxLength = 10
                Tx19.ForeColor = Color.Black
                MsgBox("Member #6 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx18.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 13 Then
            Tnt7_BD = M_st + D_st + Y_st
            Tx22.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt7.Trim() = "" Then
                Tnt7_BD = ""
                Tx22.Text = ""
                Tx22.MaxLength = 10
                Tx22.ForeColor = Color.Black
                MsgBox("Member #7 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx21.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 14 Then
            Tnt8_BD = M_st + D_st + Y_st
            Tx25.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt8.Trim() = "" Then
                Tnt8_BD = ""
                Tx25.Text = ""
                Tx25.MaxLength = 10
                Tx25.ForeColor = Color.Black
                MsgBox("Member #8 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx24.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 15 Then
            Tnt9_BD = M_st + D_st + Y_st
            Tx39.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt9.Trim() = "" Then
                Tnt9_BD = ""
                Tx39.Text = ""
                Tx39.MaxLength = 10
                Tx39.ForeColor = Color.Black
                MsgBox("Member #9 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx38.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        ElseIf S_Date = 16 Then
            Tnt10_BD = M_st + D_st + Y_st
            Tx42.Text = M_st + "/" + D_st + "/" + Y_st
            If Tnt10.Trim() = "" Then
                Tnt10_BD = ""
                Tx42.Text = ""
                Tx42.MaxLength = 10
                Tx42.ForeColor = Color.Black
                MsgBox("Member #10 - Name must be filled In!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Tx41.Focus()
                MonthCalendar1.Visible = False
                Exit Sub
            End If
        End If
        ' Reached by codes 1 to 6 and by every accepted birth date, so the calendar closes after
        ' each pick.
        MonthCalendar1.Visible = False

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Codes 2 to 16 are set only by these buttons: Button5 and Button6 give 2 and 3, Button2
        ' gives 4, Button3 and Button4 give 5 and 6, and Button7 to Button16 give 7 to 16 in
        ' order.
        S_Date = 2
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        S_Date = 3
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        S_Date = 4
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        S_Date = 5
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        S_Date = 6
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' From code 7 on, each button matches one household member slot: Button7 is slot 1 and
        ' Button16 is slot 10.
        S_Date = 7
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        S_Date = 8
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        S_Date = 9
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        S_Date = 10
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        S_Date = 11
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        S_Date = 12
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        S_Date = 13
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        S_Date = 14
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        S_Date = 15
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        S_Date = 16
        MonthCalendar1.Visible = True
    End Sub

    Private Sub Cmd_Tnt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt1.Click
        ' Frm tells the dialog which household slot, 1 to 10, it is working on. It must be set
        ' before ShowDialog opens the dialog.
        Frm = 1
        ' ShowDialog is modal, so the lines below run only after the dialog has closed, and Cncl
        ' is read at that point.
        BRANOVO_RHead.ShowDialog()
        ' When Cncl is False, focus moves on to the next slot's box. Otherwise it goes back to
        ' this slot's box so the entry can be done again.
        If Cncl = False Then
            Tx6.Focus()
        Else : Tx5.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt2.Click
        Frm = 2
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx9.Focus()
        Else : Tx8.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt3.Click
        Frm = 3
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx12.Focus()
        Else : Tx11.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt4.Click
        Frm = 4
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx15.Focus()
        Else : Tx14.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt5.Click
        Frm = 5
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx18.Focus()
        Else : Tx17.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt6.Click
        Frm = 6
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx21.Focus()
        Else : Tx20.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt7.Click
        Frm = 7
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx24.Focus()
        Else : Tx23.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt8.Click
        Frm = 8
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            ' Slot 8 moves forward to Tx38, not to a box in the Tx-number run that slots 1 to 7
            ' use.
            Tx38.Focus()
        Else : Tx26.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt9.Click
        Frm = 9
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            Tx41.Focus()
        Else : Tx40.Focus()
        End If
    End Sub

    Private Sub Cmd_Tnt10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Tnt10.Click
        Frm = 10
        BRANOVO_RHead.ShowDialog()
        If Cncl = False Then
            ' Slot 10 is the last one, so moving forward wraps focus round to Tx3, the box used
            ' for slot 1.
            Tx3.Focus()
        Else : Tx43.Focus()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, meaning Dispose was called and
            ' not a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose sits in Finally so the form's handle and controls are still
            ' released even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
