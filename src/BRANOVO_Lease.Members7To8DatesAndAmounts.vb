Imports System.ComponentModel

Partial Public Class BRANOVO_Lease
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Every box turns blue while it has focus and back to black once its Validating handler accepts
   ''' the entry. Selecting the whole text lets the first keystroke replace the old value.
   ''' </summary>
   Private Sub Tx21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx21.Enter
      Tx21.ForeColor = Color.Blue ' entry color
      ' Fifty characters for a member's name.
      Tx21.MaxLength = 50 ' entry length
      Tx21.SelectionStart = 0
      Tx21.SelectionLength = Len(Tx21.Text)
   End Sub

   ''' <summary>
   ''' Enter and Down both move forward and Up moves back. The CanFocus test leaves focus where it
   ''' is when the target box is disabled or hidden. The KeyDown handlers below use this same
   ''' pattern and chain Tx20, Tx21, Tx22, Tx23, Tx24, Tx25, Tx26 and then Tx38.
   ''' </summary>
   Private Sub Tx21_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx21.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx22.CanFocus = True Then Tx22.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx20.CanFocus = True Then Tx20.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx22.CanFocus = True Then Tx22.Focus() : Exit Sub
      End If
   End Sub

   ''' <summary>
   ''' Copies the trimmed name into Tnt7, which Tx22_Validating reads to decide whether a birth date
   ''' may be kept.
   ''' </summary>
   Private Sub Tx21_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx21.Validating

      ' A blank name, including whitespace only, also clears member #7's birth date and Tnt7_RHead
      ' text, in both the boxes and the stored values, so no dependent data outlives the name.
      If Tx21.Text.Trim = "" Then
         Tnt7 = ""
         Tx22.Text = "" : Tnt7_BD = "" : Tx23.Text = "" : Tnt7_RHead = ""
      Else
         Tnt7 = Tx21.Text.Trim
      End If

      Tx21.ForeColor = Color.Black ' entry color

   End Sub

   Private Sub Tx22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx22.TextChanged

   End Sub

   ''' <summary>
   ''' Dates are shown as mm/dd/yyyy but edited as bare digits. On entry the slashes are dropped by
   ''' taking characters 1-2, 4-5 and 7-10.
   ''' </summary>
   Private Sub Tx22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx22.Enter
      Tx22.ForeColor = Color.Blue ' entry color
      ' Example: "07/04/1985" becomes "07041985". An empty box stays empty.
      Tx22.Text = Mid(Tx22.Text, 1, 2) & Mid(Tx22.Text, 4, 2) & Mid(Tx22.Text, 7, 4)
      ' Limits typing to eight characters, the length of mmddyyyy.
      Tx22.MaxLength = 8 ' entry length
      Tx22.SelectionStart = 0
      Tx22.SelectionLength = Len(Tx22.Text)
   End Sub

   Private Sub Tx22_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx22.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx23.CanFocus = True Then Tx23.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx21.CanFocus = True Then Tx21.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx23.CanFocus = True Then Tx23.Focus() : Exit Sub
      End If
   End Sub

   ''' <summary>
   ''' Validates member #7's birth date, keeps the raw digits in Tnt7_BD and shows them with
   ''' slashes. Tnt7_BD is cleared first, so an empty, refused or name-less entry leaves it empty,
   ''' and only an accepted date sets it again.
   ''' </summary>
   Private Sub Tx22_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx22.Validating
      Tnt7_BD = ""

      ' An empty box is accepted as no date, with no name required.
      If Tx22.Text.Trim = "" Then
         Tx22.ForeColor = Color.Black ' entry color
         Exit Sub ' no date
      End If

      ' A date without a name is refused: the box is cleared and focus goes back to Tx21. Tnt7 is
      ' the value Tx21_Validating last stored, not Tx21's current text.
      If Tx22.Text.Trim <> "" And Tnt7.Trim = "" Then
         Tx22.Text = "" : Tx22.MaxLength = 10 : Tx22.ForeColor = Color.Black
         MsgBox("Member #7 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx21.Focus() : Exit Sub
      ElseIf Tx22.Text.Trim = "" And Tnt7.Trim = "" Then
         Tx22.Text = "" : Tx22.MaxLength = 10 : Tx22.ForeColor = Color.Black ' entry color
      ElseIf Len(Trim(Tx22.Text)) <> 8 Then '' 8 numeric
         MsgBox("Member #7 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx22.Text = ""
         If Tx22.CanFocus = True Then Tx22.Focus() : Exit Sub
      Else

         ' The digits are rearranged as year, month and day with commas between them for IsDate:
         ' "07041985" gives "1985,07,04".
         Dim YDate As String = Mid(Tx22.Text, 5, 4) & "," & Mid(Tx22.Text, 1, 2) & "," & Mid(Tx22.Text, 3, 2)

         ' A date that cannot exist is caught here: "02302020" gives "2020,02,30", which is not a
         ' date.
         If IsDate(YDate) = True Then
            ' Tnt7_BD keeps the eight digits without slashes. Only the box shows mm/dd/yyyy.
            Tnt7_BD = Tx22.Text.Trim
            ' Raised back to ten to match the slashed form, which is two characters longer.
            Tx22.MaxLength = 10
            ' Inserts slashes after characters 2 and 4: "07041985" becomes "07/04/1985", the form
            ' that Tx22_Enter strips again.
            Tx22.Text = Mid(Tx22.Text, 1, 2) & "/" & Mid(Tx22.Text, 3, 2) & "/" & Mid(Tx22.Text, 5, 4)
            Tx22.ForeColor = Color.Black ' entry color
         Else
            MsgBox("Member #7 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx22.Text = ""
            If Tx22.CanFocus = True Then Tx22.Focus() : Exit Sub
         End If

      End If

   End Sub

   Private Sub Tx23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx23.TextChanged

   End Sub

   Private Sub Tx23_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx23.Enter
      Tx23.ForeColor = Color.Blue ' entry color
      ' Thirty characters for the Tnt7_RHead text, against fifty for the name.
      Tx23.MaxLength = 30 ' entry length
      Tx23.SelectionStart = 0
      Tx23.SelectionLength = Len(Tx23.Text)
   End Sub

   Private Sub Tx23_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx23.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx24.CanFocus = True Then Tx24.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx22.CanFocus = True Then Tx22.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx24.CanFocus = True Then Tx24.Focus() : Exit Sub
      End If
   End Sub

   ''' <summary>
   ''' Stores the trimmed text as typed, empty included. Unlike the birth date, it makes no name
   ''' check.
   ''' </summary>
   Private Sub Tx23_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx23.Validating
      Tnt7_RHead = Tx23.Text.Trim

      Tx23.ForeColor = Color.Black ' entry color
   End Sub

   Private Sub Tx24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx24.TextChanged

   End Sub

   ''' <summary>
   ''' Member #8's name box, set up like Tx21.
   ''' </summary>
   Private Sub Tx24_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx24.Enter
      Tx24.ForeColor = Color.Blue ' entry color
      Tx24.MaxLength = 50 ' entry length
      Tx24.SelectionStart = 0
      Tx24.SelectionLength = Len(Tx24.Text)
   End Sub

   Private Sub Tx24_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx24.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx25.CanFocus = True Then Tx25.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx23.CanFocus = True Then Tx23.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx25.CanFocus = True Then Tx25.Focus() : Exit Sub
      End If
   End Sub

   ''' <summary>
   ''' Works like Tx21_Validating for member #8. A blank name clears Tx25, Tx26, Tnt8_BD and
   ''' Tnt8_RHead. Otherwise Tnt8 gets the trimmed name that Tx25_Validating checks.
   ''' </summary>
   Private Sub Tx24_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx24.Validating
      If Tx24.Text.Trim = "" Then
         Tnt8 = ""
         Tx25.Text = "" : Tnt8_BD = ""
         Tx26.Text = "" : Tnt8_RHead = ""
      Else
         Tnt8 = Tx24.Text.Trim
      End If

      Tx24.ForeColor = Color.Black ' entry color
   End Sub

   Private Sub Tx25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx25.TextChanged

   End Sub

   Private Sub Tx25_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx25.Enter
      Tx25.ForeColor = Color.Blue ' entry color
      ' Strips the slashes the same way Tx22_Enter does.
      Tx25.Text = Mid(Tx25.Text, 1, 2) & Mid(Tx25.Text, 4, 2) & Mid(Tx25.Text, 7, 4)
      Tx25.MaxLength = 8 ' entry length
      Tx25.SelectionStart = 0
      Tx25.SelectionLength = Len(Tx25.Text)
   End Sub

   Private Sub Tx25_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx25.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx26.CanFocus = True Then Tx26.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx24.CanFocus = True Then Tx24.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx26.CanFocus = True Then Tx26.Focus() : Exit Sub
      End If
   End Sub

   ''' <summary>
   ''' Works like Tx22_Validating for member #8. It depends on Tnt8 from Tx24_Validating in the same
   ''' way and keeps the raw digits in Tnt8_BD.
   ''' </summary>
   Private Sub Tx25_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx25.Validating
      Tnt8_BD = ""

      If Tx25.Text.Trim = "" Then
         Tx25.ForeColor = Color.Black ' entry color
         Exit Sub ' no date
      End If

      If Tx25.Text.Trim <> "" And Tnt8.Trim = "" Then
         Tx25.Text = "" : Tx25.MaxLength = 10 : Tx25.ForeColor = Color.Black
         MsgBox("Member #8 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx24.Focus() : Exit Sub
      ElseIf Tx25.Text.Trim = "" And Tnt8.Trim = "" Then
         Tx25.Text = "" : Tx25.MaxLength = 10 : Tx25.ForeColor = Color.Black ' entry color
      ElseIf Len(Trim(Tx25.Text)) <> 8 Then '' 8 numeric
         MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx25.Text = ""
         If Tx25.CanFocus = True Then Tx25.Focus() : Exit Sub
      Else

         ' Example: "12311999" is checked as "1999,12,31" and, if accepted, shown as "12/31/1999".
         Dim YDate As String = Mid(Tx25.Text, 5, 4) & "," & Mid(Tx25.Text, 1, 2) & "," & Mid(Tx25.Text, 3, 2)

         If IsDate(YDate) = True Then
            Tnt8_BD = Tx25.Text.Trim
            Tx25.MaxLength = 10
            Tx25.Text = Mid(Tx25.Text, 1, 2) & "/" & Mid(Tx25.Text, 3, 2) & "/" & Mid(Tx25.Text, 5, 4)
            Tx25.ForeColor = Color.Black ' entry color
         Else
            MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx25.Text = ""
            If Tx25.CanFocus = True Then Tx25.Focus() : Exit Sub
         End If

      End If

   End Sub

   Private Sub Tx26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx26.TextChanged

   End Sub

   Private Sub Tx26_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx26.Enter
      Tx26.ForeColor = Color.Blue ' entry color
      Tx26.MaxLength = 30 ' entry length
      Tx26.SelectionStart = 0
      Tx26.SelectionLength = Len(Tx26.Text)
   End Sub

   Private Sub Tx26_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx26.KeyDown
      If e.KeyCode = Keys.Enter Then
         ' After member #8's last box, Enter and Down leave this group for Tx38.
         If Tx38.CanFocus = True Then Tx38.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx25.CanFocus = True Then Tx25.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx38.CanFocus = True Then Tx38.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx26_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx26.Validating
      ' Stored trimmed and as typed, with no dependency on Tnt8.
      Tnt8_RHead = Tx26.Text.Trim
      Tx26.ForeColor = Color.Black ' entry color
   End Sub

   Private Sub Tx27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx27.TextChanged

   End Sub

   Private Sub Tx27_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx27.Enter
      Tx27.ForeColor = Color.Blue ' entry color
      ' Strips slashes for editing, as the birth-date boxes do.
      Tx27.Text = Mid(Tx27.Text, 1, 2) & Mid(Tx27.Text, 4, 2) & Mid(Tx27.Text, 7, 4)
      Tx27.MaxLength = 8 ' entry length
      Tx27.SelectionStart = 0
      Tx27.SelectionLength = Len(Tx27.Text)
   End Sub

   Private Sub Tx27_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx27.KeyDown
      If e.KeyCode = Keys.Enter Then
         ' Tx27 sits between Tx43 above and Tx44 below in the key order.
         If Tx44.CanFocus = True Then Tx44.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx43.CanFocus = True Then Tx43.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx44.CanFocus = True Then Tx44.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx27_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx27.Validating
      ' This date depends on no name. An empty box clears Entr_Dt, and anything else must pass
      ' both the date test and the eight-character test.
      If Tx27.Text.Trim = "" Then
         Entr_Dt = ""
         Tx27.ForeColor = Color.Black
      Else
         ' Built before the length is checked. A short entry such as "0704" yields incomplete
         ' pieces, and the length test below still refuses it.
         Dim YDate As String = Mid(Tx27.Text, 5, 4) & "," & Mid(Tx27.Text, 1, 2) & "," & Mid(Tx27.Text, 3, 2)

         If IsDate(YDate) = True And Len(Trim(Tx27.Text)) = 8 Then '' 8 numeric
            ' Entr_Dt keeps the eight raw digits, for example "01152020", while the box shows
            ' "01/15/2020".
            Entr_Dt = Tx27.Text.Trim
            Tx27.MaxLength = 10 '' 10 chars
            Tx27.Text = Mid(Tx27.Text, 1, 2) & "/" & Mid(Tx27.Text, 3, 2) & "/" & Mid(Tx27.Text, 5, 4)
            Tx27.ForeColor = Color.Black ' entry color
         Else
            MsgBox("Date Entered is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' A refused date clears the box and returns focus. Entr_Dt is not assigned on this
            ' path.
            Tx27.Text = "" : If Tx27.CanFocus = True Then Tx27.Focus() : Exit Sub
         End If
      End If
   End Sub

   Private Sub Tx28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx28.TextChanged

   End Sub

   Private Sub Tx28_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx28.Enter
      Tx28.ForeColor = Color.Blue ' entry color
      ' Strips slashes for editing.
      Tx28.Text = Mid(Tx28.Text, 1, 2) & Mid(Tx28.Text, 4, 2) & Mid(Tx28.Text, 7, 4)
      Tx28.MaxLength = 8 ' entry length
      Tx28.SelectionStart = 0
      Tx28.SelectionLength = Len(Tx28.Text)
   End Sub

   Private Sub Tx28_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx28.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx29.CanFocus = True Then Tx29.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         ' Tx28 follows Tx50 and precedes Tx29.
         If Tx50.CanFocus = True Then Tx50.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx29.CanFocus = True Then Tx29.Focus() : Exit Sub
      End If

   End Sub

   Private Sub Tx28_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx28.Validating
      ' Validates the execution date into REff_Dt. When Tx44 is still blank, it also fills Tx44
      ' with the same date.
      If Tx28.Text.Trim = "" Then
         REff_Dt = ""
         Tx28.ForeColor = Color.Black
      Else

         Dim YDate As String = Mid(Tx28.Text, 5, 4) & "," & Mid(Tx28.Text, 1, 2) & "," & Mid(Tx28.Text, 3, 2)

         If IsDate(YDate) = True And Len(Trim(Tx28.Text)) = 8 Then '' 8 numeric
            REff_Dt = Tx28.Text.Trim
            ' The copy to AEff_Dt and Tx44 happens only while Tx44 is empty, so a date already
            ' there is never overwritten. It runs before Tx28 is given slashes, so Mid reads the
            ' raw digits at positions 1, 3 and 5. Example: "03012021" puts "03012021" in AEff_Dt
            ' and "03/01/2021" in Tx44.
            If Tx44.Text.Trim = "" Then AEff_Dt = Tx28.Text.Trim : Tx44.Text = Mid(Tx28.Text, 1, 2) & "/" & Mid(Tx28.Text, 3, 2) & "/" & Mid(Tx28.Text, 5, 4)
            Tx28.MaxLength = 10
            ' Slashes are added last. Doing it before the copy above would shift the positions Mid
            ' reads.
            Tx28.Text = Mid(Tx28.Text, 1, 2) & "/" & Mid(Tx28.Text, 3, 2) & "/" & Mid(Tx28.Text, 5, 4)
            Tx28.ForeColor = Color.Black ' entry color
         Else
            MsgBox("Execution Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx28.Text = "" : If Tx28.CanFocus = True Then Tx28.Focus() : Exit Sub
         End If
      End If

   End Sub

   Private Sub Tx29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx29.TextChanged

   End Sub

   Private Sub Tx29_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx29.Enter
      Tx29.ForeColor = Color.Blue ' entry color
      Tx29.Text = Mid(Tx29.Text, 1, 2) & Mid(Tx29.Text, 4, 2) & Mid(Tx29.Text, 7, 4)
      Tx29.MaxLength = 8 ' entry length
      Tx29.SelectionStart = 0
      Tx29.SelectionLength = Len(Tx29.Text)
   End Sub

   Private Sub Tx29_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx29.KeyDown
      If e.KeyCode = Keys.Enter Then
         ' Enter and Down go from Tx29 to Tx37.
         If Tx37.CanFocus = True Then Tx37.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx28.CanFocus = True Then Tx28.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx37.CanFocus = True Then Tx37.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx29_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx29.Validating
      ' Handles the termination date like Tx28, but stores REnd_Dt and fills AEnd_Dt and Tx45
      ' instead.
      If Tx29.Text.Trim = "" Then
         REnd_Dt = ""
         Tx29.ForeColor = Color.Black
      Else
         Dim YDate As String = Mid(Tx29.Text, 5, 4) & "," & Mid(Tx29.Text, 1, 2) & "," & Mid(Tx29.Text, 3, 2)

         If IsDate(YDate) = True And Len(Trim(Tx29.Text)) = 8 Then '' 8 numeric
            REnd_Dt = Tx29.Text.Trim
            ' Only a blank Tx45 is filled, so an entry already there wins. The copy reads the
            ' digits before Tx29 is reformatted on the lines below.
            If Tx45.Text.Trim = "" Then AEnd_Dt = Tx29.Text.Trim : Tx45.Text = Mid(Tx29.Text, 1, 2) & "/" & Mid(Tx29.Text, 3, 2) & "/" & Mid(Tx29.Text, 5, 4)
            Tx29.MaxLength = 10
            Tx29.Text = Mid(Tx29.Text, 1, 2) & "/" & Mid(Tx29.Text, 3, 2) & "/" & Mid(Tx29.Text, 5, 4)
            Tx29.ForeColor = Color.Black ' entry color
         Else
            MsgBox("Termination Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx29.Text = "" : If Tx29.CanFocus = True Then Tx29.Focus() : Exit Sub
         End If
      End If
   End Sub

   Private Sub Tx30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx30.TextChanged

   End Sub

   Private Sub Tx30_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx30.Enter
      Tx30.ForeColor = Color.Blue ' entry color
      ' Amounts are edited without group separators. The commas are dropped, the text goes through
      ' Val and is rewritten with two decimals: "1,234.50" becomes "1234.50" and an empty box
      ' becomes "0.00".
      Tx30.Text = Format(Val(Replace(Tx30.Text, ",", "")), "######0.00") ' format
      ' Ten characters fits the longest ungrouped value the pattern produces, such as
      ' "1234567.89".
      Tx30.MaxLength = 10 ' entry length
      Tx30.SelectionStart = 0
      Tx30.SelectionLength = Len(Tx30.Text)
   End Sub

   Private Sub Tx30_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx30.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx31.CanFocus = True Then Tx31.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         ' Tx30 sits between Tx36 above and Tx31 below.
         If Tx36.CanFocus = True Then Tx36.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx31.CanFocus = True Then Tx31.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx30_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx30.Validating
      ' Validates the basic rent into Bas. An empty box counts as zero rather than an error.
      If Tx30.Text = "" Then
         Tx30.Text = "0"
      End If

      ' On success Bas takes the numeric value and the box is regrouped: "1234.5" gives Bas 1234.5
      ' and shows "1,234.50".
      If IsNumeric(Tx30.Text) = True Then
         Bas = CDbl(Tx30.Text)
         ' Twelve characters holds the grouped form, such as "1,234,567.89".
         Tx30.MaxLength = 12
         Tx30.Text = Format(CDbl(Tx30.Text), "#,###,##0.00") ' format
         Tx30.ForeColor = Color.Black ' entry color
      Else
         ' A non-numeric entry shows a message, resets the box to "0.00" and returns focus,
         ' without assigning Bas.
         MsgBox("Basic Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx30.Text = "0.00"
         If Tx30.CanFocus = True Then Tx30.Focus() : Exit Sub
      End If

   End Sub

   Private Sub Tx31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx31.TextChanged

   End Sub

   Private Sub Tx31_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx31.Enter
      Tx31.ForeColor = Color.Blue ' entry color
      ' Uses the same Val-and-format step as Tx30_Enter.
      Tx31.Text = Format(Val(Replace(Tx31.Text, ",", "")), "######0.00") ' format
      Tx31.MaxLength = 10 ' entry length
      Tx31.SelectionStart = 0
      Tx31.SelectionLength = Len(Tx31.Text)
   End Sub

   Private Sub Tx31_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx31.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx32.CanFocus = True Then Tx32.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx30.CanFocus = True Then Tx30.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx32.CanFocus = True Then Tx32.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx31_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx31.Validating
      ' Validates the note rate into Note_Rate. Like the basic rent, an empty box counts as zero
      ' and the box shows a grouped two-decimal value.
      If Tx31.Text = "" Then Tx31.Text = "0"

      If IsNumeric(Tx31.Text) = True Then
         Note_Rate = CDbl(Tx31.Text)
         Tx31.MaxLength = 12
         Tx31.Text = Format(CDbl(Tx31.Text), "#,###,##0.00") ' format
         Tx31.ForeColor = Color.Black ' entry color
      Else
         MsgBox("Note Rate Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         ' A non-numeric entry leaves Note_Rate unchanged and shows "0.00".
         Tx31.Text = "0.00"
         If Tx31.CanFocus = True Then Tx31.Focus() : Exit Sub
      End If

   End Sub

   Private Sub Tx32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx32.TextChanged

   End Sub

   Private Sub Tx32_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx32.Enter
      Tx32.ForeColor = Color.Blue ' entry color
      ' Uses the same Val-and-format step as Tx30_Enter.
      Tx32.Text = Format(Val(Replace(Tx32.Text, ",", "")), "######0.00") ' format
      Tx32.MaxLength = 10 ' entry length
      Tx32.SelectionStart = 0
      Tx32.SelectionLength = Len(Tx32.Text)
   End Sub

   Private Sub Tx32_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx32.KeyDown
      If e.KeyCode = Keys.Enter Then
         ' Enter and Down jump from Tx32 to Tx35 rather than to Tx33.
         If Tx35.CanFocus = True Then Tx35.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         If Tx31.CanFocus = True Then Tx31.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx35.CanFocus = True Then Tx35.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx32_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx32.Validating
      ' Validates the utility allowance into UA under the Tx30 rules. A non-numeric entry resets
      ' the box to "0.00" and leaves UA unchanged.
      If Tx32.Text = "" Then Tx32.Text = "0"

      If IsNumeric(Tx32.Text) = True Then
         UA = CDbl(Tx32.Text)
         Tx32.MaxLength = 12
         Tx32.Text = Format(CDbl(Tx32.Text), "#,###,##0.00") ' format
         Tx32.ForeColor = Color.Black ' entry color
      Else
         MsgBox("Utility Allowance must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx32.Text = "0.00"
         If Tx32.CanFocus = True Then Tx32.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx33_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx33.TextChanged

   End Sub

   Private Sub Tx33_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx33.Enter
      Tx33.ForeColor = Color.Blue ' entry color
      ' Uses the same Val-and-format step as Tx30_Enter.
      Tx33.Text = Format(Val(Replace(Tx33.Text, ",", "")), "######0.00") ' format
      Tx33.MaxLength = 10 ' entry length
      Tx33.SelectionStart = 0
      Tx33.SelectionLength = Len(Tx33.Text)
   End Sub

   Private Sub Tx33_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx33.KeyDown
      If e.KeyCode = Keys.Enter Then
         If Tx34.CanFocus = True Then Tx34.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Up Then
         ' Tx33 is reached from Tx37 and leads to Tx34.
         If Tx37.CanFocus = True Then Tx37.Focus() : Exit Sub
      ElseIf e.KeyCode = Keys.Down Then
         If Tx34.CanFocus = True Then Tx34.Focus() : Exit Sub
      End If
   End Sub

   Private Sub Tx33_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx33.Validating
      ' Validates the last payment into LRP under the Tx30 rules: an empty box becomes "0", LRP
      ' becomes 0 and the box shows "0.00".
      If Tx33.Text = "" Then Tx33.Text = "0"

      If IsNumeric(Tx33.Text) = True Then
         ' Example: "75" gives LRP 75 and then shows as "75.00".
         LRP = CDbl(Tx33.Text)
         Tx33.MaxLength = 12
         Tx33.Text = Format(CDbl(Tx33.Text), "#,###,##0.00") ' format
         Tx33.ForeColor = Color.Black ' entry color
      Else
         MsgBox("Last Rent Payment must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
         Tx33.Text = "0.00"
         If Tx33.CanFocus = True Then Tx33.Focus() : Exit Sub
      End If

   End Sub

   Private Sub Tx34_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx34.TextChanged

   End Sub
End Class
