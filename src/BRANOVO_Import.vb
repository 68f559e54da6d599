Module BRANOVO_Import
    ''' <summary>
    ''' Holds the path chosen in Locate_File. Read_File opens whatever path is held here, and the
    ''' path is set only when the dialog returns OK.
    ''' </summary>
    Private R_Name As String
    ''' <summary>
    ''' Entry point for the import. The file is chosen first. Only when Locate_File leaves
    ''' BRANOVO_Var.Cncl at 0 is the tenant record cleared, refilled by Read_File and shown again, so
    ''' a cancelled dialog leaves the current record and screen as they were.
    ''' </summary>
    Sub Import_Tenant()
        Locate_File()
        If BRANOVO_Var.Cncl = 0 Then
            ' Must run before Read_File. Read_File writes a field only when its delimiter is found
            ' and never touches Tnt3 to Tnt10 once the name list runs out, so any value not reset
            ' here would survive from the tenant shown before. Read_File also tests Tnt2 for blank
            ' to decide where the name list starts.
            BRANOVO_Var.Clr_Tnt_Var()
            Read_File()
            ' Runs only after every field and date has been stored, so the screen is built from
            ' the complete imported record.
            BRANOVO_Verify.Fill__Main_Screen()
        End If
    End Sub
    ''' <summary>
    ''' Parses the whole export as one string of fields separated by "~~", taken strictly by
    ''' position. Each block below finds the first "~~", keeps or drops the text before it, then
    ''' cuts Temp1 down past the delimiter, so adding, removing or reordering a block shifts every
    ''' later field. Dates stay raw text until all fields are read, and the comma-separated member
    ''' list is split last.
    ''' </summary>
    Private Sub Read_File()
        Dim Temp1 As String
        ' Holds the 1-based position returned by InStr, where 0 means no delimiter was found. A
        ' block that gets 0 leaves both its target and Temp1 unchanged, so once one delimiter is
        ' missing every later block finds none either and those fields keep their cleared values.
        Dim Idx As Double = 0
        ' Starts empty, so a file that ends before the member field fills no dependents.
        Dim Tnts As String = ""
        ' The raw date strings start empty, so a date whose field is never reached is converted to
        ' a blank date below rather than left unset.
        Dim REff_dt1 As String = ""
        Dim REnd_dt1 As String = ""
        Dim AEff_dt1 As String = ""
        Dim AEnd_dt1 As String = ""
        Dim Entr_dt1 As String = ""
        ' Shared scratch value for all five date conversions; each conversion overwrites it before
        ' reading it.
        Dim EffD1 As Date
        ' The whole file is read at once, and Using closes the reader before parsing begins; all
        ' parsing works on the in-memory copy in Temp1.
        Using RDr As New System.IO.StreamReader(R_Name)
            Temp1 = RDr.ReadToEnd()
        End Using

        '~~~~~~~~~~~~~~~ Filename - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' The common cut step. Example: with Temp1 = "abc~~def~~", InStr gives 4, so the field
            ' is Mid(Temp1, 1, 3) = "abc" and Mid(Temp1, 6, 10) = "def~~" becomes the new Temp1.
            ' Mid returns only what remains when the requested length runs past the end.
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Landlord - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Fields marked Delete are still consumed so that the fields after them stay in
            ' position; only their text is discarded.
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Landlord Address - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Landlord Address - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Tnt1 - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Text before the delimiter is the head tenant's name.
            BRANOVO_Var.Tnt1 = Mid(Temp1, 1, Idx - 1)
            ' Trimmed first and then cut to 50 characters, so surrounding spaces do not count
            ' toward the limit.
            BRANOVO_Var.Tnt1 = Mid(BRANOVO_Var.Tnt1.Trim, 1, 50)
            ' The relationship is set to Head whenever this field is found, even if the name
            ' itself is blank.
            BRANOVO_Var.Tnt1_RHead = "Head"
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Unit_Add - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            BRANOVO_Var.Unit_Add = Mid(Temp1, 1, Idx - 1)
            ' Cut to 100 characters here. Carriage returns inside the address are replaced with
            ' spaces one for one after all fields are read, so they still count toward this limit
            ' and the length does not change.
            BRANOVO_Var.Unit_Add = Mid(BRANOVO_Var.Unit_Add.Trim, 1, 100)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ City_State_Code - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Rend_Amt_Code - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ REff_Dt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Kept as raw text; it is converted to MMDDYYYY only after every field has been read.
            REff_dt1 = Mid(Temp1, 1, Idx - 1)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ REnd_Dt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            REnd_dt1 = Mid(Temp1, 1, Idx - 1)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Sec dep or amt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Shared numeric pattern: a field that IsNumeric accepts is converted with CDbl, and
            ' anything else, including an empty field, gives 0. Example: "850" gives 850 and ""
            ' gives 0. LRP, MTP, Bas, Note_Rate, AC_Elec, UA and SD are read the same way.
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.FRP = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.FRP = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Last dep or amt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.LRP = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.LRP = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Max Tnts - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.MTP = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.MTP = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Base rent - Keep (added to lease code 04/2017) ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.Bas = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.Bas = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Note rate % - Keep (added to lease code 04/2017) ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.Note_Rate = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.Note_Rate = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Sec_Last_dep - Delete (DLS) ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ A_Elec - Keep - MOVED (added to lease code 04/2017) ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.AC_Elec = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.AC_Elec = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ UA - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.UA = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.UA = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Tnt_fed_tax_i - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Land_fed_tax_i - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Par_no - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' The parking number is kept as text, trimmed and cut to 30 characters.
            BRANOVO_Var.Park_no = Mid(Temp1, 1, Idx - 1)
            BRANOVO_Var.Park_no = Mid(BRANOVO_Var.Park_no.Trim, 1, 30)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Par - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                ' Unlike the other numeric fields, this one uses CInt. CInt rounds halves to the
                ' even whole number ("2.5" gives 2, "3.5" gives 4). It throws OverflowException
                ' for a numeric value outside the Integer range, and that exception propagates out
                ' of Import_Tenant.
                BRANOVO_Var.Park = CInt(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.Park = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ CDS_fl - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ All_inc-fl - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Sysstem_fl - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Page_fl - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ DHA_fl - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Tnts - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' The household member names arrive as one comma-separated string. It is split into
            ' Tnt2 to Tnt10 at the end of this method, once Tnt2 from the co-head field is known.
            Tnts = Mid(Temp1, 1, Idx - 1)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ SD - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            If IsNumeric(Mid(Temp1, 1, Idx - 1)) = True Then
                BRANOVO_Var.SD = CDbl(Mid(Temp1, 1, Idx - 1))
            Else
                BRANOVO_Var.SD = 0
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ LAI - Delete (DLS) ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Storage - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Storage is kept as text, trimmed and cut to 30 characters.
            BRANOVO_Var.Storage = Mid(Temp1, 1, Idx - 1)
            BRANOVO_Var.Storage = Mid(BRANOVO_Var.Storage.Trim, 1, 30)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Last_REnd_dt - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Last_Last_REnd_dt - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Term_code - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Term_punc - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Default_p - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Late_charge_p - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ NSF_code - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Notes - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Other_prov - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Prepared_dt - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ entr_dt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Raw entry date; like the other dates, it is converted after parsing.
            Entr_dt1 = Mid(Temp1, 1, Idx - 1)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ AEFF_dt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            AEff_dt1 = Mid(Temp1, 1, Idx - 1)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ DB - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ P_no - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '----- Tnt2 - Keep _____
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' This field is the co-head, trimmed and cut to 50 characters like the head's name.
            BRANOVO_Var.Tnt2 = Mid(Temp1, 1, Idx - 1)
            BRANOVO_Var.Tnt2 = Mid(BRANOVO_Var.Tnt2.Trim, 1, 50)
            ' Only a non-blank co-head gets the (Co)Head relationship and Tnt2A = 1. A blank one
            ' leaves Tnt2 empty so that the member list below can fill that slot.
            If BRANOVO_Var.Tnt2.Trim <> "" Then
                BRANOVO_Var.Tnt2_RHead = "(Co)Head"
                BRANOVO_Var.Tnt2A = 1
            End If
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ A_Name_us - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ AEnd_dt - Keep ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' Raw agreement end date, read after the co-head field and converted below with the
            ' others.
            AEnd_dt1 = Mid(Temp1, 1, Idx - 1)
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Agent_Add - Delete ~~~~~~~~~~~~~~~
        Idx = InStr(Temp1, "~~", CompareMethod.Text)
        If Idx > 0 Then
            ' The last field read; any text after this delimiter is ignored.
            Temp1 = Mid(Temp1, Idx + 2, Len(Temp1))
        End If

        '~~~~~~~~~~~~~~~ Set all Unit_Add paragraph marks to spaces ~~~~~~~~~~~~~~~
        BRANOVO_Var.Unit_Add = Replace(BRANOVO_Var.Unit_Add, vbCr, " ")

        '~~~~~~~~~~~~~~~ Process Dates ~~~~~~~~~~~~~~~

        '~~~~~~~~~~~~~~~ REff_Dt ~~~~~~~~~~~~~~~
        If REff_dt1.Trim = "" Then
            ' Every date follows the same rule: blank text gives a blank date, text that IsDate
            ' rejects also gives a blank date, and valid text is rebuilt as MMDDYYYY.
            BRANOVO_Var.REff_Dt = ""
        Else
            If IsDate(REff_dt1) = True Then
                ' IsDate and this conversion both follow the current culture settings, so those
                ' settings decide how the day and month order in the file is read.
                EffD1 = CType(REff_dt1, Date)
                BRANOVO_Var.REff_Dt = ""
                ' Month and day are padded to two digits, and the year is appended without
                ' padding. For example, month 3, day 7 and a four-digit year build "03", then
                ' "0307", then eight characters once the year is added.
                BRANOVO_Var.REff_Dt = Format(EffD1.Month, "00")
                BRANOVO_Var.REff_Dt = BRANOVO_Var.REff_Dt + Format(EffD1.Day, "00")
                BRANOVO_Var.REff_Dt = BRANOVO_Var.REff_Dt + CStr(EffD1.Year)
            Else
                ' An unparseable date gives the same blank result as an empty one, so the two
                ' cannot be told apart afterwards.
                BRANOVO_Var.REff_Dt = ""
            End If
        End If

        '~~~~~~~~~~~~~~~ AEff_Dt ~~~~~~~~~~~~~~~
        If AEff_dt1.Trim = "" Then
            BRANOVO_Var.AEff_Dt = ""
        Else
            If IsDate(AEff_dt1) = True Then
                ' Overwriting EffD1 does not affect the REff_Dt text already built. The five
                ' conversions are independent, so their order does not matter.
                EffD1 = CType(AEff_dt1, Date)
                BRANOVO_Var.AEff_Dt = ""
                BRANOVO_Var.AEff_Dt = Format(EffD1.Month, "00")
                BRANOVO_Var.AEff_Dt = BRANOVO_Var.AEff_Dt + Format(EffD1.Day, "00")
                BRANOVO_Var.AEff_Dt = BRANOVO_Var.AEff_Dt + CStr(EffD1.Year)
            Else
                BRANOVO_Var.AEff_Dt = ""
            End If
        End If

        '~~~~~~~~~~~~~~~ REnd_Dt ~~~~~~~~~~~~~~~
        If REnd_dt1.Trim = "" Then
            BRANOVO_Var.REnd_Dt = ""
        Else
            If IsDate(REnd_dt1) = True Then
                EffD1 = CType(REnd_dt1, Date)
                BRANOVO_Var.REnd_Dt = ""
                BRANOVO_Var.REnd_Dt = Format(EffD1.Month, "00")
                BRANOVO_Var.REnd_Dt = BRANOVO_Var.REnd_Dt + Format(EffD1.Day, "00")
                BRANOVO_Var.REnd_Dt = BRANOVO_Var.REnd_Dt + CStr(EffD1.Year)
            Else
                BRANOVO_Var.REnd_Dt = ""
            End If
        End If

        '~~~~~~~~~~~~~~~ AEnd_Dt ~~~~~~~~~~~~~~~
        If AEnd_dt1.Trim = "" Then
            BRANOVO_Var.AEnd_Dt = ""
        Else
            If IsDate(AEnd_dt1) = True Then
                EffD1 = CType(AEnd_dt1, Date)
                BRANOVO_Var.AEnd_Dt = ""
                BRANOVO_Var.AEnd_Dt = Format(EffD1.Month, "00")
                BRANOVO_Var.AEnd_Dt = BRANOVO_Var.AEnd_Dt + Format(EffD1.Day, "00")
                BRANOVO_Var.AEnd_Dt = BRANOVO_Var.AEnd_Dt + CStr(EffD1.Year)
            Else
                BRANOVO_Var.AEnd_Dt = ""
            End If
        End If


        '~~~~~~~~~~~~~~~ Entr_Dt ~~~~~~~~~~~~~~~
        If Entr_dt1.Trim = "" Then
            ' The entry date uses the same blank-or-MMDDYYYY rule as the lease and agreement
            ' dates.
            BRANOVO_Var.Entr_Dt = ""
        Else
            If IsDate(Entr_dt1) = True Then
                EffD1 = CType(Entr_dt1, Date)
                BRANOVO_Var.Entr_Dt = ""
                BRANOVO_Var.Entr_Dt = Format(EffD1.Month, "00")
                BRANOVO_Var.Entr_Dt = BRANOVO_Var.Entr_Dt + Format(EffD1.Day, "00")
                BRANOVO_Var.Entr_Dt = BRANOVO_Var.Entr_Dt + CStr(EffD1.Year)
            Else
                BRANOVO_Var.Entr_Dt = ""
            End If
        End If

        ' An empty member list leaves Tnt2 to Tnt10 as they stand after the co-head field.
        If Tnts.Trim = "" Then

        Else
            '------ Tnt2 ------
            If BRANOVO_Var.Tnt2.Trim = "" Then
                ' The third argument is the comparison mode, not a start position; the search runs
                ' over the trimmed list.
                Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                If Idx > 0 Then
                    ' With no co-head, the first listed member takes the Tnt2 slot as a Dependent,
                    ' so up to nine members (Tnt2 to Tnt10) can be filled in this branch.
                    BRANOVO_Var.Tnt2 = Mid(Tnts.Trim, 1, Idx - 1)
                    BRANOVO_Var.Tnt2 = Mid(BRANOVO_Var.Tnt2.Trim, 1, 50)
                    BRANOVO_Var.Tnt2_RHead = "Dependent"
                    ' Skips the comma and the one character after it, so the list is read as
                    ' comma-space separated. Example: "Ann, Bob, Cy" gives Idx 4 and the name
                    ' "Ann", and the remainder "Bob, Cy" starts at position 6.
                    Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                Else
                    BRANOVO_Var.Tnt2 = Tnts.Trim
                    BRANOVO_Var.Tnt2 = Mid(BRANOVO_Var.Tnt2.Trim, 1, 50)
                    BRANOVO_Var.Tnt2_RHead = "Dependent"
                    Tnts = ""
                End If
                ' Each following slot runs only while text remains. Once a slot takes the last
                ' name, Tnts becomes empty and every later slot is skipped.
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt3 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt3 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt3 = Mid(BRANOVO_Var.Tnt3.Trim, 1, 50)
                        BRANOVO_Var.Tnt3_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        ' No comma is left, so this is the last name: the whole remaining text is
                        ' taken and the list is ended.
                        BRANOVO_Var.Tnt3 = Tnts.Trim
                        BRANOVO_Var.Tnt3 = Mid(BRANOVO_Var.Tnt3.Trim, 1, 50)
                        BRANOVO_Var.Tnt3_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt4 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt4 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt4 = Mid(BRANOVO_Var.Tnt4.Trim, 1, 50)
                        BRANOVO_Var.Tnt4_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt4 = Tnts.Trim
                        BRANOVO_Var.Tnt4 = Mid(BRANOVO_Var.Tnt4.Trim, 1, 50)
                        BRANOVO_Var.Tnt4_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt5 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt5 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt5 = Mid(BRANOVO_Var.Tnt5.Trim, 1, 50)
                        BRANOVO_Var.Tnt5_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt5 = Tnts.Trim
                        BRANOVO_Var.Tnt5 = Mid(BRANOVO_Var.Tnt5.Trim, 1, 50)
                        BRANOVO_Var.Tnt5_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt6 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt6 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt6 = Mid(BRANOVO_Var.Tnt6.Trim, 1, 50)
                        BRANOVO_Var.Tnt6_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt6 = Tnts.Trim
                        BRANOVO_Var.Tnt6 = Mid(BRANOVO_Var.Tnt6.Trim, 1, 50)
                        BRANOVO_Var.Tnt6_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt7 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt7 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt7 = Mid(BRANOVO_Var.Tnt7.Trim, 1, 50)
                        BRANOVO_Var.Tnt7_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt7 = Tnts.Trim
                        BRANOVO_Var.Tnt7 = Mid(BRANOVO_Var.Tnt7.Trim, 1, 50)
                        BRANOVO_Var.Tnt7_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt8 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt8 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt8 = Mid(BRANOVO_Var.Tnt8.Trim, 1, 50)
                        BRANOVO_Var.Tnt8_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt8 = Tnts.Trim
                        BRANOVO_Var.Tnt8 = Mid(BRANOVO_Var.Tnt8.Trim, 1, 50)
                        BRANOVO_Var.Tnt8_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt9 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt9 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt9 = Mid(BRANOVO_Var.Tnt9.Trim, 1, 50)
                        BRANOVO_Var.Tnt9_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt9 = Tnts.Trim
                        BRANOVO_Var.Tnt9 = Mid(BRANOVO_Var.Tnt9.Trim, 1, 50)
                        BRANOVO_Var.Tnt9_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt10 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    ' Tnt10 is the final slot. If the remainder still holds a comma, only the part
                    ' before it is kept, and the names after it are not stored anywhere.
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt10 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt10 = Mid(BRANOVO_Var.Tnt10.Trim, 1, 50)
                        BRANOVO_Var.Tnt10_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt10 = Tnts.Trim
                        BRANOVO_Var.Tnt10 = Mid(BRANOVO_Var.Tnt10.Trim, 1, 50)
                        BRANOVO_Var.Tnt10_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
            Else 'Tnt2 already existed
                ' The co-head already holds Tnt2, so the list starts at Tnt3 and at most eight
                ' members (Tnt3 to Tnt10) are filled.
                Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                If Idx > 0 Then
                    BRANOVO_Var.Tnt3 = Mid(Tnts.Trim, 1, Idx - 1)
                    BRANOVO_Var.Tnt3 = Mid(BRANOVO_Var.Tnt3.Trim, 1, 50)
                    BRANOVO_Var.Tnt3_RHead = "Dependent"
                    ' Same comma-space step as above. The remaining slots then follow the same
                    ' chain as in the branch without a co-head.
                    Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                Else
                    BRANOVO_Var.Tnt3 = Tnts.Trim
                    BRANOVO_Var.Tnt3 = Mid(BRANOVO_Var.Tnt3.Trim, 1, 50)
                    BRANOVO_Var.Tnt3_RHead = "Dependent"
                    Tnts = ""
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt4 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt4 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt4 = Mid(BRANOVO_Var.Tnt4.Trim, 1, 50)
                        BRANOVO_Var.Tnt4_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt4 = Tnts.Trim
                        BRANOVO_Var.Tnt4 = Mid(BRANOVO_Var.Tnt4.Trim, 1, 50)
                        BRANOVO_Var.Tnt4_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt5 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt5 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt5 = Mid(BRANOVO_Var.Tnt5.Trim, 1, 50)
                        BRANOVO_Var.Tnt5_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt5 = Tnts.Trim
                        BRANOVO_Var.Tnt5 = Mid(BRANOVO_Var.Tnt5.Trim, 1, 50)
                        BRANOVO_Var.Tnt5_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt6 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt6 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt6 = Mid(BRANOVO_Var.Tnt6.Trim, 1, 50)
                        BRANOVO_Var.Tnt6_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt6 = Tnts.Trim
                        BRANOVO_Var.Tnt6 = Mid(BRANOVO_Var.Tnt6.Trim, 1, 50)
                        BRANOVO_Var.Tnt6_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt7 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt7 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt7 = Mid(BRANOVO_Var.Tnt7.Trim, 1, 50)
                        BRANOVO_Var.Tnt7_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt7 = Tnts.Trim
                        BRANOVO_Var.Tnt7 = Mid(BRANOVO_Var.Tnt7.Trim, 1, 50)
                        BRANOVO_Var.Tnt7_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt8 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt8 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt8 = Mid(BRANOVO_Var.Tnt8.Trim, 1, 50)
                        BRANOVO_Var.Tnt8_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt8 = Tnts.Trim
                        BRANOVO_Var.Tnt8 = Mid(BRANOVO_Var.Tnt8.Trim, 1, 50)
                        BRANOVO_Var.Tnt8_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt9 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt9 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt9 = Mid(BRANOVO_Var.Tnt9.Trim, 1, 50)
                        BRANOVO_Var.Tnt9_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt9 = Tnts.Trim
                        BRANOVO_Var.Tnt9 = Mid(BRANOVO_Var.Tnt9.Trim, 1, 50)
                        BRANOVO_Var.Tnt9_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
                If Tnts.Trim = "" Then

                Else
                    '------ Tnt10 ------
                    Idx = InStr(Tnts.Trim, ",", CompareMethod.Text)
                    If Idx > 0 Then
                        BRANOVO_Var.Tnt10 = Mid(Tnts.Trim, 1, Idx - 1)
                        BRANOVO_Var.Tnt10 = Mid(BRANOVO_Var.Tnt10.Trim, 1, 50)
                        BRANOVO_Var.Tnt10_RHead = "Dependent"
                        Tnts = Mid(Tnts.Trim, Idx + 2, Len(Tnts.Trim))
                    Else
                        BRANOVO_Var.Tnt10 = Tnts.Trim
                        BRANOVO_Var.Tnt10 = Mid(BRANOVO_Var.Tnt10.Trim, 1, 50)
                        BRANOVO_Var.Tnt10_RHead = "Dependent"
                        Tnts = ""
                    End If
                End If
            End If
        End If
    End Sub

    '================================= Locate_File================================
    Private Sub Locate_File()
        ' Lets the user choose the .lease file and reports the outcome through BRANOVO_Var.Cncl,
        ' which Import_Tenant checks before doing anything else.
        Dim dlg As OpenFileDialog

        dlg = New OpenFileDialog()
        ' Browsing starts at the root of drive C. With RestoreDirectory set to False, the dialog
        ' does not put the previous directory back before it closes.
        dlg.InitialDirectory = "C:\"
        ' Only files with the .lease extension are listed.
        dlg.Filter = "lease files (*.lease)|*.lease"
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = False
        ' Only an OK result records a path; any other result marks the import as cancelled.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Stored for Read_File to open.
                R_Name = dlg.FileName
                BRANOVO_Var.Cncl = 0
            Catch Ex As Exception
            Finally
            End Try
        Else
            ' A value of 1 makes Import_Tenant skip clearing, reading and refreshing, and R_Name
            ' keeps whatever path it held before.
            BRANOVO_Var.Cncl = 1
        End If

    End Sub

End Module
