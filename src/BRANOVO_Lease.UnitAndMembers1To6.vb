Imports System.Windows.Forms.Form
Imports System.Math
Imports System.Drawing.Color
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form

    'Unit
#Region "Unit Number and Address"

    ''' <summary>
    ''' Blue marks the box being edited; the whole text is selected so typing replaces it. The unit
    ''' number is capped at the 12 characters the tenant list shows.
    ''' </summary>
    Private Sub Tx1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx1.Enter
        Tx1.ForeColor = Blue
        Tx1.MaxLength = 12
        Tx1.SelectionStart = 0
        Tx1.SelectionLength = Len(Tx1.Text)
    End Sub

    Private Sub Tx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx48.CanFocus = True Then Tx48.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        End If
    End Sub

    Private Sub Tx1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx1.Validating
        Unit_No = Tx1.Text.Trim
        Tx1.ForeColor = Black
    End Sub

    Private Sub Tx2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx2.Enter
        Tx2.ForeColor = Blue
        Tx2.MaxLength = 50
        Tx2.SelectionStart = 0
        Tx2.SelectionLength = Len(Tx2.Text)
    End Sub

    Private Sub Tx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx1.CanFocus = True Then Tx1.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        End If
    End Sub

    Private Sub Tx2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx2.Validating
        Unit_Add = Tx2.Text.Trim
        Tx2.ForeColor = Black
    End Sub
#End Region

    'Head of household
#Region "Tnt#1 - Name"

    Private Sub Tx3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx3.Enter
        Tx3.ForeColor = Blue
        Tx3.MaxLength = 50
        Tx3.SelectionStart = 0
        Tx3.SelectionLength = Len(Tx3.Text)
    End Sub

    Private Sub Tx3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' As Tx9_Validating: blanking the head's name also empties the head's birth date and
    ''' relation.
    ''' </summary>
    Private Sub Tx3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx3.Validating
        If Tx3.Text.Trim = "" Then
            Tnt1 = ""
            Tx4.Text = "" : Tnt1_BD = "" : Tx5.Text = "" : Tnt1_RHead = ""
        Else
            Tnt1 = Tx3.Text.Trim
        End If
        Tx3.ForeColor = Black
    End Sub
#End Region

