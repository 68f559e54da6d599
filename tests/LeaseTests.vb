' Drives the lease window as a user would: Lease supplies the form, and PerformClick presses its
' buttons and menu items. Type is given a box, its text and the box that comes next, so the first
' box's leave and validation handling runs. Dialogs and message boxes are answered in advance with
' Answer and AnswerMessage, and their texts are checked after the call that showed them. Each test
' checks the shared variables the form writes, the text it shows and, where a save is involved,
' the rows in the tenant database.
Imports System.IO

''' <summary>
''' Working in the main lease window through its boxes, buttons and dialogs, as a user does.
''' </summary>
Public Class LeaseTests

    <Fact>
    Sub SelectingAProjectLoadsItAndNothingSelectedIsRefused()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' Proj_ID 0 means no project is chosen yet, so an OK without a pick must be
                   ' refused.
                   Proj_ID = 0
                   Dim Told As Func(Of String) = Nothing
                   ' The first OK comes before any pick and brings the refusal; the second follows
                   ' picking the first list entry.
                   Answer(" Project Selection ...", Sub(D)
                                                        Told = AnswerMessage(" Project Selection ...")
                                                        Click(D, "OK")
                                                        CType(Box(D, "ListBox1"), ListBox).SelectedIndex = 0
                                                        Click(D, "OK")
                                                    End Sub)
                   F.Cmd_Proj.PerformClick()
                   Assert.Equal("Project has not been selected!", Told())
                   ' The first entry of the list is project 3, named Test Court in the test data.
                   Assert.Equal(3.0, Proj_ID)
                   Assert.Equal("Test Court", F.Lbl_Proj.Text)
                   Assert.Equal("Test Court LLC", Land_Name)
               End Sub)
    End Sub

    <Fact>
    Sub AMemberBirthDateNeedsTheNameAndARealDate()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' Member 2's name is entered first because a birth date without a name is
                   ' refused, as the Tx10 case below shows.
                   Type(F.Tx6, "Bo Smith", F.Tx7)
                   Type(F.Tx7, "02032004", F.Tx8)
                   Assert.Equal("02032004", Tnt2_BD)
                   ' The variable keeps the eight digits as typed, while the box shows them with
                   ' slashes.
                   Assert.Equal("02/03/2004", F.Tx7.Text)

                   Dim Told As Func(Of String) = AnswerMessage(" Entry Validation ...")
                   ' These digits hold a day that does not exist, so the entry is refused and
                   ' Tnt2_BD is cleared.
                   Type(F.Tx7, "02302004", F.Tx8)
                   Assert.Equal("Member #2 - Birth Date is not a valid date!", Told())
                   Assert.Equal("", Tnt2_BD)

                   Told = AnswerMessage(" Entry Validation ...")
                   ' Tx10 is member 3's birth date box; member 3 has no name, so the date is
                   ' refused and the box is emptied.
                   Type(F.Tx10, "01012000", F.Tx11)
                   Assert.Equal("Member #3 - Name must be filled In!", Told())
                   Assert.Equal("", F.Tx10.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AnAmountIsGroupedOrRefusedWhenNotNumeric()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' The amount is stored as a number and shown grouped with two decimals: 1234.5
                   ' becomes 1,234.50.
                   Type(F.Tx30, "1234.5", F.Tx31)
                   Assert.Equal(1234.5, Bas)
                   Assert.Equal("1,234.50", F.Tx30.Text)
                   ' Going back into the box and on again keeps the grouped amount.
                   F.Tx30.Focus()
                   ' Inside the box the amount shows without grouping for editing; leaving it
                   ' again keeps Bas at 1234.5.
                   Assert.Equal("1234.50", F.Tx30.Text)
                   F.Tx31.Focus()
                   Assert.Equal(1234.5, Bas)
                   ' A grouped entry is accepted too: 1,500 is read as 1500.
                   Type(F.Tx36, "1,500", F.Tx37)
                   Assert.Equal(1500.0, SD)

                   Dim Told As Func(Of String) = AnswerMessage(" Entry Validation ...")
                   Type(F.Tx30, "12a", F.Tx31)
                   Assert.Equal("Basic Rent must be numeric!", Told())
                   ' A refused entry leaves Bas at its last accepted value.
                   Assert.Equal(1234.5, Bas)
               End Sub)
    End Sub

    <Fact>
    Sub TheExecutionDateFillsABlankCommencementDate()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' With no commencement date yet, the execution date also fills AEff_Dt and its
                   ' box Tx44.
                   Type(F.Tx28, "03012027", F.Tx29)
                   Assert.Equal({"03012027", "03012027", "03/01/2027"}, {REff_Dt, AEff_Dt, F.Tx44.Text})
                   ' A later execution date leaves the commencement date alone, because it is no
                   ' longer blank.
                   Type(F.Tx28, "04012027", F.Tx29)
                   Assert.Equal({"04012027", "03012027"}, {REff_Dt, AEff_Dt})
               End Sub)
    End Sub

    <Fact>
    Sub ACalendarPickFillsItsDate()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' Button2 shows the calendar that fills the move-in date and its box Tx50.
                   F.Button2.PerformClick()
                   Assert.True(F.MonthCalendar1.Visible)
                   ' The calendar raises DateSelected when the user clicks a day.
                   Dim Day As New Date(2027, 3, 5)
                   ' OnDateSelected is protected, so it is reached through reflection to raise the
                   ' event without a mouse.
                   GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                       Invoke(F.MonthCalendar1, {New DateRangeEventArgs(Day, Day)})
                   Assert.Equal("03052027", MI_Dt)
                   Assert.Equal("03/05/2027", F.Tx50.Text)
                   ' Picking a day hides the calendar again.
                   Assert.False(F.MonthCalendar1.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub TheRelationshipPickerSetsItsSlotAndCancelLeavesIt()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' Cmd_Tnt9 opens the relationship list for member 9; OK writes the choice to
                   ' both Tnt9_RHead and Tx40.
                   Answer(" Relationship ...", Sub(D)
                                                   CType(Box(D, "ListBox1"), ListBox).SelectedItem = "Dependent"
                                                   Click(D, "OK")
                                               End Sub)
                   F.Cmd_Tnt9.PerformClick()
                   Assert.Equal({"Dependent", "Dependent"}, {Tnt9_RHead, F.Tx40.Text})
                   Assert.Equal(0, Cncl)

                   Answer(" Relationship ...", Sub(D)
                                                   CType(Box(D, "ListBox1"), ListBox).SelectedItem = "Head"
                                                   Click(D, "Cancel")
                                               End Sub)
                   F.Cmd_Tnt9.PerformClick()
                   Assert.Equal({"Dependent", "Dependent"}, {Tnt9_RHead, F.Tx40.Text})
                   ' Cancel sets Cncl to 1 and keeps the earlier relationship, although Head was
                   ' selected in the list.
                   Assert.Equal(1, Cncl)
               End Sub)
    End Sub

    <Fact>
    Sub SavingAddsTheLeaseThenUpdatesItAndClearEmptiesTheScreen()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   FillLease()
                   ' Puts the FillLease values into the boxes before more is typed over them.
                   Fill__Main_Screen()
                   ' Member 4 is entered while slots 2 and 3 are blank; the save moves the name up
                   ' to slot 2.
                   Type(F.Tx12, "Dee Smith", F.Tx13)
                   Type(F.Tx13, "04042004", F.Tx14)
                   Type(F.Tx14, "Dependent", F.Tx15)
                   Dim Told As Func(Of String) = AnswerMessage(" Lease Entry ...")
                   F.Cmd_Save.PerformClick()
                   Assert.Equal("Lease has been Successfully Saved!", Told())
                   ' Member 4 moves up to slot 2 on the screen.
                   Assert.Equal("Dee Smith", F.Tx6.Text)
                   ' The first save into an empty table gives Tnt_ID 1.
                   Assert.Equal({"1|3|12|Dee Smith"}, Sql("WICARHTNTINFO.MDB", "Select Tnt_ID || '|' || Proj_ID || '|' || Unit_No || '|' || Tnt2 From Tnt_Info"))
                   ' After a save the window counts as unchanged.
                   Check_If_Saved()
                   Assert.Equal(0, Save_Chk)

                   Type(F.Tx1, "14", F.Tx2)
                   ' The returned function is not needed; the call only answers the saved notice.
                   AnswerMessage(" Lease Entry ...")
                   F.Cmd_Save.PerformClick()
                   ' Still one row: the second save updated Tnt_ID 1 instead of adding a row.
                   Assert.Equal({"1|14"}, Sql("WICARHTNTINFO.MDB", "Select Tnt_ID || '|' || Unit_No From Tnt_Info"))

                   F.Cmd_Clear.PerformClick()
                   ' Clear empties the boxes, puts back the defaults in Tx5 and Tx27, and resets
                   ' Tnt_ID to 0 so the next save inserts.
                   Assert.Equal({"", "", "HEAD", "12/01/2026"}, {F.Tx1.Text, F.Tx3.Text, F.Tx5.Text, F.Tx27.Text})
                   Assert.Equal(0.0, Tnt_ID)
               End Sub)
    End Sub

    <Fact>
    Sub RetrievingALeaseFillsTheWindow()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   FillLease()
                   Unit_No = "B2"
                   Bas = 512.5
                   ' The saved L_Ver of 1 comes back as Cbo_RL index 1.
                   L_Ver = 1
                   Save_Tnt_Info()
                   ' Clearing the variables and the window first shows that the values below come
                   ' from the database, not from memory.
                   Clr_Tnt_Var()
                   Fill__Main_Screen()
                   Answer(" Tenant Selection ...", Sub(D)
                                                       CType(Box(D, "ListBox1"), ListBox).SelectedIndex = 0
                                                       Click(D, "OK")
                                                   End Sub)
                   F.Cmd_Retrieve.PerformClick()
                   Assert.Equal(1.0, Tnt_ID)
                   ' Amounts come back with two decimals: 512.5 shows as 512.50.
                   Assert.Equal({"B2", "Ann Smith", "01/02/1980", "01/01/2027", "512.50"}, {F.Tx1.Text, F.Tx3.Text, F.Tx4.Text, F.Tx28.Text, F.Tx30.Text})
                   Assert.Equal(1, F.Cbo_RL.SelectedIndex)
                   Assert.True(F.Chk1.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub ImportingALeaseExportFillsTheWindow()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   ' An export holds 54 fields joined by ~~ with a trailing ~~; only the fields
                   ' the checks need are filled.
                   Dim Fields(53) As String
                   For I As Integer = 0 To 53
                       Fields(I) = ""
                   Next
                   Fields(4) = "Ann Smith"
                   Fields(5) = "12 Oak Lane"
                   ' A month and day written with one digit each are shown padded to two digits in
                   ' the window.
                   Fields(8) = "3/1/2027"
                   Fields(11) = "850"
                   ' Field 32 lists the other members separated by commas; each gets its own slot
                   ' with relationship Dependent.
                   Fields(32) = "Bo Smith, Cy Smith"
                   Dim Export As String = Path.Combine(App_Path, "ann.lease")
                   File.WriteAllText(Export, String.Join("~~", Fields) & "~~")
                   ' The open-file dialog is the system's: the file it would return is handed on.
                   Dim Import As Type = GetType(BRANOVO_Lease).Assembly.GetType("BRANOVO.BRANOVO_Import")
                   Dim Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static
                   ' R_Name and Read_File are private shared members, so reflection sets the file
                   ' name and runs the read.
                   Import.GetField("R_Name", Flags).SetValue(Nothing, Export)
                   Clr_Tnt_Var()
                   Import.GetMethod("Read_File", Flags).Invoke(Nothing, Nothing)
                   Fill__Main_Screen()
                   Assert.Equal({"Ann Smith", "Head", "12 Oak Lane", "03/01/2027", "Bo Smith", "Dependent", "Cy Smith"},
                                {F.Tx3.Text, F.Tx5.Text, F.Tx2.Text, F.Tx28.Text, F.Tx6.Text, F.Tx8.Text, F.Tx9.Text})
                   ' Field 11 arrives in FRP as the number 850.
                   Assert.Equal(850.0, FRP)

                   ' A lone member takes the first free slot, after the co-head when there is one.
                   Fields(32) = "Bo Smith"
                   File.WriteAllText(Export, String.Join("~~", Fields) & "~~")
                   Clr_Tnt_Var()
                   Import.GetMethod("Read_File", Flags).Invoke(Nothing, Nothing)
                   Assert.Equal({"Bo Smith", "Dependent", ""}, {Tnt2, Tnt2_RHead, Tnt3})
                   ' Field 50 names a co-head, who takes slot 2 as (Co)Head and pushes the lone
                   ' member down to slot 3.
                   Fields(50) = "Di Smith"
                   File.WriteAllText(Export, String.Join("~~", Fields) & "~~")
                   Clr_Tnt_Var()
                   Import.GetMethod("Read_File", Flags).Invoke(Nothing, Nothing)
                   Assert.Equal({"Di Smith", "(Co)Head", "Bo Smith", "Dependent", ""}, {Tnt2, Tnt2_RHead, Tnt3, Tnt3_RHead, Tnt4})
               End Sub)
    End Sub

    <Fact>
    Sub ClosingWithUnsavedEntriesAsksToSave()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = Lease()
                   FillLease()
                   Fill__Main_Screen()
                   ' Answering Cancel to the save question keeps the window open.
                   Dim Asked As Func(Of String) = AnswerMessage(" Exit ...", "Cancel")
                   F.ExitToolStripMenuItem.PerformClick()
                   Assert.Equal("Do you want to save the changes to this lease?", Asked())
                   Assert.True(F.Visible)

                   ' Yes saves before closing, which brings the saved notice; unit 12 from
                   ' FillLease then appears in the database.
                   AnswerMessage(" Exit ...", "Yes")
                   AnswerMessage(" Lease Entry ...")
                   F.ExitToolStripMenuItem.PerformClick()
                   Assert.False(F.Visible)
                   Assert.Equal({"12"}, Sql("WICARHTNTINFO.MDB", "Select Unit_No From Tnt_Info"))
               End Sub)
    End Sub
End Class
