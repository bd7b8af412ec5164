Module IXNERIX_Var
    ''' <summary>
    ''' Created once when the module is first used, so every report in the program shares this one
    ''' ReportDocument and whatever was last loaded into it.
    ''' </summary>
    Public CryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Created once and shared, like CryRpt, so logon settings persist between reports unless they
    ''' are overwritten.
    ''' </summary>
    Public CrTableLogonInfos As New CrystalDecisions.Shared.TableLogOnInfos
    Public CrTableLogonInfo As New CrystalDecisions.Shared.TableLogOnInfo
    Public CrConnectionInfo As New CrystalDecisions.Shared.ConnectionInfo
    ''' <summary>
    ''' Declared without New, so these stay Nothing until code assigns them a report's table
    ''' collection and table.
    ''' </summary>
    Public CrTables As CrystalDecisions.CrystalReports.Engine.Tables
    Public CrTable As CrystalDecisions.CrystalReports.Engine.Table

    Public Frm As Integer, App_Path As String
    ''' <summary>
    ''' Clr_Tnt_Var resets only Save_Chk to 0; Setup and Chk_RePrt are left as they are by both
    ''' reset routines.
    ''' </summary>
    Public Setup As Integer, Save_Chk As Integer, Chk_RePrt As Integer
    Public LAN As String, FHA As String
    'Project Information
    Public Proj_ID As Double, Proj_Name As String
    'Project Address
    Public P_Add As String, P_CSZ As String
    '///////Project Information -- Landlord Contact
    Public Own_Name As String, Own_Rep As String
    ''' <summary>
    ''' Rent payment details and the pay date are kept as strings, so no date or number checking
    ''' happens here.
    ''' </summary>
    Public Own_Phone As String, Rnt_Pay As String, Pay_Dt As String
    '//////Project Information -- Utility Information
    Public U_Ele As Double, U_Wat As Double, U_Gas As Double
    ''' <summary>
    ''' These utility amounts are Doubles, and Clr_Proj_Var sets all five to 0.
    ''' </summary>
    Public U_Trsh As Double, U_Ext As Double
    '//////Project Information -- Emergency Contact Information
    Public Emerg_No As String
    '//////Project Information -- Managment Agent
    Public Mgr_Name As String, Mgr_Add As String
    Public Mgr_City As String, Mgr_Zip As String
    ''' <summary>
    ''' Clr_Proj_Var sets all three to 0 along with the utility amounts.
    ''' </summary>
    Public Lock_1 As Double, Lock_2 As Double
    Public Lock_3 As Double
    '////////Main Contract Information
    Public Tnt_ID As Double, Unit_No As String
    'Unit Address
    Public Unit_Add As String, Unit_City As String, Unit_Zip As String
    '////////Lease Term
    Public Entr_Dt As String, Eff_Dt As String
    ''' <summary>
    ''' Clr_Tnt_Var does not reset C_Ent, Cert_ID or C_Act, so they keep their last values from one
    ''' tenant to the next.
    ''' </summary>
    Public C_Ent As Integer, Cert_ID As String, C_Act As Integer
    Public End_Dt As String
    '	Family Members
    Public Tnt1 As String, Tnt2 As String, Tnt3 As String
    ''' <summary>
    ''' Household members sit in ten fixed slots rather than an array, so any code that reads or
    ''' fills them must name each slot, and a household can hold at most ten.
    ''' </summary>
    Public Tnt4 As String, Tnt5 As String, Tnt6 As String
    Public Tnt7 As String, Tnt8 As String, Tnt9 As String, Tnt10 As String
    'Family Members Alien
    Public Tnt1A As Integer, Tnt2A As Integer, Tnt3A As Integer
    ''' <summary>
    ''' Clr_Tnt_Var sets slot 1 to 1 and slots 2 to 10 to 0, so the first member starts with a
    ''' different default from the rest.
    ''' </summary>
    Public Tnt4A As Integer, Tnt5A As Integer, Tnt6A As Integer
    Public Tnt7A As Integer, Tnt8A As Integer, Tnt9A As Integer, Tnt10A As Integer
    'Family Members Birth Date
    Public Tnt1_BD As String, Tnt2_BD As String, Tnt3_BD As String
    Public Tnt4_BD As String, Tnt5_BD As String, Tnt6_BD As String
    Public Tnt7_BD As String, Tnt8_BD As String, Tnt9_BD As String, Tnt10_BD As String
    'Family Members Relationship to Head
    Public Tnt1_RHead As String, Tnt2_RHead As String, Tnt3_RHead As String
    ''' <summary>
    ''' After Clr_Tnt_Var, slot 1 holds "HEAD" and every other slot is empty.
    ''' </summary>
    Public Tnt4_RHead As String, Tnt5_RHead As String, Tnt6_RHead As String
    Public Tnt7_RHead As String, Tnt8_RHead As String, Tnt9_RHead As String, Tnt10_RHead As String
    'Rent Information
    Public GMC As Double, Tnt_Rnt As Double, Utl_Ref As Double, Sec_Dep As Double
    ''' <summary>
    ''' Pro_Rate has no T_ counterpart, unlike the other rent figures.
    ''' </summary>
    Public Pro_Rate As Double, Bas As Double, Mkt As Double, Utl As Double
    ''' <summary>
    ''' The T_ fields repeat the tenant, lease, household and rent fields as a second set, and
    ''' Clr_Tnt_Var resets both sets together.
    ''' </summary>
    Public T_Unit_No As String
    'Unit Address
    Public T_Unit_Add As String, T_Unit_City As String, T_Unit_Zip As String
    '////////Lease Term
    Public T_Entr_Dt As String, T_Eff_Dt As String
    ''' <summary>
    ''' Like C_Ent and C_Act, these three are not touched by Clr_Tnt_Var.
    ''' </summary>
    Public T_C_Ent As Integer, T_Cert_ID As String, T_C_Act As Integer
    Public T_End_Dt As String
    '	Family Members
    Public T_Tnt1 As String, T_Tnt2 As String, T_Tnt3 As String
    Public T_Tnt4 As String, T_Tnt5 As String, T_Tnt6 As String
    Public T_Tnt7 As String, T_Tnt8 As String, T_Tnt9 As String, T_Tnt10 As String
    'Family Members Alien
    Public T_Tnt1A As Integer, T_Tnt2A As Integer, T_Tnt3A As Integer
    Public T_Tnt4A As Integer, T_Tnt5A As Integer, T_Tnt6A As Integer
    Public T_Tnt7A As Integer
    Public T_Tnt8A As Integer, T_Tnt9A As Integer, T_Tnt10A As Integer
    'Family Members Birth Date
    Public T_Tnt1_BD As String, T_Tnt2_BD As String, T_Tnt3_BD As String
    Public T_Tnt4_BD As String, T_Tnt5_BD As String, T_Tnt6_BD As String
    Public T_Tnt7_BD As String
    Public T_Tnt8_BD As String, T_Tnt9_BD As String, T_Tnt10_BD As String
    'Family Members Relationship to Head
    Public T_Tnt1_RHead As String, T_Tnt2_RHead As String, T_Tnt3_RHead As String
    Public T_Tnt4_RHead As String, T_Tnt5_RHead As String, T_Tnt6_RHead As String
    Public T_Tnt7_RHead As String
    Public T_Tnt8_RHead As String, T_Tnt9_RHead As String, T_Tnt10_RHead As String
    'Rent Information
    Public T_GMC As Double, T_Tnt_Rnt As Double, T_Utl_Ref As Double, T_Sec_Dep As Double
    Public T_Bas As Double, T_Mkt As Double, T_Utl As Double

    '///////Report Vars
    Public Cncl As Integer
    Public Old_ID As Double, Des As Integer, Copies As Integer
    ''' <summary>
    ''' Clr_Tnt_Var empties only Rpt_Name and Rpt_MDB; Rpt_MDB1, Sql, R_FHA and the R_Num fields
    ''' keep their values.
    ''' </summary>
    Public Rpt_Name As String, Rpt_MDB As String, Rpt_MDB1 As String, Sql As String, R_FHA As Integer
    Public R_Num1 As Integer, R_Num2 As Integer, R_Num3 As Integer
    Public Lease_Cnt As Integer

    ''''Key codes
    Public Const Key_P As Integer = 38
    ''' <summary>
    ''' Declared Const, so unlike every other member of this module these cannot be reassigned at
    ''' run time.
    ''' </summary>
    Public Const Key_N As Integer = 40
    Public Const Key_L As Integer = 37
    Public Const Key_R As Integer = 39

    ''' <summary>
    ''' Resets the project address, landlord, utility, emergency, manager and Lock fields to empty
    ''' or 0, but leaves Proj_ID, Proj_Name, LAN and all tenant fields unchanged, so Clr_Tnt_Var
    ''' must also be called for a full reset.
    ''' </summary>
    Public Sub Clr_Proj_Var()
        FHA = "" : P_Add = "" : P_CSZ = ""
        Own_Name = "" : Own_Rep = "" : Own_Phone = "" : Rnt_Pay = "" : Pay_Dt = ""
        U_Ele = 0 : U_Wat = 0 : U_Gas = 0 : U_Trsh = 0 : U_Ext = 0
        Emerg_No = "" : Mgr_Name = "" : Mgr_Add = "" : Mgr_City = "" : Mgr_Zip = ""
        Lock_1 = 0 : Lock_2 = 0 : Lock_3 = 0
    End Sub

    Public Sub Clr_Tnt_Var()
        ' Save_Chk and Tnt_ID go back to 0 here.
        Save_Chk = 0 : Tnt_ID = 0 : Unit_No = "" : Unit_Add = "" : Unit_City = "" : Unit_Zip = ""
        Entr_Dt = "" : Eff_Dt = "" : End_Dt = ""
        Tnt1 = "" : Tnt2 = "" : Tnt3 = "" : Tnt4 = "" : Tnt5 = "" : Tnt6 = "" : Tnt7 = "" : Tnt8 = "" : Tnt9 = "" : Tnt10 = ""
        Tnt1A = 1 : Tnt2A = 0 : Tnt3A = 0 : Tnt4A = 0 : Tnt5A = 0 : Tnt6A = 0 : Tnt7A = 0 : Tnt8A = 0 : Tnt9A = 0 : Tnt10A = 0
        Tnt1_BD = "" : Tnt2_BD = "" : Tnt3_BD = "" : Tnt4_BD = "" : Tnt5_BD = "" : Tnt6_BD = "" : Tnt7_BD = "" : Tnt8_BD = "" : Tnt9_BD = "" : Tnt10_BD = ""
        Tnt1_RHead = "HEAD" : Tnt2_RHead = "" : Tnt3_RHead = "" : Tnt4_RHead = "" : Tnt5_RHead = "" : Tnt6_RHead = "" : Tnt7_RHead = "" : Tnt8_RHead = "" : Tnt9_RHead = "" : Tnt10_RHead = ""
        GMC = 0 : Tnt_Rnt = 0 : Utl_Ref = 0 : Sec_Dep = 0 : Pro_Rate = 0 : Bas = 0 : Mkt = 0 : Utl = 0
        T_Unit_No = "" : T_Unit_Add = "" : T_Unit_City = "" : T_Unit_Zip = "" : T_Entr_Dt = "" : T_Eff_Dt = "" : T_End_Dt = ""
        T_Tnt1 = "" : T_Tnt2 = "" : T_Tnt3 = "" : T_Tnt4 = "" : T_Tnt5 = "" : T_Tnt6 = "" : T_Tnt7 = "" : T_Tnt8 = "" : T_Tnt9 = "" : T_Tnt10 = ""
        T_Tnt1A = 1 : T_Tnt2A = 0 : T_Tnt3A = 0 : T_Tnt4A = 0 : T_Tnt5A = 0 : T_Tnt6A = 0 : T_Tnt7A = 0 : T_Tnt8A = 0 : T_Tnt9A = 0 : T_Tnt10A = 0
        T_Tnt1_BD = "" : T_Tnt2_BD = "" : T_Tnt3_BD = "" : T_Tnt4_BD = "" : T_Tnt5_BD = "" : T_Tnt6_BD = "" : T_Tnt7_BD = "" : T_Tnt8_BD = "" : T_Tnt9_BD = "" : T_Tnt10_BD = ""
        T_Tnt1_RHead = "HEAD" : T_Tnt2_RHead = "" : T_Tnt3_RHead = "" : T_Tnt4_RHead = "" : T_Tnt5_RHead = "" : T_Tnt6_RHead = "" : T_Tnt7_RHead = "" : T_Tnt8_RHead = "" : T_Tnt9_RHead = "" : T_Tnt10_RHead = ""
        T_GMC = 0 : T_Tnt_Rnt = 0 : T_Utl_Ref = 0 : T_Sec_Dep = 0
        T_Bas = 0 : T_Mkt = 0 : T_Utl = 0
        ' The report name and database are cleared along with the tenant data, so a report must
        ' set them again before use.
        Rpt_Name = "" : Rpt_MDB = ""
    End Sub

End Module