#Region "Enter Birth Date Tnt1 "

    Private Sub Tx4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx4.Enter
        Tx4.ForeColor = Blue
        Tx4.Text = Mid(Tx4.Text, 1, 2) + Mid(Tx4.Text, 4, 2) + Mid(Tx4.Text, 7, 4)
        Tx4.MaxLength = 8
        Tx4.SelectionStart = 0
        Tx4.SelectionLength = Len(Tx4.Text)
    End Sub

    Private Sub Tx4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same checks as Tx7_Validating, applied to the head of household.
    ''' </summary>
    Private Sub Tx4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx4.Validating
        Tnt1_BD = ""
        If Tx4.Text.Trim = "" Then
            Tx4.ForeColor = Black
        ElseIf Tnt1.Trim = "" Then
            Tx4.Text = ""
            Tx4.MaxLength = 10
            Tx4.ForeColor = Black
            MsgBox("Head Tenant's Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx3.Focus()
        Else
            Dim pdob As String = Mid(Tx4.Text, 5, 4) + "," + Mid(Tx4.Text, 1, 2) + "," + Mid(Tx4.Text, 3, 2)
            If Len(Trim(Tx4.Text)) = 8 And IsDate(pdob) = True Then
                Tnt1_BD = Tx4.Text.Trim
                Tx4.MaxLength = 10
                Tx4.Text = Mid(Tx4.Text, 1, 2) + "/" + Mid(Tx4.Text, 3, 2) + "/" + Mid(Tx4.Text, 5, 4)
                Tx4.ForeColor = Black
            Else
                MsgBox("Head Tenant's Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx4.Text = ""
                If Tx4.CanFocus = True Then Tx4.Focus()
            End If
        End If
    End Sub
#End Region

#Region "Tnt1 - Relation"

    Private Sub Tx5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx5.Enter
        Tx5.ForeColor = Blue
        Tx5.MaxLength = 30
        Tx5.SelectionStart = 0
        Tx5.SelectionLength = Len(Tx5.Text)
    End Sub

    Private Sub Tx5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx5.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        End If
    End Sub

    Private Sub Tx5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx5.Validating
        Tnt1_RHead = Tx5.Text.Trim
        Tx5.ForeColor = Black
    End Sub
#End Region

    'Tenant 2
#Region "Tnt#2 - Name"

    Private Sub Tx6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx6.Enter
        Tx6.ForeColor = Blue
        Tx6.MaxLength = 50
        Tx6.SelectionStart = 0
        Tx6.SelectionLength = Len(Tx6.Text)
    End Sub

    Private Sub Tx6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx6.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        End If
    End Sub

    Private Sub Tx6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx6.Validating
        If Tx6.Text.Trim = "" Then
            Tnt2 = ""
            Tx7.Text = "" : Tnt2_BD = "" : Tx8.Text = "" : Tnt2_RHead = ""
        Else
            Tnt2 = Tx6.Text.Trim
        End If
        Tx6.ForeColor = Black
    End Sub
#End Region

#Region "Enter Birth Date Tnt2 "

    Private Sub Tx7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx7.Enter
        Tx7.ForeColor = Blue
        Tx7.Text = Mid(Tx7.Text, 1, 2) + Mid(Tx7.Text, 4, 2) + Mid(Tx7.Text, 7, 4)
        Tx7.MaxLength = 8
        Tx7.SelectionStart = 0
        Tx7.SelectionLength = Len(Tx7.Text)
    End Sub

    Private Sub Tx7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx7.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks the member-2 birth date when focus leaves Tx7. On success it stores the typed digits
    ''' in Tnt2_BD and redisplays them with slashes. Every failure path clears the box and moves
    ''' focus with Focus() rather than setting e.Cancel, so the user is sent back to a field instead
    ''' of being locked in this one.
    ''' </summary>
    Private Sub Tx7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx7.Validating
        ' Cleared first so Tnt2_BD is non-empty only after a date has passed every check below; a
        ' blank or rejected entry leaves it empty.
        Tnt2_BD = ""
        ' An empty box is accepted as meaning no birth date.
        If Tx7.Text.Trim = "" Then
            Tx7.ForeColor = Black
        Else
            ' A date typed for a member whose Tnt2 is blank is thrown away and focus goes to the
            ' member-2 name box Tx6, so no birth date is kept without a name.
            If Tx7.Text.Trim <> "" And Tnt2.Trim = "" Then
                Tx7.Text = ""
                Tx7.MaxLength = 10
                Tx7.ForeColor = Black
                MsgBox("Member #2 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx6.Focus()
                Exit Sub
            ElseIf Tx7.Text.Trim = "" And Tnt2.Trim = "" Then
                Tx7.Text = ""
                Tx7.MaxLength = 10
                Tx7.ForeColor = Black
            Else
                ' Exactly eight characters (MMDDYYYY) are required, so the position-based Mid
                ' slices below line up with month, day and year; "7041990" has seven and is
                ' rejected here before any parsing.
                If Len(Trim(Tx7.Text)) <> 8 Then
                    MsgBox("Member #2 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx7.Text = ""
                    If Tx7.CanFocus = True Then Tx7.Focus()
                    Exit Sub
                End If

                ' Rearranges the digits year-first for IsDate: "07041990" becomes "1990,07,04". A
                ' day or month out of range, such as "02301990" giving "1990,02,30", makes IsDate
                ' return False.
                Dim pdob As String = Mid(Tx7.Text, 5, 4) + "," + Mid(Tx7.Text, 1, 2) + "," + Mid(Tx7.Text, 3, 2)
                If IsDate(pdob) = True Then
                    ' Tnt2_BD keeps the bare eight digits, not the slashed text shown in the box.
                    Tnt2_BD = Tx7.Text.Trim
                    ' Ten is the length of the MM/DD/YYYY display form written on the next line.
                    Tx7.MaxLength = 10
                    ' "07041990" is shown as "07/04/1990"; the date Enter handlers strip these
                    ' slashes again by position.
                    Tx7.Text = Mid(Tx7.Text, 1, 2) + "/" + Mid(Tx7.Text, 3, 2) + "/" + Mid(Tx7.Text, 5, 4)
                    Tx7.ForeColor = Black
                Else
                    ' Eight characters that are not a real date, or are not digits, end here: the
                    ' box is emptied and focus is returned so the user types the date again.
                    MsgBox("Member #2 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx7.Text = ""
                    If Tx7.CanFocus = True Then Tx7.Focus()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tnt2 - Relation"

    Private Sub Tx8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.TextChanged
    End Sub

    ''' <summary>
    ''' Blue marks the field being edited and is reset to black in Validating. Selecting the whole
    ''' text lets the first keystroke replace the old value.
    ''' </summary>
    Private Sub Tx8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.Enter
        Tx8.ForeColor = Blue
        ' Typing in relation boxes is capped at 30 characters.
        Tx8.MaxLength = 30
        Tx8.SelectionStart = 0
        Tx8.SelectionLength = Len(Tx8.Text)
    End Sub

    ''' <summary>
    ''' Enter and Down move to the member-3 name Tx9, and Up returns to the member-2 birth date Tx7.
    ''' CanFocus is checked first, so a hidden or disabled target is skipped and focus stays here.
    ''' </summary>
    Private Sub Tx8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx8.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies the relation into Tnt2_RHead on every exit. No check is made, so any text, including
    ''' an empty one, is accepted.
    ''' </summary>
    Private Sub Tx8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx8.Validating
        Tnt2_RHead = Tx8.Text.Trim
        Tx8.ForeColor = Black
    End Sub
#End Region

    'Tenant 3
#Region "Tnt#3 - Name"

    Private Sub Tx9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.TextChanged
    End Sub

    ''' <summary>
    ''' Same editing cues as the relation boxes, but names may be 50 characters long.
    ''' </summary>
    Private Sub Tx9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.Enter
        Tx9.ForeColor = Blue
        Tx9.MaxLength = 50
        Tx9.SelectionStart = 0
        Tx9.SelectionLength = Len(Tx9.Text)
    End Sub

    ''' <summary>
    ''' Tx10 is next; Up goes back to the member-2 relation Tx8.
    ''' </summary>
    Private Sub Tx9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx9.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Blanking the member-3 name also empties that member's birth date and relation boxes and
    ''' their variables, so a removed member leaves no date or relation behind. Setting Tx10.Text
    ''' and Tx11.Text here does not raise their Validating events, which is why Tnt3_BD and
    ''' Tnt3_RHead are cleared directly.
    ''' </summary>
    Private Sub Tx9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx9.Validating
        If Tx9.Text.Trim = "" Then
            Tnt3 = ""
            Tx10.Text = "" : Tnt3_BD = "" : Tx11.Text = "" : Tnt3_RHead = ""
        Else
            ' Tnt3 is what Tx10_Validating checks to decide whether a birth date may be entered.
            Tnt3 = Tx9.Text.Trim
        End If
        Tx9.ForeColor = Black
    End Sub
#End Region

#Region "Enter Birth Date Tnt3 "

    ''' <summary>
    ''' Empty; the date is checked only when focus leaves, in Tx10_Validating, not on each
    ''' keystroke.
    ''' </summary>
    Private Sub Tx10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.TextChanged
    End Sub

    ''' <summary>
    ''' Turns the displayed "07/04/1990" back into "07041990" by taking characters 1–2, 4–5 and
    ''' 7–10, so the user edits bare digits. An empty box stays empty because Mid returns an empty
    ''' string when it starts past the end.
    ''' </summary>
    Private Sub Tx10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.Enter
        Tx10.ForeColor = Blue
        Tx10.Text = Mid(Tx10.Text, 1, 2) + Mid(Tx10.Text, 4, 2) + Mid(Tx10.Text, 7, 4)
        ' Set after the text is rebuilt, so typing is capped at the eight digits that
        ' Tx10_Validating requires.
        Tx10.MaxLength = 8
        Tx10.SelectionStart = 0
        Tx10.SelectionLength = Len(Tx10.Text)
    End Sub

    Private Sub Tx10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx10.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same checks as Tx7_Validating, applied to member 3. A blank box is allowed, a date needs
    ''' Tnt3 to be filled, and the text must be eight characters that IsDate accepts once they are
    ''' rearranged year-first.
    ''' </summary>
    Private Sub Tx10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx10.Validating
        Tnt3_BD = ""
        If Tx10.Text.Trim = "" Then
            Tx10.ForeColor = Black
        Else
            ' Without a member-3 name the date is dropped and focus is sent to Tx9.
            If Tx10.Text.Trim <> "" And Tnt3.Trim = "" Then
                Tx10.Text = ""
                Tx10.MaxLength = 10
                Tx10.ForeColor = Black
                MsgBox("Member #3 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx9.Focus()
                Exit Sub
            ElseIf Tx10.Text.Trim = "" And Tnt3.Trim = "" Then
                Tx10.Text = ""
                Tx10.MaxLength = 10
                Tx10.ForeColor = Black
            Else
                If Len(Trim(Tx10.Text)) <> 8 Then
                    MsgBox("Member #3 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx10.Text = ""
                    If Tx10.CanFocus = True Then Tx10.Focus()
                    Exit Sub
                End If

                ' "12311985" becomes "1985,12,31" and passes; "13011985" gives month 13 and fails.
                Dim pdob As String = Mid(Tx10.Text, 5, 4) + "," + Mid(Tx10.Text, 1, 2) + "," + Mid(Tx10.Text, 3, 2)
                If IsDate(pdob) = True Then
                    ' Stores the eight digits; the box then shows "12/31/1985".
                    Tnt3_BD = Tx10.Text.Trim
                    Tx10.MaxLength = 10
                    Tx10.Text = Mid(Tx10.Text, 1, 2) + "/" + Mid(Tx10.Text, 3, 2) + "/" + Mid(Tx10.Text, 5, 4)
                    Tx10.ForeColor = Black
                Else
                    MsgBox("Member #3 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx10.Text = ""
                    If Tx10.CanFocus = True Then Tx10.Focus()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tnt3 - Relation"

    Private Sub Tx11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.TextChanged
    End Sub

    ''' <summary>
    ''' Same as Tx8_Enter: blue text, a 30-character limit and the whole text selected.
    ''' </summary>
    Private Sub Tx11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.Enter
        Tx11.ForeColor = Blue
        Tx11.MaxLength = 30
        Tx11.SelectionStart = 0
        Tx11.SelectionLength = Len(Tx11.Text)
    End Sub

    ''' <summary>
    ''' Links member 3's relation forward to member 4's name Tx12, and back up to the birth date
    ''' Tx10.
    ''' </summary>
    Private Sub Tx11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx11.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Stored without any check, like Tnt2_RHead.
    ''' </summary>
    Private Sub Tx11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx11.Validating
        Tnt3_RHead = Tx11.Text.Trim
        Tx11.ForeColor = Black
    End Sub
#End Region

#Region "Tnt#4 - Name"

    Private Sub Tx12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx12.TextChanged
    End Sub

    Private Sub Tx12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx12.Enter
        Tx12.ForeColor = Blue
        Tx12.MaxLength = 50
        Tx12.SelectionStart = 0
        Tx12.SelectionLength = Len(Tx12.Text)
    End Sub

    ''' <summary>
    ''' Up from the member-4 name returns to member 3's relation, so the arrow keys cross from one
    ''' member to the next without a break.
    ''' </summary>
    Private Sub Tx12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx12.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx13.CanFocus = True Then Tx13.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx13.CanFocus = True Then Tx13.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A blank member-4 name wipes Tx13, Tx14, Tnt4_BD and Tnt4_RHead, the same clearing as for
    ''' member 3.
    ''' </summary>
    Private Sub Tx12_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx12.Validating
        If Tx12.Text.Trim = "" Then
            Tnt4 = ""
            Tx13.Text = "" : Tnt4_BD = "" : Tx14.Text = "" : Tnt4_RHead = ""
        Else
            Tnt4 = Tx12.Text.Trim
        End If
        Tx12.ForeColor = Black
    End Sub
#End Region

#Region "Enter Birth Date Tnt4 "

    Private Sub Tx13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx13.TextChanged
    End Sub

    ''' <summary>
    ''' Slashes are removed by position, matching what Tx13_Validating leaves behind: an empty box
    ''' after any failure, or the MM/DD/YYYY form after success.
    ''' </summary>
    Private Sub Tx13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx13.Enter
        Tx13.ForeColor = Blue
        Tx13.Text = Mid(Tx13.Text, 1, 2) + Mid(Tx13.Text, 4, 2) + Mid(Tx13.Text, 7, 4)
        Tx13.MaxLength = 8
        Tx13.SelectionStart = 0
        Tx13.SelectionLength = Len(Tx13.Text)
    End Sub

    Private Sub Tx13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx13.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Member-4 copy of the birth-date check; only the names Tx12, Tx13, Tnt4 and Tnt4_BD differ.
    ''' </summary>
    Private Sub Tx13_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx13.Validating
        Tnt4_BD = ""
        If Tx13.Text.Trim = "" Then
            Tx13.ForeColor = Black
        Else
            If Tx13.Text.Trim <> "" And Tnt4.Trim = "" Then
                Tx13.Text = ""
                Tx13.MaxLength = 10
                Tx13.ForeColor = Black
                MsgBox("Member #4 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx12.Focus()
                Exit Sub
            ElseIf Tx13.Text.Trim = "" And Tnt4.Trim = "" Then
                Tx13.Text = ""
                Tx13.MaxLength = 10
                Tx13.ForeColor = Black
            Else
                If Len(Trim(Tx13.Text)) <> 8 Then
                    MsgBox("Member #4 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx13.Text = ""
                    If Tx13.CanFocus = True Then Tx13.Focus()
                    Exit Sub
                End If

                ' For "02291999" the string is "1999,02,29". 1999 is not a leap year, so IsDate
                ' rejects it and the box is cleared.
                Dim pdob As String = Mid(Tx13.Text, 5, 4) + "," + Mid(Tx13.Text, 1, 2) + "," + Mid(Tx13.Text, 3, 2)
                If IsDate(pdob) = True Then
                    Tnt4_BD = Tx13.Text.Trim
                    Tx13.MaxLength = 10
                    Tx13.Text = Mid(Tx13.Text, 1, 2) + "/" + Mid(Tx13.Text, 3, 2) + "/" + Mid(Tx13.Text, 5, 4)
                    Tx13.ForeColor = Black
                Else
                    MsgBox("Member #4 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx13.Text = ""
                    If Tx13.CanFocus = True Then Tx13.Focus()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tnt4 - Relation"

    Private Sub Tx14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx14.TextChanged
    End Sub

    Private Sub Tx14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx14.Enter
        Tx14.ForeColor = Blue
        Tx14.MaxLength = 30
        Tx14.SelectionStart = 0
        Tx14.SelectionLength = Len(Tx14.Text)
    End Sub

    ''' <summary>
    ''' Tx15, the member-5 name, follows the member-4 relation.
    ''' </summary>
    Private Sub Tx14_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx14.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx13.CanFocus = True Then Tx13.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        End If
    End Sub

    Private Sub Tx14_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx14.Validating
        Tnt4_RHead = Tx14.Text.Trim
        Tx14.ForeColor = Black
    End Sub
#End Region

    'Tenant 5
#Region "Tnt#5 - Name"

    Private Sub Tx15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx15.TextChanged
    End Sub

    Private Sub Tx15_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx15.Enter
        Tx15.ForeColor = Blue
        Tx15.MaxLength = 50
        Tx15.SelectionStart = 0
        Tx15.SelectionLength = Len(Tx15.Text)
    End Sub

    Private Sub Tx15_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx15.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx16.CanFocus = True Then Tx16.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx16.CanFocus = True Then Tx16.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A blank name clears the member-5 date and relation. Otherwise Tnt5 is set, which allows
    ''' Tx16_Validating to accept a date.
    ''' </summary>
    Private Sub Tx15_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx15.Validating
        If Tx15.Text.Trim = "" Then
            Tnt5 = ""
            Tx16.Text = "" : Tnt5_BD = "" : Tx17.Text = "" : Tnt5_RHead = ""
        Else
            Tnt5 = Tx15.Text.Trim
        End If
        Tx15.ForeColor = Black
    End Sub
#End Region

#Region "Enter Birth Date Tnt5 "
    'MMDDYYYY

    Private Sub Tx16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx16.TextChanged
    End Sub

    ''' <summary>
    ''' "11/05/2001" becomes "11052001" for editing, and MaxLength 8 then stops a ninth digit from
    ''' being typed.
    ''' </summary>
    Private Sub Tx16_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx16.Enter
        Tx16.ForeColor = Blue
        Tx16.Text = Mid(Tx16.Text, 1, 2) + Mid(Tx16.Text, 4, 2) + Mid(Tx16.Text, 7, 4)
        Tx16.MaxLength = 8
        Tx16.SelectionStart = 0
        Tx16.SelectionLength = Len(Tx16.Text)
    End Sub

    Private Sub Tx16_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx16.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx17.CanFocus = True Then Tx17.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx17.CanFocus = True Then Tx17.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Member-5 birth-date check, identical in flow to Tx7_Validating.
    ''' </summary>
    Private Sub Tx16_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx16.Validating
        Tnt5_BD = ""
        If Tx16.Text.Trim = "" Then
            Tx16.ForeColor = Black
        Else
            If Tx16.Text.Trim <> "" And Tnt5.Trim = "" Then
                Tx16.Text = ""
                Tx16.MaxLength = 10
                Tx16.ForeColor = Black
                MsgBox("Member #5 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx15.Focus()
                Exit Sub
            ElseIf Tx16.Text.Trim = "" And Tnt5.Trim = "" Then
                Tx16.Text = ""
                Tx16.MaxLength = 10
                Tx16.ForeColor = Black
            Else
                If Len(Trim(Tx16.Text)) <> 8 Then
                    MsgBox("Member #5 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx16.Text = ""
                    If Tx16.CanFocus = True Then Tx16.Focus()
                    Exit Sub
                End If

                ' For "02292000" the string is "2000,02,29", a valid leap day, so it passes and is
                ' stored as "02292000".
                Dim pdob As String = Mid(Tx16.Text, 5, 4) + "," + Mid(Tx16.Text, 1, 2) + "," + Mid(Tx16.Text, 3, 2)
                If IsDate(pdob) = True Then
                    Tnt5_BD = Tx16.Text.Trim
                    Tx16.MaxLength = 10
                    Tx16.Text = Mid(Tx16.Text, 1, 2) + "/" + Mid(Tx16.Text, 3, 2) + "/" + Mid(Tx16.Text, 5, 4)
                    Tx16.ForeColor = Black
                Else
                    MsgBox("Member #5 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx16.Text = ""
                    If Tx16.CanFocus = True Then Tx16.Focus()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tnt5 - Relation"

    Private Sub Tx17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx17.TextChanged
    End Sub

    Private Sub Tx17_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx17.Enter
        Tx17.ForeColor = Blue
        Tx17.MaxLength = 30
        Tx17.SelectionStart = 0
        Tx17.SelectionLength = Len(Tx17.Text)
    End Sub

    ''' <summary>
    ''' Moves on to the member-6 name Tx18.
    ''' </summary>
    Private Sub Tx17_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx17.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx18.CanFocus = True Then Tx18.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx16.CanFocus = True Then Tx16.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx18.CanFocus = True Then Tx18.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Tnt5_RHead takes the trimmed relation with no check.
    ''' </summary>
    Private Sub Tx17_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx17.Validating
        Tnt5_RHead = Tx17.Text.Trim
        Tx17.ForeColor = Black
    End Sub
#End Region

#Region "Tnt#6 - Name"

    Private Sub Tx18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx18.TextChanged
    End Sub

    Private Sub Tx18_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx18.Enter
        Tx18.ForeColor = Blue
        Tx18.MaxLength = 50
        Tx18.SelectionStart = 0
        Tx18.SelectionLength = Len(Tx18.Text)
    End Sub

    Private Sub Tx18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx18.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx19.CanFocus = True Then Tx19.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx17.CanFocus = True Then Tx17.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx19.CanFocus = True Then Tx19.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last member on this screen: a blank name clears Tx19, Tx20 and their variables.
    ''' </summary>
    Private Sub Tx18_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx18.Validating
        If Tx18.Text.Trim = "" Then
            Tnt6 = ""
            Tx19.Text = "" : Tnt6_BD = "" : Tx20.Text = "" : Tnt6_RHead = ""
        Else
            Tnt6 = Tx18.Text.Trim
        End If
        Tx18.ForeColor = Black
    End Sub
#End Region

#Region "Enter Birth Date Tnt6 "

    Private Sub Tx19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx19.TextChanged
    End Sub

    ''' <summary>
    ''' Removes the slashes from the member-6 date for editing, as Tx10_Enter does.
    ''' </summary>
    Private Sub Tx19_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx19.Enter
        Tx19.ForeColor = Blue
        Tx19.Text = Mid(Tx19.Text, 1, 2) + Mid(Tx19.Text, 4, 2) + Mid(Tx19.Text, 7, 4)
        Tx19.MaxLength = 8
        Tx19.SelectionStart = 0
        Tx19.SelectionLength = Len(Tx19.Text)
    End Sub

    Private Sub Tx19_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx19.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx20.CanFocus = True Then Tx20.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx18.CanFocus = True Then Tx18.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx20.CanFocus = True Then Tx20.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Member-6 birth-date check. Its messages name Member #6, and the missing-name case returns
    ''' focus to Tx18.
    ''' </summary>
    Private Sub Tx19_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx19.Validating
        Tnt6_BD = ""
        If Tx19.Text.Trim = "" Then
            Tx19.ForeColor = Black
        Else
            If Tx19.Text.Trim <> "" And Tnt6.Trim = "" Then
                Tx19.Text = ""
                Tx19.MaxLength = 10
                Tx19.ForeColor = Black
                MsgBox("Member #6 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx18.Focus()
                Exit Sub
            ElseIf Tx19.Text.Trim = "" And Tnt6.Trim = "" Then
                Tx19.Text = ""
                Tx19.MaxLength = 10
                Tx19.ForeColor = Black
            Else
                If Len(Trim(Tx19.Text)) <> 8 Then
                    MsgBox("Member #6 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx19.Text = ""
                    If Tx19.CanFocus = True Then Tx19.Focus()
                    Exit Sub
                End If

                ' The digits are again rearranged year-first: "01011950" becomes "1950,01,01".
                Dim pdob As String = Mid(Tx19.Text, 5, 4) + "," + Mid(Tx19.Text, 1, 2) + "," + Mid(Tx19.Text, 3, 2)
                If IsDate(pdob) = True Then
                    Tnt6_BD = Tx19.Text.Trim
                    Tx19.MaxLength = 10
                    Tx19.Text = Mid(Tx19.Text, 1, 2) + "/" + Mid(Tx19.Text, 3, 2) + "/" + Mid(Tx19.Text, 5, 4)
                    Tx19.ForeColor = Black
                Else
                    MsgBox("Member #6 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx19.Text = ""
                    If Tx19.CanFocus = True Then Tx19.Focus()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tnt6 - Relation"

    Private Sub Tx20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx20.TextChanged
    End Sub

    Private Sub Tx20_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx20.Enter
        Tx20.ForeColor = Blue
        Tx20.MaxLength = 30
        Tx20.SelectionStart = 0
        Tx20.SelectionLength = Len(Tx20.Text)
    End Sub

    ''' <summary>
    ''' Enter and Down leave member 6 for Tx21; Up returns to the birth date Tx19.
    ''' </summary>
    Private Sub Tx20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx20.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx21.CanFocus = True Then Tx21.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx19.CanFocus = True Then Tx19.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx21.CanFocus = True Then Tx21.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Stores member 6's relation without any check.
    ''' </summary>
    Private Sub Tx20_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx20.Validating
        Tnt6_RHead = Tx20.Text.Trim
        Tx20.ForeColor = Black
    End Sub
#End Region

    ''' <summary>
    ''' Tx21 receives focus only from Tx20's key handler here; its TextChanged handler does nothing.
    ''' </summary>
    Private Sub Tx21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx21.TextChanged
    End Sub

End Class
