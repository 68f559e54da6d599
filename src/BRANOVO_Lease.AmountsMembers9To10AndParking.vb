Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Math
Partial Public Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form

#Region "***** 'Setting' Lease Level controls *****"

#Region "--- MTP - Monthly Tenant Rent ---"

    ''' <summary>
    ''' Handles focus, key and validation events for the lease money boxes, two household member
    ''' rows (name, birth date, relationship), the lease commencement and termination dates and the
    ''' parking boxes. Each checked value is copied into a form-level field such as MTP, Tnt9_BD or
    ''' AEnd_Dt. Every box follows one cycle: Enter turns the text blue and strips it to a bare
    ''' editable form, KeyDown moves focus along a fixed chain of boxes, and Validating checks the
    ''' text, stores it and redisplays it formatted in black. Money boxes switch between plain
    ''' two-decimal text while editing and comma-grouped text afterwards, and date boxes switch
    ''' between eight typed digits MMDDYYYY and MM/DD/YYYY. Some handlers change other boxes:
    ''' clearing a member name wipes that member's birth date and relationship, and a valid lease
    ''' date fills Tx28 or Tx29 when that box is still blank.
    ''' </summary>
    Private Sub Tx34_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx34.Enter
        Tx34.ForeColor = Color.Blue
        ' Redisplays the amount as plain two-decimal text with no grouping so it can be typed
        ' over. For example, 850 comes back as 850.00, and an empty box shows 0.00 because Val of
        ' empty text is 0.
        Tx34.Text = Format(Val(Replace(Tx34.Text, ",", "")), "######0.00")
        ' Ten characters are allowed while typing. Validating raises the limit to 12 so the
        ' grouped display fits, as in 1,234,567.89, which is twelve characters long.
        Tx34.MaxLength = 10
        ' Selecting the whole text lets the first keystroke replace the old amount instead of
        ' appending to it.
        Tx34.SelectionStart = 0
        Tx34.SelectionLength = Len(Tx34.Text)
    End Sub

    Private Sub Tx34_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx34.KeyDown
        ' Enter and Down both move on to Tx49, and Up goes back to Tx33. Each CanFocus check
        ' leaves focus where it is when the target box cannot take it.
        If e.KeyCode = Keys.Enter Then
            If Tx49.CanFocus Then
                Tx49.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx33.CanFocus Then
                Tx33.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx49.CanFocus Then
                Tx49.Focus()
            End If
        End If
    End Sub

    Private Sub Tx34_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx34.Validating
        ' An emptied box is treated as zero, so clearing the rent stores 0 instead of failing the
        ' numeric test.
        If Tx34.Text = "" Then Tx34.Text = "0"

        If IsNumeric(Tx34.Text) Then

            ' MTP gets the numeric value before the text is reformatted. Input 850.5 stores 850.5
            ' and then shows as 850.50.
            MTP = CDbl(Tx34.Text)
            Tx34.MaxLength = 12
            ' Adds thousands grouping for display once editing is done; 1234.5 typed in becomes
            ' 1,234.50.
            Tx34.Text = Format(CDbl(Tx34.Text), "#,###,##0.00")
            Tx34.ForeColor = Color.Black

        Else
            ' On non-numeric input MTP is not assigned, so it keeps its earlier value while the
            ' box is reset to 0.00 and focus is sent back for another try.
            MsgBox("Monthly Tenant Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx34.Text = "0.00"
            If Tx34.CanFocus Then
                Tx34.Focus()
            End If
        End If

    End Sub

#End Region

#Region "--- AC_Elec - AC Electicity ---"

    Private Sub Tx35_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx35.TextChanged

    End Sub

    Private Sub Tx35_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx35.Enter
        Tx35.ForeColor = Color.Blue
        ' Uses the same editing cycle as the rent box: plain two-decimal text, ten characters,
        ' whole text selected.
        Tx35.Text = Format(Val(Replace(Tx35.Text, ",", "")), "######0.00")
        Tx35.MaxLength = 10
        Tx35.SelectionStart = 0
        Tx35.SelectionLength = Len(Tx35.Text)
    End Sub

    Private Sub Tx35_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx35.KeyDown
        ' The electricity box sits between Tx32 above and the parking number box Tx46 below.
        If e.KeyCode = Keys.Enter Then
            If Tx46.CanFocus Then
                Tx46.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx32.CanFocus Then
                Tx32.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx46.CanFocus Then
                Tx46.Focus()
            End If
        End If
    End Sub

    Private Sub Tx35_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx35.Validating
        ' A blank entry becomes 0 before the numeric check, the same as the rent box.
        If Tx35.Text = "" Then Tx35.Text = "0"
        If IsNumeric(Tx35.Text) Then

            ' AC_Elec is only updated on numeric input; the error branch below leaves the earlier
            ' value in place.
            AC_Elec = CDbl(Tx35.Text)
            Tx35.MaxLength = 12
            Tx35.Text = Format(CDbl(Tx35.Text), "#,###,##0.00")
            Tx35.ForeColor = Color.Black

        Else
            MsgBox("AC Electicity must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx35.Text = "0.00"
            If Tx35.CanFocus Then
                Tx35.Focus()
            End If
        End If
    End Sub


#End Region

#Region "--- SD - Security Deposit ---"

    Private Sub Tx36_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx36.TextChanged

    End Sub

    Private Sub Tx36_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx36.Enter
        Tx36.ForeColor = Color.Blue
        ' Strips the grouping back to plain two-decimal text for editing, as the other money boxes
        ' do.
        Tx36.Text = Format(Val(Replace(Tx36.Text, ",", "")), "######0.00")
        Tx36.MaxLength = 10
        Tx36.SelectionStart = 0
        Tx36.SelectionLength = Len(Tx36.Text)
    End Sub

    Private Sub Tx36_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx36.KeyDown
        ' The security deposit box moves back to Tx49 on Up and on to Tx30 on Enter or Down.
        If e.KeyCode = Keys.Enter Then
            If Tx30.CanFocus Then
                Tx30.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx49.CanFocus Then
                Tx49.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx30.CanFocus Then
                Tx30.Focus()
            End If
        End If
    End Sub

    Private Sub Tx36_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx36.Validating
        If Tx36.Text = "" Then Tx36.Text = "0"

        If IsNumeric(Tx36.Text) Then

            ' SD is assigned only here, so a rejected entry keeps the previous deposit amount.
            SD = CDbl(Tx36.Text)
            Tx36.MaxLength = 12
            Tx36.Text = Format(CDbl(Tx36.Text), "#,###,##0.00")
            Tx36.ForeColor = Color.Black

        Else
            MsgBox("Security Deposit must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx36.Text = "0.00"
            If Tx36.CanFocus Then
                Tx36.Focus()
            End If
        End If
    End Sub

#End Region

#Region "--- FRP - First Rent Payment ---"

    Private Sub Tx37_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx37.TextChanged

    End Sub

    Private Sub Tx37_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx37.Enter
        Tx37.ForeColor = Color.Blue
        Tx37.Text = Format(Val(Replace(Tx37.Text, ",", "")), "######0.00")
        Tx37.MaxLength = 10
        Tx37.SelectionStart = 0
        Tx37.SelectionLength = Len(Tx37.Text)
    End Sub

    Private Sub Tx37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx37.KeyDown
        ' The first rent payment box moves on to Tx33 on Enter or Down and back to Tx29 on Up.
        If e.KeyCode = Keys.Enter Then
            If Tx33.CanFocus Then
                Tx33.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx29.CanFocus Then
                Tx29.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx33.CanFocus Then
                Tx33.Focus()
            End If
        End If
    End Sub

    Private Sub Tx37_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx37.Validating
        If Tx37.Text = "" Then Tx37.Text = "0"

        If IsNumeric(Tx37.Text) Then

            ' FRP takes the plain number; the grouped text that follows is display only.
            FRP = CDbl(Tx37.Text)
            Tx37.MaxLength = 12
            Tx37.Text = Format(CDbl(Tx37.Text), "#,###,##0.00")
            Tx37.ForeColor = Color.Black

        Else
            MsgBox("First Rent Payment must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx37.Text = "0.00"
            If Tx37.CanFocus Then
                Tx37.Focus()
            End If
        End If
    End Sub

#End Region

#End Region

#Region "***** 'Setting' Tenant Level #9 - Name *****"

    Private Sub Tx38_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx38.TextChanged

    End Sub

    Private Sub Tx38_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx38.Enter
        ' Names are not reformatted on entry; they are free text of up to 50 characters.
        Tx38.ForeColor = Color.Blue
        Tx38.MaxLength = 50
        Tx38.SelectionStart = 0
        Tx38.SelectionLength = Len(Tx38.Text)
    End Sub

    Private Sub Tx38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx38.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx39.CanFocus Then
                Tx39.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx26.CanFocus Then
                Tx26.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx39.CanFocus Then
                Tx39.Focus()
            End If
        End If
    End Sub

    Private Sub Tx38_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx38.Validating
        ' A blank or whitespace-only name removes member 9 entirely. The name, birth-date and
        ' relationship fields are emptied along with the Tx39 and Tx40 boxes, so no date or
        ' relationship is left without a name.
        If Tx38.Text.Trim = "" Then

            Tnt9 = ""
            Tx39.Text = ""
            Tnt9_BD = ""
            Tx40.Text = ""
            Tnt9_RHead = ""

        Else

            ' Stored trimmed, so the later checks against Tnt9.Trim see an empty string only when
            ' no name was typed.
            Tnt9 = Tx38.Text.Trim

        End If
        Tx38.ForeColor = Color.Black
    End Sub

#End Region

#Region "***** 'Setting' Tenant Level #9 - BirthDate *****"

    Private Sub Tx39_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx39.TextChanged

    End Sub

    Private Sub Tx39_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx39.Enter
        Tx39.ForeColor = Color.Blue
        ' Removes the slashes by taking characters 1-2, 4-5 and 7-10, so 03/15/2020 becomes
        ' 03152020. An empty box stays empty because Mid of empty text is empty.
        Tx39.Text = Mid(Tx39.Text, 1, 2) & Mid(Tx39.Text, 4, 2) & Mid(Tx39.Text, 7, 4)
        ' Allows eight digits in MMDDYYYY form while typing; Validating sets the limit back to 10
        ' for the slashed display.
        Tx39.MaxLength = 8
        Tx39.SelectionStart = 0
        Tx39.SelectionLength = Len(Tx39.Text)
    End Sub

    Private Sub Tx39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx39.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx40.CanFocus Then
                Tx40.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx38.CanFocus Then
                Tx38.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx40.CanFocus Then
                Tx40.Focus()
            End If
        End If
    End Sub

    Private Sub Tx39_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx39.Validating
        ' Cleared first, so every branch except the valid-date one leaves Tnt9_BD empty.
        Tnt9_BD = ""
        ' Branch order matters: an empty box is accepted as no date, then a date with no member
        ' name is refused, then a wrong length is refused, and only then is the calendar test run.
        If Tx39.Text.Trim = "" Then
            Tx39.ForeColor = Color.Black
        ElseIf Tx39.Text.Trim <> "" And Tnt9.Trim = "" Then
            Tx39.Text = ""
            Tx39.MaxLength = 10
            Tx39.ForeColor = Color.Black
            MsgBox("Member #9 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx38.Focus()
        ElseIf Tx39.Text.Trim = "" And Tnt9.Trim = "" Then
            Tx39.Text = ""
            Tx39.MaxLength = 10
            Tx39.ForeColor = Color.Black
        ElseIf Len(Trim(Tx39.Text)) <> 8 Then
            MsgBox("Member #9 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx39.Text = ""
            If Tx39.CanFocus Then
                Tx39.Focus()
            End If
        ElseIf IsDate(Mid(Tx39.Text, 5, 4) & "," & Mid(Tx39.Text, 1, 2) & "," & Mid(Tx39.Text, 3, 2)) Then
            ' Stores the bare eight digits, not the slashed text that ends up in the box.
            Tnt9_BD = Tx39.Text.Trim
            Tx39.MaxLength = 10
            ' Reinserts slashes for display, so 03152020 becomes 03/15/2020, which the Enter
            ' handler strips again on the next visit.
            Tx39.Text = Mid(Tx39.Text, 1, 2) & "/" & Mid(Tx39.Text, 3, 2) & "/" & Mid(Tx39.Text, 5, 4)
            Tx39.ForeColor = Color.Black
        Else
            MsgBox("Member #9 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx39.Text = ""
            If Tx39.CanFocus Then
                Tx39.Focus()
            End If
        End If
    End Sub

#End Region

#Region "***** 'Setting' Tenant Level #9 - Relationship to Head *****"

    Private Sub Tx40_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx40.TextChanged

    End Sub

    Private Sub Tx40_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx40.Enter
        Tx40.ForeColor = Color.Blue
        Tx40.MaxLength = 30
        Tx40.SelectionStart = 0
        Tx40.SelectionLength = Len(Tx40.Text)
    End Sub

    Private Sub Tx40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx40.KeyDown
        ' The relationship box leads on to the member 10 name box Tx41 and back up to the birth
        ' date Tx39.
        If e.KeyCode = Keys.Enter Then
            If Tx41.CanFocus Then
                Tx41.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx39.CanFocus Then
                Tx39.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx41.CanFocus Then
                Tx41.Focus()
            End If
        End If
    End Sub

    Private Sub Tx40_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx40.Validating

        ' The relationship is stored whenever the box loses focus, with no check that a member
        ' name exists.
        Tnt9_RHead = Tx40.Text.Trim
        Tx40.ForeColor = Color.Black
    End Sub

#End Region

#Region "***** 'Setting' Tenant Level #10 - Name *****"

    Private Sub Tx41_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx41.TextChanged

    End Sub

    Private Sub Tx41_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx41.Enter
        Tx41.ForeColor = Color.Blue
        Tx41.MaxLength = 50
        Tx41.SelectionStart = 0
        Tx41.SelectionLength = Len(Tx41.Text)
    End Sub

    Private Sub Tx41_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx41.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The member 10 name box moves on to its birth date Tx42 on Enter or Down and back to
            ' Tx40 on Up.
            If Tx42.CanFocus Then
                Tx42.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx40.CanFocus Then
                Tx40.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx42.CanFocus Then
                Tx42.Focus()
            End If
        End If
    End Sub

    Private Sub Tx41_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx41.Validating
        ' Follows the same rule as member 9: a blank name clears Tnt10, Tnt10_BD and Tnt10_RHead
        ' and empties the Tx42 and Tx43 boxes.
        If Tx41.Text.Trim = "" Then
            Tnt10 = ""
            Tx42.Text = ""
            Tnt10_BD = ""
            Tx43.Text = ""
            Tnt10_RHead = ""
        Else
            Tnt10 = Tx41.Text.Trim
        End If
        Tx41.ForeColor = Color.Black
    End Sub

#End Region

#Region "***** 'Setting' Tenant Level #10 - Birth Date *****"

    Private Sub Tx42_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx42.TextChanged

    End Sub

    Private Sub Tx42_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx42.Enter
        Tx42.ForeColor = Color.Blue
        ' Converts MM/DD/YYYY back to eight bare digits for editing, as the member 9 birth date
        ' does.
        Tx42.Text = Mid(Tx42.Text, 1, 2) & Mid(Tx42.Text, 4, 2) & Mid(Tx42.Text, 7, 4)
        Tx42.MaxLength = 8
        Tx42.SelectionStart = 0
        Tx42.SelectionLength = Len(Tx42.Text)
    End Sub

    Private Sub Tx42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx42.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx43.CanFocus Then
                Tx43.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx41.CanFocus Then
                Tx41.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx43.CanFocus Then
                Tx43.Focus()
            End If
        End If
    End Sub

    Private Sub Tx42_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx42.Validating
        ' Starts empty so only a fully valid date below leaves a value in Tnt10_BD.
        Tnt10_BD = ""
        If Tx42.Text.Trim = "" Then
            Tx42.ForeColor = Color.Black
        ElseIf Tx42.Text.Trim <> "" And Tnt10.Trim = "" Then
            Tx42.Text = ""
            Tx42.MaxLength = 10
            Tx42.ForeColor = Color.Black
            MsgBox("Member #10 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx41.Focus()
        ElseIf Tx42.Text.Trim = "" And Tnt10.Trim = "" Then
            Tx42.Text = ""
            Tx42.MaxLength = 10
            Tx42.ForeColor = Color.Black
        ElseIf Len(Trim(Tx42.Text)) <> 8 Then
            MsgBox("Member #10 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx42.Text = ""
            If Tx42.CanFocus Then
                Tx42.Focus()
            End If
        ElseIf IsDate(Mid(Tx42.Text, 5, 4) & "," & Mid(Tx42.Text, 1, 2) & "," & Mid(Tx42.Text, 3, 2)) Then
            ' Keeps the MMDDYYYY digits; the slashed form exists only in the box text.
            Tnt10_BD = Tx42.Text.Trim
            Tx42.MaxLength = 10
            Tx42.Text = Mid(Tx42.Text, 1, 2) & "/" & Mid(Tx42.Text, 3, 2) & "/" & Mid(Tx42.Text, 5, 4)
            Tx42.ForeColor = Color.Black
        Else
            MsgBox("Member #10 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx42.Text = ""
            If Tx42.CanFocus Then
                Tx42.Focus()
            End If
        End If
    End Sub

#End Region

#Region "***** 'Setting' Tenant Level #10 - Relationship to Head *****"

    Private Sub Tx43_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx43.TextChanged

    End Sub

    Private Sub Tx43_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx43.Enter
        Tx43.ForeColor = Color.Blue
        Tx43.MaxLength = 30
        Tx43.SelectionStart = 0
        Tx43.SelectionLength = Len(Tx43.Text)
    End Sub

    Private Sub Tx43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx43.KeyDown
        ' The last member box hands off to Tx27 on Enter or Down, leaving the member rows.
        If e.KeyCode = Keys.Enter Then
            If Tx27.CanFocus Then
                Tx27.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx42.CanFocus Then
                Tx42.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx27.CanFocus Then
                Tx27.Focus()
            End If
        End If
    End Sub

    Private Sub Tx43_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx43.Validating

        ' Stored trimmed, even when member 10 has no name.
        Tnt10_RHead = Tx43.Text.Trim

        Tx43.ForeColor = Color.Black
    End Sub

#End Region

#Region "***** 'Setting' Lease Level #2 - Commencement Date *****"

    Private Sub Tx44_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx44.TextChanged

    End Sub

    Private Sub Tx44_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx44.Enter
        Tx44.ForeColor = Color.Blue
        ' Uses the same slash-stripping as the birth-date boxes: 07/01/2021 becomes 07012021 for
        ' editing.
        Tx44.Text = Mid(Tx44.Text, 1, 2) & Mid(Tx44.Text, 4, 2) & Mid(Tx44.Text, 7, 4)
        Tx44.MaxLength = 8
        Tx44.SelectionStart = 0
        Tx44.SelectionLength = Len(Tx44.Text)
    End Sub

    Private Sub Tx44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx44.KeyDown
        ' The commencement date sits between Tx27 above and the termination date Tx45 below.
        If e.KeyCode = Keys.Enter Then
            If Tx45.CanFocus Then
                Tx45.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx27.CanFocus Then
                Tx27.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx45.CanFocus Then
                Tx45.Focus()
            End If
        End If
    End Sub

    Private Sub Tx44_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx44.Validating
        ' A blank commencement date is allowed and clears AEff_Dt without showing a message.
        If Tx44.Text.Trim = "" Then
            AEff_Dt = ""
            Tx44.ForeColor = Color.Black
        Else
            ' Both the calendar test and the eight-character length must pass; And evaluates both
            ' sides. A short entry such as 701202 fails on length.
            If IsDate(Mid(Tx44.Text, 5, 4) & "," & Mid(Tx44.Text, 1, 2) & "," & Mid(Tx44.Text, 3, 2)) And Len(Trim(Tx44.Text)) = 8 Then
                ' AEff_Dt keeps the bare MMDDYYYY digits, e.g. 07012021.
                AEff_Dt = Tx44.Text.Trim
                ' Copies the commencement date into Tx28 and REff_Dt only when Tx28 is still
                ' blank, so a date already typed there is never overwritten.
                If Tx28.Text.Trim = "" Then
                    REff_Dt = Tx44.Text.Trim
                    Tx28.Text = Mid(Tx44.Text, 1, 2) & "/" & Mid(Tx44.Text, 3, 2) & "/" & Mid(Tx44.Text, 5, 4)
                End If
                Tx44.MaxLength = 10
                ' Slashes are added only after the copy above, because the Mid positions there
                ' expect the unslashed digits.
                Tx44.Text = Mid(Tx44.Text, 1, 2) & "/" & Mid(Tx44.Text, 3, 2) & "/" & Mid(Tx44.Text, 5, 4)
                Tx44.ForeColor = Color.Black
            Else
                ' On an invalid date the box is emptied but AEff_Dt is not assigned, so it keeps
                ' whatever it held before.
                MsgBox("Lease Commencement Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx44.Text = ""
                If Tx44.CanFocus Then
                    Tx44.Focus()
                End If
            End If
        End If
    End Sub

#End Region

#Region "***** 'Setting' Lease Level #2 - Termination Date *****"

    Private Sub Tx45_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx45.TextChanged

    End Sub

    Private Sub Tx45_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx45.Enter
        Tx45.ForeColor = Color.Blue
        ' Strips slashes for editing, as the commencement date does.
        Tx45.Text = Mid(Tx45.Text, 1, 2) & Mid(Tx45.Text, 4, 2) & Mid(Tx45.Text, 7, 4)
        Tx45.MaxLength = 8
        Tx45.SelectionStart = 0
        Tx45.SelectionLength = Len(Tx45.Text)
    End Sub

    Private Sub Tx45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx45.KeyDown
        ' The termination date leads on to Tx50 and back up to the commencement date Tx44.
        If e.KeyCode = Keys.Enter Then
            If Tx50.CanFocus Then
                Tx50.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx44.CanFocus Then
                Tx44.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx50.CanFocus Then
                Tx50.Focus()
            End If
        End If
    End Sub

    Private Sub Tx45_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx45.Validating
        ' A blank termination date clears AEnd_Dt and is accepted.
        If Tx45.Text.Trim = "" Then
            AEnd_Dt = ""
            Tx45.ForeColor = Color.Black
        Else
            ' Uses the same two-part check as the commencement date: a calendar-valid
            ' year,month,day string and exactly eight characters.
            If IsDate(Mid(Tx45.Text, 5, 4) & "," & Mid(Tx45.Text, 1, 2) & "," & Mid(Tx45.Text, 3, 2)) And Len(Trim(Tx45.Text)) = 8 Then
                AEnd_Dt = Tx45.Text.Trim
                ' Fills Tx29 and REnd_Dt from the termination date only while Tx29 is blank; an
                ' existing value there is left alone.
                If Tx29.Text.Trim = "" Then
                    REnd_Dt = Tx45.Text.Trim
                    Tx29.Text = Mid(Tx45.Text, 1, 2) & "/" & Mid(Tx45.Text, 3, 2) & "/" & Mid(Tx45.Text, 5, 4)
                End If

                Tx45.MaxLength = 10
                ' Slashed display is applied last so the copy above still works on bare digits.
                Tx45.Text = Mid(Tx45.Text, 1, 2) & "/" & Mid(Tx45.Text, 3, 2) & "/" & Mid(Tx45.Text, 5, 4)
                Tx45.ForeColor = Color.Black
            Else
                MsgBox("New Termination Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx45.Text = ""
                If Tx45.CanFocus Then
                    Tx45.Focus()
                End If
            End If
        End If
    End Sub

#End Region

#Region "***** 'Setting' Lease Level #2 - Parking Number *****"

    Private Sub Tx46_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx46.TextChanged

    End Sub

    Private Sub Tx46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx46.KeyDown
        ' The parking number box goes back up to the electricity box Tx35 and on to the parking
        ' spaces box Tx47.
        If e.KeyCode = Keys.Enter Then
            If Tx47.CanFocus Then
                Tx47.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx35.CanFocus Then
                Tx35.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx47.CanFocus Then
                Tx47.Focus()
            End If
        End If
    End Sub

    Private Sub Tx46_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx46.Validating
        ' Stored exactly as typed, with no trimming or checking, so leading or trailing spaces are
        ' kept in Park_no.
        Park_no = Tx46.Text
        Tx46.ForeColor = Color.Black
    End Sub

#End Region

#Region "***** 'Setting' Lease Level #2 - Parking Spaces *****"

    Private Sub Tx47_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx47.TextChanged

    End Sub

    Private Sub Tx47_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx47.Enter
        Tx47.ForeColor = Color.Blue
        ' Shows the count as a whole number; a blank box shows 0 because Val of empty text is 0.
        Tx47.Text = Format(Val(Tx47.Text), "##0")
        ' Three digits are allowed, so the largest count that can be typed is 999.
        Tx47.MaxLength = 3
        Tx47.SelectionStart = 0
        Tx47.SelectionLength = Len(Tx47.Text)
    End Sub

    Private Sub Tx47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx47.KeyDown
        ' Parking spaces moves back to Tx46 on Up and on to Tx48 on Enter or Down.
        If e.KeyCode = Keys.Enter Then
            If Tx48.CanFocus Then
                Tx48.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Tx46.CanFocus Then
                Tx46.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Tx48.CanFocus Then
                Tx48.Focus()
            End If
        End If
    End Sub

    Private Sub Tx47_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx47.Validating

        ' A blank entry is treated as zero before the numeric test.
        If Tx47.Text = "" Then Tx47.Text = "0"

        If IsNumeric(Tx47.Text) Then

            ' CInt rounds a fractional entry, so 2.6 is stored as 3 in Park, and formatting with 0
            ' shows the same rounded 3.
            Park = CInt(Val(Tx47.Text))
            Tx47.MaxLength = 3
            Tx47.Text = Format(Val(Tx47.Text), "0")
            Tx47.ForeColor = Color.Black

        Else

            MsgBox("Number of Vehicles must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx47.Text = "0.00"
            If Tx47.CanFocus Then
                Tx47.Focus()
            End If

        End If
    End Sub

#End Region

#Region "******* NOT in Use? *******"
    Private Sub Tx48_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx48.TextChanged

    End Sub
#End Region

End Class
