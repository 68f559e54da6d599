' Tests the program's data handling through its shared module variables and the database files in
' a fresh folder from NewAppPath. Each test runs inside Ui.Run. It sets up Answer or AnswerMessage
' for the dialogs it expects, then calls the program routine. It then checks both the shared
' variables and the rows that Sql reads back. The dialog handlers find boxes by control name and
' buttons by their text, so renaming a control or a caption breaks these tests. The program keeps
' its state in shared variables, so each test first sets the ones it relies on, such as Proj_ID,
' Tnt_ID or R_FHA.
Imports System.IO

''' <summary>
''' Keeping the program's data: first-run setup, project edits, tenant saves and
''' deletes, and the checks that guard a save or an exit.
''' </summary>
Public Class DataTests

    <Fact>
    Sub FirstRunSetupWritesTheSystemRowThatLaterStartsRead()
        Ui.Run(Sub()
                   Dim Dir As String = NewAppPath()
                   ' Cancel leaves no system file, so the next start asks again.
                   Answer(" Initial Setup ...", Sub(F) Click(F, "Cancel"))
                   Get_Sys_Info()
                   ' Only the system file must be absent after Cancel; the tenant database is
                   ' expected in the folder either way.
                   Assert.False(File.Exists(Path.Combine(Dir, "WICARHSYS.MDB")))
                   Assert.True(File.Exists(Path.Combine(Dir, "WICARHTNTINFO.MDB")))

                   Answer(" Initial Setup ...", Sub(F)
                                                    ' The name is typed with spaces around it, and the
                                                    ' saved row below holds it trimmed.
                                                    CType(F.Controls("Tx1"), TextBox).Text = " LAN-7 "
                                                    CType(F.Controls("Chk_FHA"), CheckBox).Checked = True
                                                    Click(F, "OK")
                                                End Sub)
                   Get_Sys_Info()
                   ' The checked FHA box is stored as 1; joining LAN and FHA into one string lets
                   ' a single Equal check both columns.
                   Assert.Equal({"LAN-7|1"}, Sql("WICARHSYS.MDB", "Select LAN || '|' || FHA From Sys_Info"))

                   ' Cancelling setup again must not lose what was saved, so LAN and R_FHA still
                   ' hold the values from the system row.
                   Answer(" Initial Setup ...", Sub(F) Click(F, "Cancel"))
                   Get_Sys_Info()
                   Assert.Equal("LAN-7", LAN)
                   Assert.Equal(1, R_FHA)
               End Sub)
    End Sub

    <Fact>
    Sub EditingAProjectWritesItsRowWithNAForBlanks()
        Ui.Run(Sub()
                   NewAppPath()
                   ' Seeds one project whose Manager must survive the edit, since the dialog below
                   ' fills only the landlord and address boxes.
                   Sql("PROJECTINFO.MDB", "Insert Into Proj (ID, P_Nm, P_CSZ, Manager) Values (3, 'Oak Court', 'Town, ST 00000', 'Old Manager')")
                   ' Zero in Proj_ID and Old_ID means no project is selected; with R_FHA at 0 the
                   ' FHA box Tx7 is expected to be hidden.
                   Proj_ID = 0
                   Old_ID = 0
                   R_FHA = 0
                   ' Starts True so the assertion fails if the project information handler never
                   ' runs.
                   Dim FhaShown As Boolean = True
                   Answer(" Project Information ...", Sub(F)
                                                          FhaShown = Box(F, "Tx7").Visible
                                                          ' Tx1 gets padding and Tx2 only a space; the stored
                                                          ' row shows the first trimmed and the second written
                                                          ' as NA.
                                                          Box(F, "Tx1").Text = "  Smith  "
                                                          Box(F, "Tx2").Text = " "
                                                          Click(F, "OK")
                                                      End Sub)
                   ' The list handler opens the edit dialog that the handler above answers, then
                   ' Cancel closes the list.
                   Answer(" Project Selection ...", Sub(F)
                                                        CType(Box(F, "ListBox1"), ListBox).SelectedIndex = 0
                                                        Click(F, "Edit Project Information")
                                                        Click(F, "Cancel")
                                                    End Sub)
                   Global.BRANOVO.My.MyProject.Forms.BRANOVO_ProjSel.ShowDialog()
                   Assert.False(FhaShown)
                   Assert.Equal({"Smith|NA|Old Manager"}, Sql("PROJECTINFO.MDB", "Select Landlord || '|' || Land_Address || '|' || Manager From Proj"))
                   ' Cancel in the project list puts back the project that was selected before.
                   Assert.Equal(0.0, Proj_ID)
                   Assert.Equal({"", ""}, {Proj_Name, Land_Name})
               End Sub)
    End Sub

    <Fact>
    Sub SavingAddsTheNextTenantThenUpdatesIt()
        Ui.Run(Sub()
                   Dim Dir As String = NewAppPath()
                   ' File.Copy without overwrite throws if the .MDB already exists, so the fresh
                   ' folder must not hold one.
                   File.Copy(Path.Combine(Dir, "WICARHTNTINFO.M03"), Path.Combine(Dir, "WICARHTNTINFO.MDB"))
                   ' A row with Tnt_ID 41 under another project shows the new ID is one past the
                   ' largest in the whole table, not per project: 41 + 1 = 42.
                   Sql("WICARHTNTINFO.MDB", "Insert Into Tnt_Info (Tnt_ID, Proj_ID, Unit_No) Values (41, 9, '1')")
                   Proj_ID = 3
                   FillLease()
                   Bas = 512.5
                   ' Tnt_ID 0 marks an unsaved tenant, so this save inserts.
                   Tnt_ID = 0
                   Save_Tnt_Info()
                   Assert.Equal(42.0, Tnt_ID)
                   Assert.Equal({"3|12|Ann Smith|512.5"}, Sql("WICARHTNTINFO.MDB", "Select Proj_ID || '|' || Unit_No || '|' || Tnt1 || '|' || Bas From Tnt_Info Where Tnt_ID = 42"))

                   Unit_No = "14"
                   ' With Tnt_ID now 42 the save changes row 42 in place; there are still two rows
                   ' and row 41 is untouched.
                   Save_Tnt_Info()
                   Assert.Equal({"41|1", "42|14"}, Sql("WICARHTNTINFO.MDB", "Select Tnt_ID || '|' || Unit_No From Tnt_Info Order By Tnt_ID"))
               End Sub)
    End Sub

    <Fact>
    Sub DeletingATenantRemovesItsRowAndListEntry()
        Ui.Run(Sub()
                   Dim Dir As String = NewAppPath()
                   File.Copy(Path.Combine(Dir, "WICARHTNTINFO.M03"), Path.Combine(Dir, "WICARHTNTINFO.MDB"))
                   ' Two tenants under project 3 and one under project 4, so the list for project
                   ' 3 holds two entries.
                   Sql("WICARHTNTINFO.MDB", "Insert Into Tnt_Info (Tnt_ID, Proj_ID, Unit_No, Tnt1, R_Lease_Eff) Values " &
                       "(1, 3, 'A1', 'Ann', '01012027'), (2, 3, 'B2', 'Bob', '01012027'), (3, 4, 'A1', 'Cy', '01012027')")
                   Proj_ID = 3
                   Dim Before, After As Integer
                   ' The message texts are read through these functions only after the dialog has
                   ' closed.
                   Dim Asked As Func(Of String) = Nothing, Told As Func(Of String) = Nothing
                   Answer(" Tenant Selection ...", Sub(F)
                                                       Dim List As ListBox = CType(Box(F, "ListBox1"), ListBox)
                                                       Before = List.Items.Count
                                                       List.SelectedIndex = 0
                                                       ' Both message answers are set before Delete is
                                                       ' clicked: Yes for the confirmation, no named button
                                                       ' for the notice.
                                                       Asked = AnswerMessage(" Delete ...", "Yes")
                                                       Told = AnswerMessage(" Tenant Selection ...")
                                                       Click(F, "Delete")
                                                       After = List.Items.Count
                                                       Click(F, "Cancel")
                                                   End Sub)
                   Global.BRANOVO.My.MyProject.Forms.BRANOVO_TntSel.ShowDialog()
                   Assert.Equal(2, Before)
                   Assert.Equal(1, After)
                   Assert.Equal("Are you sure you want to delete this entry?", Asked())
                   Assert.Equal("Tenant has been Successfully Deleted!", Told())
                   ' Row 1 was the first entry in project 3's list; rows 2 and 3 remain, including
                   ' the other project's.
                   Assert.Equal({"2", "3"}, Sql("WICARHTNTINFO.MDB", "Select Tnt_ID From Tnt_Info Order By Tnt_ID"))
               End Sub)
    End Sub

    <Fact>
    Sub VarifyInfoRefusesMissingEntriesAndCompactsTheHousehold()
        Ui.Run(Sub()
                   ' Each case starts from FillLease and spoils one field, so the message names
                   ' just that field.
                   FillLease()
                   ' A unit number made only of a space counts as not entered.
                   Unit_No = " "
                   Dim Told As Func(Of String) = AnswerMessage(" Entry Validation ...")
                   Varify_Info()
                   ' Cncl of 1 marks a refused check.
                   Assert.Equal(1, Cncl)
                   Assert.Equal("Unit Number has not been entered!", Told())

                   FillLease()
                   ' Naming member 3 without a birth date is refused.
                   Tnt3 = "Bo"
                   Told = AnswerMessage(" Entry Validation ...")
                   Varify_Info()
                   Assert.Equal(1, Cncl)
                   Assert.Equal("Member 3 Birth Date has not been entered!", Told())

                   ' Named members move up past the blank slots; a date beside a blank name is dropped.
                   FillLease()
                   ' Tnt2 stays blank, so this date is dropped; afterwards Tnt2_BD holds member
                   ' 3's date instead.
                   Tnt2_BD = "05052005"
                   Tnt3 = "Bo" : Tnt3_BD = "03032003" : Tnt3_RHead = "Dependent"
                   ' Tnt7A is still 1 after the names move up, although slot 7 is emptied.
                   Tnt7 = "Cy" : Tnt7_BD = "07072007" : Tnt7_RHead = "Dependent" : Tnt7A = 1
                   Varify_Info()
                   Assert.Equal(0, Cncl)
                   ' Worked through: slot 2 is blank, so Bo moves from 3 to 2 and Cy from 7 to 3,
                   ' leaving slot 7 empty.
                   Assert.Equal({"Bo", "03032003", "Cy", "07072007", "", ""}, {Tnt2, Tnt2_BD, Tnt3, Tnt3_BD, Tnt7, Tnt7_BD})
                   Assert.Equal(1, Tnt7A)
               End Sub)
    End Sub

    <Fact>
    Sub CheckIfSavedSeesAChangeButNotSpacesAlone()
        Ui.Run(Sub()
                   Clr_Tnt_Var()
                   ' With no entry date and a unit number of spaces only, nothing counts as
                   ' changed, so Save_Chk stays 0.
                   Entr_Dt = ""
                   Unit_No = "  "
                   Check_If_Saved()
                   Assert.Equal(0, Save_Chk)
                   ' A relationship alone, without a name, is enough to mark the lease as changed.
                   Tnt5_RHead = "Dependent"
                   Check_If_Saved()
                   Assert.Equal(1, Save_Chk)
               End Sub)
    End Sub
End Class
