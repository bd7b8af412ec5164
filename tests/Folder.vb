Imports Mono.Data.Sqlite

''' <summary>
''' Each test runs in a fresh program folder holding the build's templates, master file and report
''' placeholders. A registered folder also holds RRHAKSSYS.MDB with one Sys_Info row, whose set
''' count is the test's own data, and has been started through Get_Sys_Info.
''' </summary>
Friend Module Folder

    Public Const Test_LAN As String = "ABCDE12345"

    Public Function Fresh(Optional ByVal Sets As Integer = 3, Optional ByVal Registered As Boolean = True) As String
        App_Path = IO.Path.Combine(IO.Path.GetTempPath(), "ixnerix-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(App_Path)
        For Each Name As String In {"RRHAKSSYS.M03", "RRHAKSTNTINFO.M03", "PROJECTINFO.MDB", "Lse_Data.M03", "ixnerix_rdlse.RPT", "ixnerix_test.RPT", "ixnerix_rptlst.RPT", "ixnerix_usage.RPT"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name), IO.Path.Combine(App_Path, Name))
        Next
        Proj_ID = 0
        Proj_Name = ""
        Clr_Proj_Var()
        Clr_Tnt_Var()
        If Registered Then
            IO.File.Copy(File("RRHAKSSYS.M03"), File("RRHAKSSYS.MDB"))
            Rows("RRHAKSSYS.MDB", "Insert Into Sys_Info (LAN, FHA, Lease_Cnt) Values (?, 0, ?)", Test_LAN, Sets)
            Get_Sys_Info()
        End If
        Return App_Path
    End Function

    Public Function File(ByVal Name As String) As String
        Return IO.Path.Combine(App_Path, Name)
    End Function

    ''' <summary>Runs a statement on one of the folder's databases and returns what it selects.</summary>
    Public Function Rows(ByVal Database As String, ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Table As New DataTable
        Using Conn As New SqliteConnection("Data Source=" & File(Database) & ";Version=3"), Cmd As New SqliteCommand(Sql, Conn)
            For Each V As Object In Values
                Cmd.Parameters.Add(New SqliteParameter() With {.Value = V})
            Next
            Conn.Open()
            Table.Load(Cmd.ExecuteReader())
        End Using
        Return Table
    End Function

    ''' <summary>A complete lease with members in slots 1, 3 and 6, as the user types it.</summary>
    Public Sub Enter_Lease()
        Clr_Tnt_Var()
        Proj_ID = 1
        Load_Project()
        Unit_No = "12B" : Unit_Add = "100 Main Street" : Unit_City = "Sampletown" : Unit_Zip = "00000"
        Entr_Dt = "01022025" : Eff_Dt = "02012025" : End_Dt = "02012025"
        Tnt1 = "Ann Head" : Tnt1_BD = "03151980" : Tnt1_RHead = "Head"
        Tnt3 = "Bob Spouse" : Tnt3_BD = "07041982" : Tnt3_RHead = "Spouse"
        Tnt6 = "Cal Child" : Tnt6_BD = "12012010" : Tnt6_RHead = "Dependent"
        Bas = 500 : Mkt = 650 : Utl = 75 : GMC = 300 : Tnt_Rnt = 225
    End Sub

    Public ReadOnly Property Lease As IXNERIX_Lease
        Get
            Return Global.IXNERIX.My.MyProject.Forms.IXNERIX_Lease
        End Get
    End Property

End Module
