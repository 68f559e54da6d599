Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Every member is Public in a Module, so one copy exists for the whole process and any form can
''' read or overwrite it; values persist across forms and records until something assigns or clears
''' them.
''' </summary>
Module BRANOVO_Var
    '================Frm_main.vb
    '================Reports
    Public CryRpt As New ReportDocument
    ''' <summary>
    ''' Both table references start as Nothing because there is no New, and they must be assigned
    ''' from a loaded report before use.
    ''' </summary>
    Public CrTables As CrystalDecisions.CrystalReports.Engine.Tables
    Public CrTable As CrystalDecisions.CrystalReports.Engine.Table
    ''' <summary>
    ''' These logon objects are single shared instances, so connection values set up for one report
    ''' carry over to the next unless they are set again.
    ''' </summary>
    Public CrTableLogonInfos As New TableLogOnInfos
    Public CrTableLogonInfo As New TableLogOnInfo
    Public CrConnectionInfo As New ConnectionInfo

    '================Frm Keys
    Public Frm As Integer
    '================
    Public App_Path As String
    ''' <summary>
    ''' Integer flags like this one start at 0 at module load; no routine shown here resets them.
    ''' </summary>
    Public Setup As Integer
    Public Save_Chk As Integer
    '===========Program Ver Nos
    Public P_Ver1 As String
    Public P_Ver2 As String
    Public LAN As String
    Public Eff_Dt As String
    '================Checks--Current(C) Vs Archive(A) and User Entry Vs Report
    Public C_Act As Integer
    Public C_Ent As Integer
    '==============

    '=============================Project Variables
    Public Cert_ID As String
    Public FHA As String
    ''' <summary>
    ''' The project key is held as a Double, as Tnt_ID and Old_ID are.
    ''' </summary>
    Public Proj_ID As Double
    Public Proj_Name As String
    Public P_Add As String
    Public P_CSZ As String
    Public Land_Name As String
    Public Land_Add As String
    Public Land_CSZ As String
    Public Emerg_Fon As String
    Public G_Add As String
    Public Manager As String
    Public Man_Add As String
    Public Per_Prop As String
    Public Land_Serv As String
    Public Land_Util As String
    Public Late_Pay As String
    Public Res_Util As String
    Public Util_Sep As String
    Public Util_All As String
    ''' <summary>
    ''' The four option values are the only numeric project fields that Clr_Proj_Var resets to 0.
    ''' </summary>
    Public Opt1 As Double
    Public Opt2 As Double
    Public Opt3 As Double
    Public Opt4 As Double

    '===========Tenant Variables
    Public Tnt_ID As Double
    Public Unit_No As String
    Public Unit_Add As String
    Public Entr_Dt As String
    Public AEff_Dt As String
    Public AEnd_Dt As String
    Public REff_Dt As String
    Public REnd_Dt As String
    Public MI_Dt As String
    Public L_Ver As Integer
    Public FRP As Double
    Public LRP As Double
    Public MTP As Double
    Public HUD As Double
    Public SD As Double
    Public Bas As Double
    Public Note_Rate As Double
    Public UA As Double
    Public AC_Elec As Double
    Public Park As Integer
    Public Park_no As String
    Public Storage As String
    ''' <summary>
    ''' The household is held in ten fixed slots, each split across four parallel fields with the
    ''' same number, so moving or removing a member means touching all four names for that slot.
    ''' </summary>
    Public Tnt1 As String
    Public Tnt2 As String
    Public Tnt3 As String
    Public Tnt4 As String
    Public Tnt5 As String
    Public Tnt6 As String
    Public Tnt7 As String
    Public Tnt8 As String
    Public Tnt9 As String
    Public Tnt10 As String
    Public Tnt1A As Integer
    Public Tnt2A As Integer
    Public Tnt3A As Integer
    Public Tnt4A As Integer
    Public Tnt5A As Integer
    Public Tnt6A As Integer
    Public Tnt7A As Integer
    Public Tnt8A As Integer
    Public Tnt9A As Integer
    Public Tnt10A As Integer
    Public Tnt1_BD As String
    Public Tnt2_BD As String
    Public Tnt3_BD As String
    Public Tnt4_BD As String
    Public Tnt5_BD As String
    Public Tnt6_BD As String
    Public Tnt7_BD As String
    Public Tnt8_BD As String
    Public Tnt9_BD As String
    Public Tnt10_BD As String
    Public Tnt1_RHead As String
    Public Tnt2_RHead As String
    Public Tnt3_RHead As String
    Public Tnt4_RHead As String
    Public Tnt5_RHead As String
    Public Tnt6_RHead As String
    Public Tnt7_RHead As String
    Public Tnt8_RHead As String
    Public Tnt9_RHead As String
    Public Tnt10_RHead As String


    '===========Temp(T) Tenant Variables
    Public T_Unit_No As String
    Public T_Unit_Add As String
    Public T_Entr_Dt As String
    Public T_AEff_Dt As String
    Public T_AEnd_Dt As String
    Public T_REff_Dt As String
    Public T_REnd_Dt As String
    Public T_MI_Dt As String
    Public T_L_Ver As Integer
    Public T_FRP As Double
    Public T_LRP As Double
    Public T_MTP As Double
    Public T_HUD As Double
    Public T_SD As Double
    Public T_Bas As Double
    Public T_Note_Rate As Double
    Public T_UA As Double
    Public T_AC_Elec As Double
    Public T_Park As Integer
    Public T_Park_no As String
    Public T_Storage As String
    Public T_Tnt1 As String
    Public T_Tnt2 As String
    Public T_Tnt3 As String
    Public T_Tnt4 As String
    Public T_Tnt5 As String
    Public T_Tnt6 As String
    Public T_Tnt7 As String
    Public T_Tnt8 As String
    Public T_Tnt9 As String
    Public T_Tnt10 As String
    Public T_Tnt1A As Integer
    Public T_Tnt2A As Integer
    Public T_Tnt3A As Integer
    Public T_Tnt4A As Integer
    Public T_Tnt5A As Integer
    Public T_Tnt6A As Integer
    Public T_Tnt7A As Integer
    Public T_Tnt8A As Integer
    Public T_Tnt9A As Integer
    Public T_Tnt10A As Integer
    Public T_Tnt1_BD As String
    Public T_Tnt2_BD As String
    Public T_Tnt3_BD As String
    Public T_Tnt4_BD As String
    Public T_Tnt5_BD As String
    Public T_Tnt6_BD As String
    Public T_Tnt7_BD As String
    Public T_Tnt8_BD As String
    Public T_Tnt9_BD As String
    Public T_Tnt10_BD As String
    Public T_Tnt1_RHead As String
    Public T_Tnt2_RHead As String
    Public T_Tnt3_RHead As String
    Public T_Tnt4_RHead As String
    Public T_Tnt5_RHead As String
    Public T_Tnt6_RHead As String
    Public T_Tnt7_RHead As String
    Public T_Tnt8_RHead As String
    Public T_Tnt9_RHead As String
    Public T_Tnt10_RHead As String

    '=============================
    Public Cncl As Integer
    Public Old_ID As Double
    '======================Report forms
    Public Des As Integer
    Public Copies As Integer
    Public Rpt_Name As String
    Public Rpt_MDB As String
    Public Sql As String
    ''' <summary>
    ''' These are compile-time constants whose type is inferred as Integer from the literal, so
    ''' unlike the fields around them no code can reassign them.
    ''' </summary>
    Public Const Key_P = 38
    Public Const Key_N = 40
    Public Const Key_L = 37
    Public Const Key_R = 39
    '=====================Report Summary
    Public R_FHA As Integer
    ''' <summary>
    ''' Only three Integer slots exist for report tenant fields, so a report summary can point at no
    ''' more than three of them.
    ''' </summary>
    Public R_Num1 As Integer '1st Tenant Field in Report
    Public R_Num2 As Integer '2nd Tenant Field in Report
    Public R_Num3 As Integer '3rd Tenant Field in Report
    '======================
    '=======================
    Sub Clr_Proj_Var()
        Proj_Name = ""
        FHA = ""
        P_Add = ""
        P_CSZ = ""
        Land_Name = ""
        Land_Add = ""
        Land_CSZ = ""
        Emerg_Fon = ""
        G_Add = ""
        Manager = ""
        Man_Add = ""
        Per_Prop = ""
        Land_Serv = ""
        Land_Util = ""
        Late_Pay = ""
        Res_Util = ""
        Util_All = ""
        Util_Sep = ""
        Opt1 = 0
        Opt2 = 0
        Opt3 = 0
        Opt4 = 0
    End Sub
    '=========================================
    Sub Clr_Tnt_Var()
        ' Tnt_ID goes to 0, while Old_ID, which has the same type, is not touched here.
        Tnt_ID = 0
        Unit_No = ""
        Unit_Add = ""
        AEff_Dt = ""
        AEnd_Dt = ""
        REff_Dt = ""
        REnd_Dt = ""
        MI_Dt = ""
        L_Ver = 0
        ' All rent and amount fields drop to 0, so after a clear a sum over them gives 0, not a
        ' leftover figure.
        FRP = 0
        LRP = 0
        MTP = 0
        HUD = 0
        SD = 0
        Bas = 0
        Note_Rate = 0
        UA = 0
        AC_Elec = 0
        Park = 0
        Park_no = ""
        Storage = ""
        Tnt1 = ""
        Tnt2 = ""
        Tnt3 = ""
        Tnt4 = ""
        Tnt5 = ""
        Tnt6 = ""
        Tnt7 = ""
        Tnt8 = ""
        Tnt9 = ""
        Tnt10 = ""
        ' Slot 1 is preset to 1 while slots 2 to 10 get 0, so a cleared household still has its
        ' first member filled in rather than being entirely zero.
        Tnt1A = 1
        Tnt2A = 0
        Tnt3A = 0
        Tnt4A = 0
        Tnt5A = 0
        Tnt6A = 0
        Tnt7A = 0
        Tnt8A = 0
        Tnt9A = 0
        Tnt10A = 0
        Tnt1_BD = ""
        Tnt2_BD = ""
        Tnt3_BD = ""
        Tnt4_BD = ""
        Tnt5_BD = ""
        Tnt6_BD = ""
        Tnt7_BD = ""
        Tnt8_BD = ""
        Tnt9_BD = ""
        Tnt10_BD = ""
        ' The first member's field is seeded with "HEAD" and the other nine are blanked, so a
        ' fresh record starts with one entry already labelled that way.
        Tnt1_RHead = "HEAD"
        Tnt2_RHead = ""
        Tnt3_RHead = ""
        Tnt4_RHead = ""
        Tnt5_RHead = ""
        Tnt6_RHead = ""
        Tnt7_RHead = ""
        Tnt8_RHead = ""
        Tnt9_RHead = ""
        Tnt10_RHead = ""
        ' The temporary set gets the same defaults as the current set, including T_Entr_Dt, even
        ' though the current Entr_Dt is not among the fields reset above.
        T_Unit_No = ""
        T_Unit_Add = ""
        T_Entr_Dt = ""
        T_AEff_Dt = ""
        T_AEnd_Dt = ""
        T_REff_Dt = ""
        T_REnd_Dt = ""
        T_MI_Dt = ""
        T_L_Ver = 0
        T_FRP = 0
        T_LRP = 0
        T_MTP = 0
        T_HUD = 0
        T_SD = 0
        T_Bas = 0
        T_Note_Rate = 0
        T_UA = 0
        T_AC_Elec = 0
        T_Park = 0
        T_Park_no = ""
        T_Storage = ""
        T_Tnt1 = ""
        T_Tnt2 = ""
        T_Tnt3 = ""
        T_Tnt4 = ""
        T_Tnt5 = ""
        T_Tnt6 = ""
        T_Tnt7 = ""
        T_Tnt8 = ""
        T_Tnt9 = ""
        T_Tnt10 = ""
        ' Like Tnt1A, the temporary slot 1 starts at 1 so the current and temporary first members
        ' match after a clear.
        T_Tnt1A = 1
        T_Tnt2A = 0
        T_Tnt3A = 0
        T_Tnt4A = 0
        T_Tnt5A = 0
        T_Tnt6A = 0
        T_Tnt7A = 0
        T_Tnt8A = 0
        T_Tnt9A = 0
        T_Tnt10A = 0
        T_Tnt1_BD = ""
        T_Tnt2_BD = ""
        T_Tnt3_BD = ""
        T_Tnt4_BD = ""
        T_Tnt5_BD = ""
        T_Tnt6_BD = ""
        T_Tnt7_BD = ""
        T_Tnt8_BD = ""
        T_Tnt9_BD = ""
        T_Tnt10_BD = ""
        ' Seeding T_Tnt1_RHead with "HEAD" mirrors Tnt1_RHead, which keeps the two sets equal
        ' right after this routine ends.
        T_Tnt1_RHead = "HEAD"
        T_Tnt2_RHead = ""
        T_Tnt3_RHead = ""
        T_Tnt4_RHead = ""
        T_Tnt5_RHead = ""
        T_Tnt6_RHead = ""
        T_Tnt7_RHead = ""
        T_Tnt8_RHead = ""
        T_Tnt9_RHead = ""
        T_Tnt10_RHead = ""

    End Sub
    '===================================
    ''' <summary>
    ''' Copies each tenant variable to its T_-prefixed twin, so Check_If_Saved sees no change
    ''' until the next edit. Load_Tnt calls it after a load and the lease screen after a save.
    ''' </summary>
    Sub Set_T_Tnt_Var()
        BRANOVO_Var.T_Unit_No = BRANOVO_Var.Unit_No
        BRANOVO_Var.T_Unit_Add = BRANOVO_Var.Unit_Add
        BRANOVO_Var.T_Entr_Dt = BRANOVO_Var.Entr_Dt
        BRANOVO_Var.T_AEff_Dt = BRANOVO_Var.AEff_Dt
        BRANOVO_Var.T_AEnd_Dt = BRANOVO_Var.AEnd_Dt
        BRANOVO_Var.T_REff_Dt = BRANOVO_Var.REff_Dt
        BRANOVO_Var.T_REnd_Dt = BRANOVO_Var.REnd_Dt
        BRANOVO_Var.T_MI_Dt = BRANOVO_Var.MI_Dt

        BRANOVO_Var.T_L_Ver = BRANOVO_Var.L_Ver

        BRANOVO_Var.T_FRP = BRANOVO_Var.FRP
        BRANOVO_Var.T_LRP = BRANOVO_Var.LRP
        BRANOVO_Var.T_MTP = BRANOVO_Var.MTP
        BRANOVO_Var.T_HUD = BRANOVO_Var.HUD
        BRANOVO_Var.T_SD = BRANOVO_Var.SD
        BRANOVO_Var.T_Bas = BRANOVO_Var.Bas
        BRANOVO_Var.T_Note_Rate = BRANOVO_Var.Note_Rate

        BRANOVO_Var.T_UA = BRANOVO_Var.UA
        BRANOVO_Var.T_AC_Elec = BRANOVO_Var.AC_Elec

        BRANOVO_Var.T_Park = BRANOVO_Var.Park
        BRANOVO_Var.T_Park_no = BRANOVO_Var.Park_no
        BRANOVO_Var.T_Storage = BRANOVO_Var.Storage

        BRANOVO_Var.T_Tnt1 = BRANOVO_Var.Tnt1
        BRANOVO_Var.T_Tnt2 = BRANOVO_Var.Tnt2
        BRANOVO_Var.T_Tnt3 = BRANOVO_Var.Tnt3
        BRANOVO_Var.T_Tnt4 = BRANOVO_Var.Tnt4
        BRANOVO_Var.T_Tnt5 = BRANOVO_Var.Tnt5
        BRANOVO_Var.T_Tnt6 = BRANOVO_Var.Tnt6
        BRANOVO_Var.T_Tnt7 = BRANOVO_Var.Tnt7
        BRANOVO_Var.T_Tnt8 = BRANOVO_Var.Tnt8
        BRANOVO_Var.T_Tnt9 = BRANOVO_Var.Tnt9
        BRANOVO_Var.T_Tnt10 = BRANOVO_Var.Tnt10

        BRANOVO_Var.T_Tnt1A = BRANOVO_Var.Tnt1A
        BRANOVO_Var.T_Tnt2A = BRANOVO_Var.Tnt2A
        BRANOVO_Var.T_Tnt3A = BRANOVO_Var.Tnt3A
        BRANOVO_Var.T_Tnt4A = BRANOVO_Var.Tnt4A
        BRANOVO_Var.T_Tnt5A = BRANOVO_Var.Tnt5A
        BRANOVO_Var.T_Tnt6A = BRANOVO_Var.Tnt6A
        BRANOVO_Var.T_Tnt7A = BRANOVO_Var.Tnt7A
        BRANOVO_Var.T_Tnt8A = BRANOVO_Var.Tnt8A
        BRANOVO_Var.T_Tnt9A = BRANOVO_Var.Tnt9A
        BRANOVO_Var.T_Tnt10A = BRANOVO_Var.Tnt10A

        BRANOVO_Var.T_Tnt1_BD = BRANOVO_Var.Tnt1_BD
        BRANOVO_Var.T_Tnt2_BD = BRANOVO_Var.Tnt2_BD
        BRANOVO_Var.T_Tnt3_BD = BRANOVO_Var.Tnt3_BD
        BRANOVO_Var.T_Tnt4_BD = BRANOVO_Var.Tnt4_BD
        BRANOVO_Var.T_Tnt5_BD = BRANOVO_Var.Tnt5_BD
        BRANOVO_Var.T_Tnt6_BD = BRANOVO_Var.Tnt6_BD
        BRANOVO_Var.T_Tnt7_BD = BRANOVO_Var.Tnt7_BD
        BRANOVO_Var.T_Tnt8_BD = BRANOVO_Var.Tnt8_BD
        BRANOVO_Var.T_Tnt9_BD = BRANOVO_Var.Tnt9_BD
        BRANOVO_Var.T_Tnt10_BD = BRANOVO_Var.Tnt10_BD

        BRANOVO_Var.T_Tnt1_RHead = BRANOVO_Var.Tnt1_RHead
        BRANOVO_Var.T_Tnt2_RHead = BRANOVO_Var.Tnt2_RHead
        BRANOVO_Var.T_Tnt3_RHead = BRANOVO_Var.Tnt3_RHead
        BRANOVO_Var.T_Tnt4_RHead = BRANOVO_Var.Tnt4_RHead
        BRANOVO_Var.T_Tnt5_RHead = BRANOVO_Var.Tnt5_RHead
        BRANOVO_Var.T_Tnt6_RHead = BRANOVO_Var.Tnt6_RHead
        BRANOVO_Var.T_Tnt7_RHead = BRANOVO_Var.Tnt7_RHead
        BRANOVO_Var.T_Tnt8_RHead = BRANOVO_Var.Tnt8_RHead
        BRANOVO_Var.T_Tnt9_RHead = BRANOVO_Var.Tnt9_RHead
        BRANOVO_Var.T_Tnt10_RHead = BRANOVO_Var.Tnt10_RHead
    End Sub
    '===================================


End Module
