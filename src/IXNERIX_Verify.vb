Imports System.Data.OleDb
''' <summary>
''' The routines here take no parameters and return nothing; they read and write shared variables
''' such as the unit fields, Tnt1 to Tnt10, the rent amounts, Cncl and Save_Chk. Callers therefore
''' set those variables before a call and read the flags afterward. Several public subs reset Cncl
''' to 0 on entry and set it to 1 when a check or database step fails, so Cncl is the usual way a
''' caller learns whether the last call succeeded.
''' </summary>
Module IXNERIX_Verify

    ''' <summary>
    ''' Startup checks run in a fixed order: reset the system values, make sure system settings
    ''' exist (run setup or load them), require the project database, then make sure a tenant
    ''' database exists. Each later step assumes the earlier ones passed, and a missing project
    ''' database stops the program before the tenant step is reached.
    ''' </summary>
    Public Sub Get_Sys_Info()
        ' These four resets must come before Load_SYS_File. If the Sys_Info table has no row, the
        ' loader assigns nothing, and LAN, R_FHA and Lease_Cnt keep these defaults: empty, 0 and
        ' 0.
        Cncl = 0
        LAN = ""
        R_FHA = 0
        Lease_Cnt = 0

        '************ IXNERIX Setup ***************

        If System.IO.File.Exists(App_Path & "\RRHAKSSYS.MDB") = False Then
            ' Setup is set to 1 before the dialog opens. ShowDialog is modal and blocks until the
            ' dialog closes, so the project file check below always runs after setup has finished.
            Setup = 1
            IXNERIX_Setup.ShowDialog()
            '************* Loading previous settings **************
        Else
            ' The settings are read only when RRHAKSSYS.MDB already exists; on a first run the
            ' setup dialog branch is taken instead and nothing is loaded here.
            Load_SYS_File()
        End If

        '************** Project File Checks ********************

        If System.IO.File.Exists(App_Path & "\PROJECTINFO.MDB") = False Then
            ' The End statement after this message stops the whole process at once, so no later
            ' startup step runs and nothing after this point can assume PROJECTINFO.MDB is absent.
            MessageBox.Show("Kansas Master files are missing!", " Project Information ...", MessageBoxButtons.OK)
            End
        Else
        End If

        '***************** TenantInfo MDB Verify *****************
        If System.IO.File.Exists(App_Path & "\RRHAKSTNTINFO.MDB") = False Then
            ' The working tenant database is created by copying RRHAKSTNTINFO.M03 only when
            ' RRHAKSTNTINFO.MDB is missing, so existing tenant data is never overwritten.
            ' File.Copy throws if the source file is absent, and with no Try here that exception
            ' goes to the caller of Get_Sys_Info.
            System.IO.File.Copy(App_Path & "\RRHAKSTNTINFO.M03", App_Path & "\RRHAKSTNTINFO.MDB")
        Else
        End If

    End Sub
    '********************************************************************************************
    '******************************************************************************************** 
    '*************************** D B   C O N N E C T I O N S ************************************
    '******************************************************************************************
    '******************************************************************************************

    '*********************************************************************
    '**************** Saving IXNERIX System File **************************
    '*********************************************************************

    Public Sub Save_SYS_File()

        ' Appends one row holding the current LAN, R_FHA and Lease_Cnt to Sys_Info. Cncl is
        ' cleared first so that after the call a value of 1 can only mean this save failed.
        Cncl = 0

        Try
            ' This Sql is declared locally and hides the shared Sql used without a declaration in
            ' Load_Project, Get_Tnt_ID and Save_Add_Tnt, so this sub leaves that shared value
            ' unchanged.
            Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSSYS.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            ' The Using block disposes the connection when the block ends, including when an
            ' exception leaves it before the explicit Close and control moves to the Catch.
            Using objconnection As New OleDbConnection(Sql)
                Dim objAdapter1 As New OleDbDataAdapter()

                ' ************ Open Sys_Info Table ***********************

                Sql = "Select * From Sys_Info"

                objAdapter1.SelectCommand = New OleDbCommand(Sql, objconnection)
                ' The command builder derives the INSERT statement from the SELECT on the adapter.
                ' Without it, objAdapter1.Update would have no command for the added row and would
                ' throw.
                Dim objCommandBuilder As New OleDbCommandBuilder(objAdapter1)

                objconnection.Open()

                ' ************ Create DataSet and put Sys_Info Table in it ***********

                Dim MyDataSet As New DataSet()

                ' Fill loads the existing Sys_Info rows and, more importantly here, creates the
                ' LAN, FHA and Lease_Cnt columns, which the new row needs before it can accept
                ' values.
                objAdapter1.Fill(MyDataSet, "Sys_Info")

                '************* Create DataTable and copy DataSet into it **************

                Dim Sys_Info1Table As New DataTable()
                ' The empty DataTable created on the line above is replaced by a reference to the
                ' table inside MyDataSet. Because of this, adding the row through MyDataSet and
                ' updating through Sys_Info1Table act on the same table object.
                Sys_Info1Table = MyDataSet.Tables("Sys_Info")

                Dim Sys_Info1Row As System.Data.DataRow
                ' NewRow returns a row with the table's columns that is not yet part of the table;
                ' it counts toward the update only after Rows.Add below.
                Sys_Info1Row = Sys_Info1Table.NewRow()

                ' LAN is stored trimmed. Load_SYS_File reads it back as stored, and
                ' Update_Print_Counter later searches Sys_Info by that loaded LAN value.
                Sys_Info1Row("LAN") = LAN.Trim
                Sys_Info1Row("FHA") = R_FHA
                Sys_Info1Row("Lease_Cnt") = Lease_Cnt


                ' The added row is in the Added state, so Update sends it as an INSERT. Every call
                ' adds another row, and Load_SYS_File reads only the first row the reader returns.
                MyDataSet.Tables("Sys_Info").Rows.Add(Sys_Info1Row)

                ' ************ Add new record to Sys_Info Table *************

                objAdapter1.Update(Sys_Info1Table)
                objconnection.Close()

            End Using

        Catch ex As Exception

            ' The error text is shown and Cncl is set to 1, which tells the caller the settings
            ' were not saved.
            MsgBox(ex.Message)
            Cncl = 1

        End Try

    End Sub
    '********************************************************************
    '*************** Loading System File info ***************************
    '********************************************************************

    Private Sub Load_SYS_File()

        ' Reads the first Sys_Info row into LAN, R_FHA and Lease_Cnt. It is called only from
        ' Get_Sys_Info, which resets those three values beforehand.
        Try

            Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSSYS.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            Dim Conn As New OleDbConnection(Sql)

            Conn.Open()
            Sql = "Select * From [Sys_Info]"
            Dim comm As New OleDbCommand(Sql, Conn)
            ' CommandBehavior.CloseConnection ties the connection's lifetime to the reader, so
            ' closing either one closes both.
            Dim rds As OleDbDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)

            ' Only the first row is read. When the table is empty, nothing is assigned and the
            ' defaults set in Get_Sys_Info stay in place.
            If rds.Read Then

                ' ToString turns a DBNull LAN into an empty string; FHA and Lease_Cnt are assigned
                ' as returned by the reader.
                LAN = rds.Item("LAN").ToString
                R_FHA = rds.Item("FHA")
                Lease_Cnt = rds.Item("Lease_Cnt")

            End If

            Conn.Close()
        Catch ex As Exception
            ' A failure here only shows a message. Cncl is not touched, so the caller sees the
            ' same outcome as a successful load that happened to find no row.
            MsgBox(ex.Message)
        End Try

    End Sub

    '***************************************************************************************
    '*********************** Loading Project Information ***********************************
    '***************************************************************************************

    Public Sub Load_Project()
        '******************************************************************************************
        '========================  Project File Infomation 'PROJECTINFO.MDB'  ======================
        '***********************************************************************************************

        Try

            ' Loads the project row whose ID equals Proj_ID into the project variables. The shared
            ' Sql is assigned here, first with the connection string and then with the query text.
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            Using Proj_Conn As New OleDbConnection(Sql)

                Sql = "Select * From [Proj]"
                ' Proj_ID must be set before this call. Its value is placed directly into the query
                ' text rather than passed as a parameter.
                Sql = Sql & "Where ID = " & Proj_ID & " "
                Dim comm As New OleDbCommand(Sql, Proj_Conn)
                Proj_Conn.Open()

                ' Closing the reader, or the connection at the end, releases both because of
                ' CommandBehavior.CloseConnection.
                Dim rds As OleDbDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)

                ' When no project matches Proj_ID, no assignment runs and every project variable keeps
                ' its previous value; no message is shown.
                If rds.Read Then

                    ' The first four fields use ToString, which maps a DBNull to an empty string. The
                    ' remaining fields are assigned straight from the reader without that conversion.
                    Proj_Name = rds.Item("P_Nm").ToString
                    P_Add = rds.Item("P_Addr").ToString
                    P_CSZ = rds.Item("P_CSZ").ToString
                    Own_Name = rds.Item("O_Nm").ToString
                    Own_Rep = rds.Item("O_Rep")
                    Own_Phone = rds.Item("O_Phone")
                    Rnt_Pay = rds.Item("Rnt_Pay")
                    Pay_Dt = rds.Item("Pay_Dt")
                    U_Ele = rds.Item("Ele")
                    U_Wat = rds.Item("Wat")
                    U_Gas = rds.Item("Gas")
                    U_Trsh = rds.Item("Trash")
                    U_Ext = rds.Item("Exterm")
                    FHA = rds.Item("FHA")
                    Mgr_Name = rds.Item("Term_Reason")
                    Emerg_No = rds.Item("Emerg_No")
                    Mgr_Add = rds.Item("Mgr_Add")
                    Mgr_City = rds.Item("Mgr_City")
                    Mgr_Zip = rds.Item("Mgr_Zip")
                    Lock_1 = rds.Item("Lock_1")
                    Lock_2 = rds.Item("Lock_2")
                    Lock_3 = rds.Item("Lock_3")

                End If

                Proj_Conn.Close()
            End Using
        Catch ex As Exception
            ' Any exception, including one raised while assigning a field, is shown and swallowed.
            ' Fields assigned before the failing one keep their new values, and the fields after
            ' it keep their old ones.
            MsgBox(ex.Message)
        End Try
    End Sub

    '********************************************************************************************
    '********************************************************************************************
    '***************************** E N D   D B   C O N N E C T I O N S **************************
    '********************************************************************************************
    '********************************************************************************************

    '*********************************************************
    '********** Varify Tenant Information *******************
    '*********************************************************

    Public Sub Varify_Info()

        ' Checks the lease entry in a fixed order and stops at the first problem, showing one
        ' message and setting Cncl to 1. Only when every check passes does it reach Sort_Tenant,
        ' so a caller that sees Cncl = 0 also gets the household members packed into Tnt1 onward.
        Cncl = 0

        ' The required fields are checked in nested order: unit number, address, city, zip, the
        ' three lease dates, head tenant, then rent. Only the first missing field is reported each
        ' time.
        If Unit_No.Trim = "" Then
            MsgBox("Unit Number has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        Else
            If Unit_Add.Trim = "" Then
                MsgBox("Unit Address has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                Cncl = 1
            Else
                If Unit_City.Trim = "" Then
                    MsgBox("Unit City has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                    Cncl = 1
                Else
                    If Unit_Zip.Trim = "" Then
                        MsgBox("Unit Zip has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                        Cncl = 1
                    Else
                        If Entr_Dt.Trim = "" Then
                            MsgBox("Agreement Made This Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                            Cncl = 1
                        Else
                            If Eff_Dt.Trim = "" Then
                                MsgBox("Commencing On Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                Cncl = 1
                            Else
                                If End_Dt.Trim = "" Then
                                    MsgBox("With Days Prorated From Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                    Cncl = 1

                                Else
                                    If Tnt1.Trim = "" Then
                                        MsgBox("Head Tenant Name has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                        Cncl = 1

                                    Else
                                        ' Rent counts as entered when the three amounts do not add
                                        ' up to zero. For example, Bas 0, Mkt 0 and Utl 0 fail,
                                        ' while Bas 0, Mkt 0 and Utl 25 pass.
                                        If Bas + Mkt + Utl = 0 Then
                                            MsgBox("Rent Rates have not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                            Cncl = 1

                                        Else
                                            ' Members 2 to 10 are optional. A blank name clears
                                            ' that member's birth date and relationship, so stray
                                            ' values left there are neither saved nor moved by
                                            ' Sort_Tenant.
                                            If Tnt2.Trim = "" Then
                                                Tnt2_BD = ""
                                                Tnt2_RHead = ""

                                            Else
                                                ' A named member must have both a birth date and a
                                                ' relationship. These member blocks are separate If
                                                ' statements rather than an Else chain, so Exit Sub
                                                ' is what stops further messages and keeps
                                                ' Sort_Tenant from running after a failure.
                                                If Tnt2_BD.Trim = "" Then
                                                    MsgBox("Member 2 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt2_RHead.Trim = "" Then
                                                        MsgBox("Member 2 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 3 follows the same rule as member 2: a blank
                                            ' name clears the details, and a named member without
                                            ' a birth date or relationship ends validation here.
                                            If Tnt3.Trim = "" Then
                                                Tnt3_BD = ""
                                                Tnt3_RHead = ""

                                            Else
                                                If Tnt3_BD.Trim = "" Then
                                                    MsgBox("Member 3 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt3_RHead.Trim = "" Then
                                                        MsgBox("Member 3 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 4 has the same rule, so only the first
                                            ' incomplete member is reported in one pass.
                                            If Tnt4.Trim = "" Then
                                                Tnt4_BD = ""
                                                Tnt4_RHead = ""

                                            Else
                                                If Tnt4_BD.Trim = "" Then
                                                    MsgBox("Member 4 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt4_RHead.Trim = "" Then
                                                        MsgBox("Member 4 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If
                                                End If

                                            End If
                                            ' Member 5 has the same blank-or-complete rule.
                                            If Tnt5.Trim = "" Then
                                                Tnt5_BD = ""
                                                Tnt5_RHead = ""

                                            Else
                                                If Tnt5_BD.Trim = "" Then
                                                    MsgBox("Member 5 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt5_RHead.Trim = "" Then
                                                        MsgBox("Member 5 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 6 has the same blank-or-complete rule.
                                            If Tnt6.Trim = "" Then
                                                Tnt6_BD = ""
                                                Tnt6_RHead = ""

                                            Else
                                                If Tnt6_BD.Trim = "" Then
                                                    MsgBox("Member 6 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt6_RHead.Trim = "" Then
                                                        MsgBox("Member 6 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 7 has the same blank-or-complete rule.
                                            If Tnt7.Trim = "" Then
                                                Tnt7_BD = ""
                                                Tnt7_RHead = ""

                                            Else
                                                If Tnt7_BD.Trim = "" Then
                                                    MsgBox("Member 7 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt7_RHead.Trim = "" Then
                                                        MsgBox("Member 7 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 8 has the same blank-or-complete rule.
                                            If Tnt8.Trim = "" Then
                                                Tnt8_BD = ""
                                                Tnt8_RHead = ""

                                            Else
                                                If Tnt8_BD.Trim = "" Then
                                                    MsgBox("Member 8 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt8_RHead.Trim = "" Then
                                                        MsgBox("Member 8 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 9 has the same blank-or-complete rule.
                                            If Tnt9.Trim = "" Then
                                                Tnt9_BD = ""
                                                Tnt9_RHead = ""

                                            Else
                                                If Tnt9_BD.Trim = "" Then
                                                    MsgBox("Member 9 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt9_RHead.Trim = "" Then
                                                        MsgBox("Member 9 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' Member 10 is the last slot checked; no household
                                            ' beyond ten members is handled.
                                            If Tnt10.Trim = "" Then
                                                Tnt10_BD = ""
                                                Tnt10_RHead = ""

                                            Else
                                                If Tnt10_BD.Trim = "" Then
                                                    MsgBox("Member 10 Birth Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                    Cncl = 1

                                                    Exit Sub
                                                Else
                                                    If Tnt10_RHead.Trim = "" Then
                                                        MsgBox("Member 10 Relationship has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
                                                        Cncl = 1

                                                        Exit Sub
                                                    End If

                                                End If

                                            End If
                                            ' This line is reached only when every required field
                                            ' passed and every named member is complete, so Cncl
                                            ' is still 0 here.
                                            Sort_Tenant()

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

    End Sub
    '************************************************************
    '*************** Sorting Tenant Details *********************
    '************************************************************

    Private Sub Sort_Tenant()
        ' Packs the named household members into the lowest slots while keeping their order, so
        ' blank slots left between entries move to the end.
        Dim OS As Integer
        ' The arrays run from 0 to 10 and index 0 is never used, so array slot n matches field
        ' Tntn.
        Dim A_Tnt(10) As String
        Dim A_Tnt_BD(10) As String
        Dim A_Tnt_RHead(10) As String
        Dim A_Tnt_A(10) As Integer

        ' The NA arrays hold the packed result; they are kept apart from the A arrays so reading a
        ' source slot is never affected by a write into a lower target slot.
        Dim NA_Tnt(10) As String
        Dim NA_Tnt_BD(10) As String
        Dim NA_Tnt_RHead(10) As String
        Dim NA_Tnt_A(10) As Integer

        ' NXT is the next free target slot. It starts at 1 and rises only when a named member is
        ' copied.
        Dim NXT As Integer

        NXT = 1
        ' Names, birth dates and relationships are trimmed as they are copied, so later blank
        ' tests see no surrounding spaces.
        A_Tnt(1) = Tnt1.Trim
        A_Tnt_BD(1) = Tnt1_BD.Trim
        A_Tnt_RHead(1) = Tnt1_RHead.Trim
        A_Tnt_A(1) = Tnt1A

        A_Tnt(2) = Tnt2.Trim
        A_Tnt_BD(2) = Tnt2_BD.Trim
        A_Tnt_RHead(2) = Tnt2_RHead.Trim
        A_Tnt_A(2) = Tnt2A

        A_Tnt(3) = Tnt3.Trim
        A_Tnt_BD(3) = Tnt3_BD.Trim
        A_Tnt_RHead(3) = Tnt3_RHead.Trim
        A_Tnt_A(3) = Tnt3A

        A_Tnt(4) = Tnt4.Trim
        A_Tnt_BD(4) = Tnt4_BD.Trim
        A_Tnt_RHead(4) = Tnt4_RHead.Trim
        A_Tnt_A(4) = Tnt4A

        A_Tnt(5) = Tnt5.Trim
        A_Tnt_BD(5) = Tnt5_BD.Trim
        A_Tnt_RHead(5) = Tnt5_RHead.Trim
        A_Tnt_A(5) = Tnt5A

        A_Tnt(6) = Tnt6.Trim
        A_Tnt_BD(6) = Tnt6_BD.Trim
        A_Tnt_RHead(6) = Tnt6_RHead.Trim
        A_Tnt_A(6) = Tnt6A

        A_Tnt(7) = Tnt7.Trim
        A_Tnt_BD(7) = Tnt7_BD.Trim
        A_Tnt_RHead(7) = Tnt7_RHead.Trim
        A_Tnt_A(7) = Tnt7A

        A_Tnt(8) = Tnt8.Trim
        A_Tnt_BD(8) = Tnt8_BD.Trim
        A_Tnt_RHead(8) = Tnt8_RHead.Trim
        A_Tnt_A(8) = Tnt8A

        A_Tnt(9) = Tnt9.Trim
        A_Tnt_BD(9) = Tnt9_BD.Trim
        A_Tnt_RHead(9) = Tnt9_RHead.Trim
        A_Tnt_A(9) = Tnt9A

        A_Tnt(10) = Tnt10.Trim
        A_Tnt_BD(10) = Tnt10_BD.Trim
        A_Tnt_RHead(10) = Tnt10_RHead.Trim
        A_Tnt_A(10) = Tnt10A

        '*********** Order Tenant information *************

        For OS = 1 To 10
            ' Each target slot is cleared when the loop reaches it. NXT never exceeds OS, and
            ' every earlier write went to a slot below the current NXT, so this clear never erases
            ' a member already placed.
            NA_Tnt(OS) = ""
            NA_Tnt_BD(OS) = ""
            NA_Tnt_RHead(OS) = ""
            NA_Tnt_A(OS) = 0

            ' A member with a blank name is skipped together with its details. Varify_Info has
            ' already blanked the details of such members before this sub runs.
            If A_Tnt(OS).Trim = "" Then
            Else
                ' For example, with names in slots 1, 3 and 6, those members land in slots 1, 2
                ' and 3, and slots 4 through 10 end up empty.
                NA_Tnt(NXT) = A_Tnt(OS)
                NA_Tnt_BD(NXT) = A_Tnt_BD(OS)
                NA_Tnt_RHead(NXT) = A_Tnt_RHead(OS)
                NA_Tnt_A(NXT) = A_Tnt_A(OS)
                NXT = NXT + 1
            End If
        Next

        '************ Place info back to global variables ******************

        Tnt1 = NA_Tnt(1).Trim
        ' Every slot is written back, including the cleared ones, so no member can be left
        ' duplicated in its old position. Tnt1 is never blank at this point because Varify_Info
        ' requires it, so the head tenant stays in slot 1.
        Tnt1_BD = NA_Tnt_BD(1).Trim
        Tnt1_RHead = NA_Tnt_RHead(1).Trim
        Tnt1A = NA_Tnt_A(1)

        Tnt2 = NA_Tnt(2).Trim
        Tnt2_BD = NA_Tnt_BD(2).Trim
        Tnt2_RHead = NA_Tnt_RHead(2).Trim
        Tnt2A = NA_Tnt_A(2)

        Tnt3 = NA_Tnt(3).Trim
        Tnt3_BD = NA_Tnt_BD(3).Trim
        Tnt3_RHead = NA_Tnt_RHead(3).Trim
        Tnt3A = NA_Tnt_A(3)

        Tnt4 = NA_Tnt(4).Trim
        Tnt4_BD = NA_Tnt_BD(4).Trim
        Tnt4_RHead = NA_Tnt_RHead(4).Trim
        Tnt4A = NA_Tnt_A(4)

        Tnt5 = NA_Tnt(5).Trim
        Tnt5_BD = NA_Tnt_BD(5).Trim
        Tnt5_RHead = NA_Tnt_RHead(5).Trim
        Tnt5A = NA_Tnt_A(5)

        Tnt6 = NA_Tnt(6).Trim
        Tnt6_BD = NA_Tnt_BD(6).Trim
        Tnt6_RHead = NA_Tnt_RHead(6).Trim
        Tnt6A = NA_Tnt_A(6)

        Tnt7 = NA_Tnt(7).Trim
        Tnt7_BD = NA_Tnt_BD(7).Trim
        Tnt7_RHead = NA_Tnt_RHead(7).Trim
        Tnt7A = NA_Tnt_A(7)

        Tnt8 = NA_Tnt(8).Trim
        Tnt8_BD = NA_Tnt_BD(8).Trim
        Tnt8_RHead = NA_Tnt_RHead(8).Trim
        Tnt8A = NA_Tnt_A(8)

        Tnt9 = NA_Tnt(9).Trim
        Tnt9_BD = NA_Tnt_BD(9).Trim
        Tnt9_RHead = NA_Tnt_RHead(9).Trim
        Tnt9A = NA_Tnt_A(9)

        Tnt10 = NA_Tnt(10).Trim
        Tnt10_BD = NA_Tnt_BD(10).Trim
        Tnt10_RHead = NA_Tnt_RHead(10).Trim
        Tnt10A = NA_Tnt_A(10)

    End Sub

    '********************************************************
    '*************Check for data on exit ********************
    '********************************************************

    Public Sub Varify_Info_Exit()
        ' Counts how many of nine entry items are filled: unit number, address, city, zip, the
        ' three dates, the head tenant, and a non-zero rent total. It sets Cncl to 1 only when the
        ' count is exactly seven.
        Dim ACnt As Integer

        ACnt = 0
        Cncl = 0

        If Unit_No.Trim <> "" Then
            ' Each filled item adds one, so ACnt ends between 0 and 9.
            ACnt = ACnt + 1
        End If

        If Unit_Add.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        If Unit_City.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        If Unit_Zip.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        If Entr_Dt.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        If Eff_Dt.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        If End_Dt.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        If Tnt1.Trim <> "" Then
            ACnt = ACnt + 1
        End If

        ' Rent counts as one item when Bas + Mkt + Utl is not zero, using the same sum as the rent
        ' check in Varify_Info.
        If Bas + Mkt + Utl <> 0 Then
            ACnt = ACnt + 1
        End If

        ' The test is for equality, not a minimum. As a trace, nine filled items give ACnt 9 and
        ' Cncl 0, and seven filled items give Cncl 1.
        If ACnt = 7 Then
            Cncl = 1
        Else
            Cncl = 0

        End If

    End Sub

    '*******************************************************
    '**************** Save Tenant Information **************
    '*******************************************************
    Public Sub Save_Tnt_Info()

        ' Tnt_ID = 0 marks a household that has never been saved, so it gets a new ID and an
        ' inserted row. Any other value updates the row with that ID.
        If Tnt_ID = 0 Then

            ' Get_Tnt_ID sets Tnt_ID to one more than the highest stored ID, and leaves it at 0
            ' when Tnt_Info has no rows.
            Get_Tnt_ID()

            ' An empty table leaves Tnt_ID at 0, so the first household ever saved receives ID 1.
            If Tnt_ID = 0 Then
                Tnt_ID = 1
            End If
            ' Tnt_ID now holds the new ID, and Save_Add_Tnt writes it into the inserted row. It
            ' stays set afterward, so a later save of the same household goes through
            ' Save_Edit_Tnt.
            Save_Add_Tnt()
        Else
            Save_Edit_Tnt()
        End If

    End Sub
    ''' <summary>
    ''' Finds the next free tenant ID by reading the largest stored Tnt_ID and adding one. It has no
    ''' error handler, so a database failure goes to Save_Tnt_Info and on to its caller.
    ''' </summary>
    Private Sub Get_Tnt_ID()
        '******************************************************************************************
        '======================  Tenant Info File Infomation 'RRHAKSTNTINFO.MDB'  ====================
        '******************************************************************************************

        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSTNTINFO.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim Tnt_Conn As New OleDbConnection(Sql)
        Sql = "Select * From [Tnt_Info] "
        ' The descending order puts the highest ID first, so reading a single row is enough.
        Sql = Sql & "Order by Tnt_ID DESC "

        Dim comm As New OleDbCommand(Sql, Tnt_Conn)
        Tnt_Conn.Open()
        Dim rds As OleDbDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
        ' With no rows, Read returns False and Tnt_ID keeps its 0, which Save_Tnt_Info turns into
        ' 1.
        If rds.Read Then

            ' Val converts the stored value to a number before adding one. If the highest ID is
            ' 41, the new household gets 42.
            Tnt_ID = Val(rds.Item("Tnt_ID")) + 1

        End If
        Tnt_Conn.Close()
        '***********************************************************************************************
    End Sub

    ''' <summary>
    ''' Rewrites the stored row whose key equals Tnt_ID with the current entry, then records the
    ''' saved values as the comparison snapshot used by Check_If_Saved. Tnt_ID must already exist in
    ''' Tnt_Info, because Rows.Find returns Nothing for a missing key and BeginEdit would then
    ''' throw.
    ''' </summary>
    Private Sub Save_Edit_Tnt()

        '***********************************************************************************************

        Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSTNTINFO.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Using objConnection As New OleDbConnection(Sql)

            Dim objAdapter1 As New OleDbDataAdapter()

            ' ************ Open Tnt_Info Table ***********************
            Sql = "Select * From Tnt_Info"

            objAdapter1.SelectCommand = New OleDbCommand(Sql, objConnection)
            ' The command builder derives the UPDATE statement that objAdapter1.Update uses for
            ' the edited row from this SELECT and the table key.
            Dim objCommandBuilder As New OleDbCommandBuilder(objAdapter1)

            objConnection.Open()

            ' ************ Create DataSet and put Tnt_Info Table in it ***********

            Dim MyDataSet As New DataSet()

            ' FillSchema loads the table's primary key into the DataTable. Rows.Find below
            ' searches only by that key and throws if the table has none.
            objAdapter1.FillSchema(MyDataSet, SchemaType.Source, "Tnt_Info")
            objAdapter1.Fill(MyDataSet, "Tnt_Info")

            '************* Create DataTable and copy DataSet into it **************

            Dim TntInfoTable As DataTable = MyDataSet.Tables("Tnt_Info")

            '******************** Moving Current Record to Update Template **************************
            ' Find returns the loaded row whose primary key equals Tnt_ID.
            Dim TntInfoRow As System.Data.DataRow = TntInfoTable.Rows.Find(Tnt_ID)

            ' BeginEdit and EndEdit group the field changes so the row's Modified state is set
            ' once before Update turns it into an UPDATE.
            TntInfoRow.BeginEdit()

            ' Tnt_ID and Proj_ID are not rewritten; the row keeps its stored key and project.
            TntInfoRow("Unit_No") = Unit_No
            TntInfoRow("Unit_Add") = Unit_Add
            TntInfoRow("Unit_City") = Unit_City
            TntInfoRow("Unit_Zip") = Unit_Zip

            TntInfoRow("Tnt1") = Tnt1
            TntInfoRow("Tnt1A") = Tnt1A
            TntInfoRow("Tnt1_BD") = Tnt1_BD
            TntInfoRow("Tnt1_RHead") = Tnt1_RHead

            TntInfoRow("Tnt2") = Tnt2
            TntInfoRow("Tnt2A") = Tnt2A
            TntInfoRow("Tnt2_BD") = Tnt2_BD
            TntInfoRow("Tnt2_RHead") = Tnt2_RHead

            TntInfoRow("Tnt3") = Tnt3
            TntInfoRow("Tnt3A") = Tnt3A
            TntInfoRow("Tnt3_BD") = Tnt3_BD
            TntInfoRow("Tnt3_RHead") = Tnt3_RHead

            TntInfoRow("Tnt4") = Tnt4
            TntInfoRow("Tnt4A") = Tnt4A
            TntInfoRow("Tnt4_BD") = Tnt4_BD
            TntInfoRow("Tnt4_RHead") = Tnt4_RHead

            TntInfoRow("Tnt5") = Tnt5
            TntInfoRow("Tnt5A") = Tnt5A
            TntInfoRow("Tnt5_BD") = Tnt5_BD
            TntInfoRow("Tnt5_RHead") = Tnt5_RHead

            TntInfoRow("Tnt6") = Tnt6
            TntInfoRow("Tnt6A") = Tnt6A
            TntInfoRow("Tnt6_BD") = Tnt6_BD
            TntInfoRow("Tnt6_RHead") = Tnt6_RHead

            TntInfoRow("Tnt7") = Tnt7
            TntInfoRow("Tnt7A") = Tnt7A
            TntInfoRow("Tnt7_BD") = Tnt7_BD
            TntInfoRow("Tnt7_RHead") = Tnt7_RHead

            TntInfoRow("Tnt8") = Tnt8
            TntInfoRow("Tnt8A") = Tnt8A
            TntInfoRow("Tnt8_BD") = Tnt8_BD
            TntInfoRow("Tnt8_RHead") = Tnt8_RHead

            TntInfoRow("Tnt9") = Tnt9
            TntInfoRow("Tnt9A") = Tnt9A
            TntInfoRow("Tnt9_BD") = Tnt9_BD
            TntInfoRow("Tnt9_RHead") = Tnt9_RHead

            TntInfoRow("Tnt10") = Tnt10
            TntInfoRow("Tnt10A") = Tnt10A
            TntInfoRow("Tnt10_BD") = Tnt10_BD
            TntInfoRow("Tnt10_RHead") = Tnt10_RHead

            TntInfoRow("Lease_Enter_Dt") = Entr_Dt
            TntInfoRow("Lease_Eff") = Eff_Dt
            TntInfoRow("Lease_End") = End_Dt
            ' Every save clears Lease_Renewal, whatever the row held before.
            TntInfoRow("Lease_Renewal") = ""

            TntInfoRow("GMC") = GMC
            TntInfoRow("TMR") = Tnt_Rnt
            TntInfoRow("UR") = Utl_Ref
            TntInfoRow("SD") = Sec_Dep
            ' Pro_Rate is written to PR here, but it is not part of the snapshot below, so
            ' Check_If_Saved does not compare it.
            TntInfoRow("PR") = Pro_Rate

            TntInfoRow("Bas") = Bas
            TntInfoRow("Note_Rate") = Mkt
            TntInfoRow("UA") = Utl

            ' Rnt_Lev and UP are reset to 0 on every save, just as in Save_Add_Tnt.
            TntInfoRow("Rnt_Lev") = 0
            TntInfoRow("UP") = 0

            TntInfoRow.EndEdit()

            ' Update sends only changed rows, so this writes just the edited household row back to
            ' the database.
            objAdapter1.Update(TntInfoTable)
            objConnection.Close()

            '************** Storing last comparables used ********************
            T_Unit_No = Unit_No
            ' The snapshot is taken only after Update has returned. Check_If_Saved compares these
            ' T_ values with the current entry to detect later changes.
            T_Unit_Add = Unit_Add
            T_Unit_City = Unit_City
            T_Unit_Zip = Unit_Zip
            T_Entr_Dt = Entr_Dt
            T_Eff_Dt = Eff_Dt
            T_End_Dt = End_Dt
            T_Tnt1 = Tnt1
            T_Tnt2 = Tnt2
            T_Tnt3 = Tnt3
            T_Tnt4 = Tnt4
            T_Tnt5 = Tnt5
            T_Tnt6 = Tnt6
            T_Tnt7 = Tnt7
            T_Tnt8 = Tnt8
            T_Tnt9 = Tnt9
            T_Tnt10 = Tnt10
            T_Tnt1A = Tnt1A
            T_Tnt2A = Tnt2A
            T_Tnt3A = Tnt3A
            T_Tnt4A = Tnt4A
            T_Tnt5A = Tnt5A
            T_Tnt6A = Tnt6A
            T_Tnt7A = Tnt7A
            T_Tnt8A = Tnt8A
            T_Tnt9A = Tnt9A
            T_Tnt10A = Tnt10A
            T_Tnt1_BD = Tnt1_BD
            T_Tnt2_BD = Tnt2_BD
            T_Tnt3_BD = Tnt3_BD
            T_Tnt4_BD = Tnt4_BD
            T_Tnt5_BD = Tnt5_BD
            T_Tnt6_BD = Tnt6_BD
            T_Tnt7_BD = Tnt7_BD
            T_Tnt8_BD = Tnt8_BD
            T_Tnt9_BD = Tnt9_BD
            T_Tnt10_BD = Tnt10_BD
            T_Tnt1_RHead = Tnt1_RHead
            T_Tnt2_RHead = Tnt2_RHead
            T_Tnt3_RHead = Tnt3_RHead
            T_Tnt4_RHead = Tnt4_RHead
            T_Tnt5_RHead = Tnt5_RHead
            T_Tnt6_RHead = Tnt6_RHead
            T_Tnt7_RHead = Tnt7_RHead
            T_Tnt8_RHead = Tnt8_RHead
            T_Tnt9_RHead = Tnt9_RHead
            T_Tnt10_RHead = Tnt10_RHead
            T_GMC = GMC
            T_Tnt_Rnt = Tnt_Rnt
            T_Utl_Ref = Utl_Ref
            T_Sec_Dep = Sec_Dep
            T_Bas = Bas
            T_Mkt = Mkt
            T_Utl = Utl
            ' Save_Chk = 0 marks the entry as saved until Check_If_Saved finds a difference from
            ' the snapshot.
            Save_Chk = 0

            '*******************************************************************************************

        End Using

    End Sub


    ''' <summary>
    ''' Inserts a new Tnt_Info row with the current Tnt_ID and Proj_ID, then records the saved
    ''' values as the comparison snapshot. It relies on Save_Tnt_Info having already assigned
    ''' Tnt_ID.
    ''' </summary>
    Private Sub Save_Add_Tnt()

        '******************************************************************************************
        '======================  Tenant Info File Infomation 'RRHAKSTNTINFO.MDB'  =========================
        '******************************************************************************************
        Try

            ' This sub assigns the shared Sql, first with the connection string and then with the
            ' SELECT text, instead of a local variable.
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSTNTINFO.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            Using objConnection As New OleDbConnection(Sql)

                Dim objAdapter1 As New OleDbDataAdapter()

                ' ************ Open Tnt_Info Table ***********************

                Sql = "Select * From Tnt_Info"

                objAdapter1.SelectCommand = New OleDbCommand(Sql, objConnection)
                ' The command builder supplies the INSERT statement that Update uses for the added
                ' row.
                Dim objCommandBuilder As New OleDbCommandBuilder(objAdapter1)

                objConnection.Open()

                ' ************ Create DataSet and put Tnt_Info Table 'Tnt_Info' in it ***********

                Dim MyDataSet As New DataSet()

                ' Fill loads the existing rows and the column layout; no FillSchema is needed
                ' because the new row is only added, never looked up by key.
                objAdapter1.Fill(MyDataSet, "Tnt_Info")

                '************* Create DataTable and copy DataSet into it **************

                Dim Tnt_InfoTable As DataTable = MyDataSet.Tables("Tnt_Info")

                Dim Tnt_InfoRow As System.Data.DataRow
                Tnt_InfoRow = Tnt_InfoTable.NewRow()
                ' Tnt_ID and Proj_ID are written only when a row is created; Save_Edit_Tnt leaves
                ' both untouched afterward.
                Tnt_InfoRow("Tnt_ID") = Tnt_ID
                Tnt_InfoRow("Proj_ID") = Proj_ID
                Tnt_InfoRow("Unit_No") = Unit_No
                Tnt_InfoRow("Unit_Add") = Unit_Add
                Tnt_InfoRow("Unit_City") = Unit_City
                Tnt_InfoRow("Unit_Zip") = Unit_Zip

                Tnt_InfoRow("Tnt1") = Tnt1
                Tnt_InfoRow("Tnt1A") = Tnt1A
                Tnt_InfoRow("Tnt1_BD") = Tnt1_BD
                Tnt_InfoRow("Tnt1_RHead") = Tnt1_RHead

                Tnt_InfoRow("Tnt2") = Tnt2
                Tnt_InfoRow("Tnt2A") = Tnt2A
                Tnt_InfoRow("Tnt2_BD") = Tnt2_BD
                Tnt_InfoRow("Tnt2_RHead") = Tnt2_RHead

                Tnt_InfoRow("Tnt3") = Tnt3
                Tnt_InfoRow("Tnt3A") = Tnt3A
                Tnt_InfoRow("Tnt3_BD") = Tnt3_BD
                Tnt_InfoRow("Tnt3_RHead") = Tnt3_RHead

                Tnt_InfoRow("Tnt4") = Tnt4
                Tnt_InfoRow("Tnt4A") = Tnt4A
                Tnt_InfoRow("Tnt4_BD") = Tnt4_BD
                Tnt_InfoRow("Tnt4_RHead") = Tnt4_RHead

                Tnt_InfoRow("Tnt5") = Tnt5
                Tnt_InfoRow("Tnt5A") = Tnt5A
                Tnt_InfoRow("Tnt5_BD") = Tnt5_BD
                Tnt_InfoRow("Tnt5_RHead") = Tnt5_RHead

                Tnt_InfoRow("Tnt6") = Tnt6
                Tnt_InfoRow("Tnt6A") = Tnt6A
                Tnt_InfoRow("Tnt6_BD") = Tnt6_BD
                Tnt_InfoRow("Tnt6_RHead") = Tnt6_RHead

                Tnt_InfoRow("Tnt7") = Tnt7
                Tnt_InfoRow("Tnt7A") = Tnt7A
                Tnt_InfoRow("Tnt7_BD") = Tnt7_BD
                Tnt_InfoRow("Tnt7_RHead") = Tnt7_RHead

                Tnt_InfoRow("Tnt8") = Tnt8
                Tnt_InfoRow("Tnt8A") = Tnt8A
                Tnt_InfoRow("Tnt8_BD") = Tnt8_BD
                Tnt_InfoRow("Tnt8_RHead") = Tnt8_RHead

                Tnt_InfoRow("Tnt9") = Tnt9
                Tnt_InfoRow("Tnt9A") = Tnt9A
                Tnt_InfoRow("Tnt9_BD") = Tnt9_BD
                Tnt_InfoRow("Tnt9_RHead") = Tnt9_RHead

                Tnt_InfoRow("Tnt10") = Tnt10
                Tnt_InfoRow("Tnt10A") = Tnt10A
                Tnt_InfoRow("Tnt10_BD") = Tnt10_BD
                Tnt_InfoRow("Tnt10_RHead") = Tnt10_RHead

                Tnt_InfoRow("Lease_Enter_Dt") = Entr_Dt
                Tnt_InfoRow("Lease_Eff") = Eff_Dt
                Tnt_InfoRow("Lease_End") = End_Dt
                Tnt_InfoRow("Lease_Renewal") = ""

                Tnt_InfoRow("GMC") = GMC
                Tnt_InfoRow("TMR") = Tnt_Rnt
                Tnt_InfoRow("UR") = Utl_Ref
                Tnt_InfoRow("SD") = Sec_Dep
                Tnt_InfoRow("PR") = Pro_Rate

                Tnt_InfoRow("Bas") = Bas
                Tnt_InfoRow("Note_Rate") = Mkt
                Tnt_InfoRow("UA") = Utl

                Tnt_InfoRow("Rnt_Lev") = 0
                Tnt_InfoRow("UP") = 0

                ' The row enters the table in the Added state, so Update inserts it.
                MyDataSet.Tables("Tnt_Info").Rows.Add(Tnt_InfoRow)

                ' ************ Update Tnt_Info Table, Adds new record ***********************

                objAdapter1.Update(Tnt_InfoTable)
                ' The explicit Close comes before the snapshot below; the Using block would close
                ' the connection anyway at End Using.
                objConnection.Close()

                '************** Storing last comparables used ********************
                T_Unit_No = Unit_No
                ' These assignments are inside the Try and come after Update, so a failed insert
                ' skips them and leaves the previous snapshot and Save_Chk as they were.
                T_Unit_Add = Unit_Add
                T_Unit_City = Unit_City
                T_Unit_Zip = Unit_Zip

                T_Entr_Dt = Entr_Dt
                T_Eff_Dt = Eff_Dt
                T_End_Dt = End_Dt

                T_Tnt1 = Tnt1
                T_Tnt2 = Tnt2
                T_Tnt3 = Tnt3
                T_Tnt4 = Tnt4
                T_Tnt5 = Tnt5
                T_Tnt6 = Tnt6
                T_Tnt7 = Tnt7
                T_Tnt8 = Tnt8
                T_Tnt9 = Tnt9
                T_Tnt10 = Tnt10

                T_Tnt1A = Tnt1A
                T_Tnt2A = Tnt2A
                T_Tnt3A = Tnt3A
                T_Tnt4A = Tnt4A
                T_Tnt5A = Tnt5A
                T_Tnt6A = Tnt6A
                T_Tnt7A = Tnt7A
                T_Tnt8A = Tnt8A
                T_Tnt9A = Tnt9A
                T_Tnt10A = Tnt10A

                T_Tnt1_BD = Tnt1_BD
                T_Tnt2_BD = Tnt2_BD
                T_Tnt3_BD = Tnt3_BD
                T_Tnt4_BD = Tnt4_BD
                T_Tnt5_BD = Tnt5_BD
                T_Tnt6_BD = Tnt6_BD
                T_Tnt7_BD = Tnt7_BD
                T_Tnt8_BD = Tnt8_BD
                T_Tnt9_BD = Tnt9_BD
                T_Tnt10_BD = Tnt10_BD

                T_Tnt1_RHead = Tnt1_RHead
                T_Tnt2_RHead = Tnt2_RHead
                T_Tnt3_RHead = Tnt3_RHead
                T_Tnt4_RHead = Tnt4_RHead
                T_Tnt5_RHead = Tnt5_RHead
                T_Tnt6_RHead = Tnt6_RHead
                T_Tnt7_RHead = Tnt7_RHead
                T_Tnt8_RHead = Tnt8_RHead
                T_Tnt9_RHead = Tnt9_RHead
                T_Tnt10_RHead = Tnt10_RHead

                T_GMC = GMC
                T_Tnt_Rnt = Tnt_Rnt
                T_Utl_Ref = Utl_Ref
                T_Sec_Dep = Sec_Dep

                T_Bas = Bas
                T_Mkt = Mkt
                T_Utl = Utl
                ' Save_Chk = 0 marks the entry as saved until Check_If_Saved finds a difference.
                Save_Chk = 0

            End Using

        Catch ex As Exception
            ' The method name is put in front of the error text, and Cncl is not changed. A caller
            ' must therefore rely on the message and the unchanged snapshot to know the insert did
            ' not happen.
            MsgBox("Save_Add_Tnt " & ex.Message)

        End Try

    End Sub
    '***********************************************************************************************
    '***********************************************************************************************
    '************************************ End of Tenant DB Connection ******************************
    '*********************************************************************************************** 
    '********************************* Display Data On Lease Print Screen **************************
    '*********************************************************************************************** 
    Public Sub Fill__Main_Screen()

        ' Copies the current entry into the controls of the IXNERIX_Lease form: names and
        ' relationships as stored, dates formatted with slashes, amounts formatted as money, and
        ' the Tnt1A to Tnt10A flags as check boxes. It only writes to the form and changes no
        ' stored value.
        IXNERIX_Lease.Tx1.Text = Unit_No
        IXNERIX_Lease.Tx2.Text = Unit_Add
        IXNERIX_Lease.Tx44.Text = Unit_City
        IXNERIX_Lease.Tx45.Text = Unit_Zip

        ' The member slots are filled in order, so after Sort_Tenant the printed names appear
        ' without gaps.
        IXNERIX_Lease.Tx3.Text = Tnt1
        IXNERIX_Lease.Tx6.Text = Tnt2
        IXNERIX_Lease.Tx9.Text = Tnt3
        IXNERIX_Lease.Tx12.Text = Tnt4
        IXNERIX_Lease.Tx15.Text = Tnt5
        IXNERIX_Lease.Tx18.Text = Tnt6
        IXNERIX_Lease.Tx21.Text = Tnt7
        IXNERIX_Lease.Tx24.Text = Tnt8
        IXNERIX_Lease.Tx38.Text = Tnt9
        IXNERIX_Lease.Tx41.Text = Tnt10

        ' A blank birth date shows as an empty box. Without this check the Mid formatting below
        ' would produce "//".
        If Tnt1_BD.Trim = "" Then
            IXNERIX_Lease.Tx4.Text = ""
        Else
            ' The date is stored as digits with no separators and split into parts of 2, 2 and 4
            ' characters. For example, "12345678" is shown as "12/34/5678", and a six-character
            ' value "123456" gives "12/34/56" because Mid returns an empty string beyond the end.
            IXNERIX_Lease.Tx4.Text = Mid(Tnt1_BD, 1, 2) & "/" & Mid(Tnt1_BD, 3, 2) & "/" & Mid(Tnt1_BD, 5, 4)
        End If

        If Tnt2_BD.Trim = "" Then
            IXNERIX_Lease.Tx7.Text = ""
        Else
            IXNERIX_Lease.Tx7.Text = Mid(Tnt2_BD, 1, 2) & "/" & Mid(Tnt2_BD, 3, 2) & "/" & Mid(Tnt2_BD, 5, 4)
        End If

        If Tnt3_BD.Trim = "" Then
            IXNERIX_Lease.Tx10.Text = ""
        Else
            IXNERIX_Lease.Tx10.Text = Mid(Tnt3_BD, 1, 2) & "/" & Mid(Tnt3_BD, 3, 2) & "/" & Mid(Tnt3_BD, 5, 4)
        End If

        If Tnt4_BD.Trim = "" Then
            IXNERIX_Lease.Tx13.Text = ""
        Else
            IXNERIX_Lease.Tx13.Text = Mid(Tnt4_BD, 1, 2) & "/" & Mid(Tnt4_BD, 3, 2) & "/" & Mid(Tnt4_BD, 5, 4)
        End If

        If Tnt5_BD.Trim = "" Then
            IXNERIX_Lease.Tx16.Text = ""
        Else
            IXNERIX_Lease.Tx16.Text = Mid(Tnt5_BD, 1, 2) & "/" & Mid(Tnt5_BD, 3, 2) & "/" & Mid(Tnt5_BD, 5, 4)
        End If

        If Tnt6_BD.Trim = "" Then
            IXNERIX_Lease.Tx19.Text = ""
        Else
            IXNERIX_Lease.Tx19.Text = Mid(Tnt6_BD, 1, 2) & "/" & Mid(Tnt6_BD, 3, 2) & "/" & Mid(Tnt6_BD, 5, 4)
        End If

        If Tnt7_BD.Trim = "" Then
            IXNERIX_Lease.Tx22.Text = ""
        Else
            IXNERIX_Lease.Tx22.Text = Mid(Tnt7_BD, 1, 2) & "/" & Mid(Tnt7_BD, 3, 2) & "/" & Mid(Tnt7_BD, 5, 4)
        End If


        If Tnt8_BD.Trim = "" Then
            IXNERIX_Lease.Tx25.Text = ""
        Else
            IXNERIX_Lease.Tx25.Text = Mid(Tnt8_BD, 1, 2) & "/" & Mid(Tnt8_BD, 3, 2) & "/" & Mid(Tnt8_BD, 5, 4)
        End If


        If Tnt9_BD.Trim = "" Then
            IXNERIX_Lease.Tx39.Text = ""
        Else
            IXNERIX_Lease.Tx39.Text = Mid(Tnt9_BD, 1, 2) & "/" & Mid(Tnt9_BD, 3, 2) & "/" & Mid(Tnt9_BD, 5, 4)
        End If


        If Tnt10_BD.Trim = "" Then
            IXNERIX_Lease.Tx42.Text = ""
        Else
            IXNERIX_Lease.Tx42.Text = Mid(Tnt10_BD, 1, 2) & "/" & Mid(Tnt10_BD, 3, 2) & "/" & Mid(Tnt10_BD, 5, 4)
        End If


        ' Relationships are copied as stored. Members with a blank name already had theirs cleared
        ' in Varify_Info.
        IXNERIX_Lease.Tx5.Text = Tnt1_RHead
        IXNERIX_Lease.Tx8.Text = Tnt2_RHead
        IXNERIX_Lease.Tx11.Text = Tnt3_RHead
        IXNERIX_Lease.Tx14.Text = Tnt4_RHead
        IXNERIX_Lease.Tx17.Text = Tnt5_RHead
        IXNERIX_Lease.Tx20.Text = Tnt6_RHead
        IXNERIX_Lease.Tx23.Text = Tnt7_RHead
        IXNERIX_Lease.Tx26.Text = Tnt8_RHead
        IXNERIX_Lease.Tx40.Text = Tnt9_RHead
        IXNERIX_Lease.Tx43.Text = Tnt10_RHead

        ' The three lease dates have no blank check here. An empty value appears as "//", while
        ' Varify_Info requires all three before a save.
        IXNERIX_Lease.Tx27.Text = Mid(Entr_Dt, 1, 2) & "/" & Mid(Entr_Dt, 3, 2) & "/" & Mid(Entr_Dt, 5, 4)
        IXNERIX_Lease.Tx28.Text = Mid(Eff_Dt, 1, 2) & "/" & Mid(Eff_Dt, 3, 2) & "/" & Mid(Eff_Dt, 5, 4)
        IXNERIX_Lease.Tx29.Text = Mid(End_Dt, 1, 2) & "/" & Mid(End_Dt, 3, 2) & "/" & Mid(End_Dt, 5, 4)

        ' The amounts are converted with CSng and formatted with a thousands separator and two
        ' decimals. For example, 1234.5 shows as "1,234.50", and 0 shows as "0.00" because of the
        ' digit placeholder before the decimal point.
        IXNERIX_Lease.Tx30.Text = Format(CSng(Bas), "###,###0.00")
        IXNERIX_Lease.Tx31.Text = Format(CSng(Mkt), "###,###0.00")
        IXNERIX_Lease.Tx32.Text = Format(CSng(Utl), "###,###0.00")
        IXNERIX_Lease.Tx33.Text = Format(CSng(GMC), "###,###0.00")
        IXNERIX_Lease.Tx34.Text = Format(CSng(Tnt_Rnt), "###,###0.00")
        IXNERIX_Lease.Tx35.Text = Format(CSng(Utl_Ref), "###,###0.00")
        IXNERIX_Lease.Tx36.Text = Format(CSng(Sec_Dep), "###,###0.00")

        '******************** Additional Tenant Info ***********************************
        IXNERIX_Lease.Chk1.Checked = Tnt1A

        ' The A flags for each member slot move as stored; Sort_Tenant does not reorder them
        ' together with the names.
        IXNERIX_Lease.Chk2.Checked = Tnt2A

        IXNERIX_Lease.Chk3.Checked = Tnt3A

        IXNERIX_Lease.Chk4.Checked = Tnt4A

        IXNERIX_Lease.Chk5.Checked = Tnt5A

        IXNERIX_Lease.Chk6.Checked = Tnt6A

        IXNERIX_Lease.Chk7.Checked = Tnt7A

        IXNERIX_Lease.Chk8.Checked = Tnt8A

        IXNERIX_Lease.Chk9.Checked = Tnt9A

        IXNERIX_Lease.Chk10.Checked = Tnt10A

        '******************** End Add Tenant ***************************************


    End Sub

    '*************************************************************************************
    '******************* Update Print Counter ********************************************
    '*************************************************************************************

    Public Sub Update_Print_Counter()

        ' Writes the in-memory Lease_Cnt into the Sys_Info row whose key equals LAN. This sub only
        ' stores the value and does not change Lease_Cnt itself.
        Cncl = 0

        Try
            Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSSYS.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using objconnection2 As New OleDbConnection(Sql)
                ' The connection is opened before Fill. Fill leaves an already open connection
                ' open, and it stays open for the Update.
                objconnection2.Open()
                Dim objAdapter2 As New OleDbDataAdapter()

                ' ************ Open System SYS_Info Table ***********************

                Sql = "Select * From SYS_Info"

                objAdapter2.SelectCommand = New OleDbCommand(Sql, objconnection2)
                ' The command builder provides the UPDATE statement for the edited row. It needs
                ' the key that FillSchema loads.
                Dim objCommandBuilder As New OleDbCommandBuilder(objAdapter2)

                ' ************ Create DataSet and put SYS_Info Table in it ***********

                Dim MyDataSet2 As New DataSet()

                ' FillSchema loads the primary key so that Rows.Find(LAN) can search it; without a
                ' key, Find throws.
                objAdapter2.FillSchema(MyDataSet2, SchemaType.Source, "SYS_Info")
                objAdapter2.Fill(MyDataSet2, "SYS_Info")

                '************* Create DataTable and copy DataSet into it **************

                Dim SYS_InfoTable As New DataTable()
                SYS_InfoTable = MyDataSet2.Tables("SYS_Info")

                '******************** Moving Current Record to Update Template **************************
                Dim SYS_InfoRow As System.Data.DataRow
                SYS_InfoRow = SYS_InfoTable.NewRow()

                ' LAN must equal the key value of a stored row, as loaded by Load_SYS_File. If no
                ' row matches, Find returns Nothing and BeginEdit throws into the Catch.
                SYS_InfoRow = SYS_InfoTable.Rows.Find(LAN)

                SYS_InfoRow.BeginEdit()
                ' Only Lease_Cnt is changed, so the UPDATE affects this one field of the matched
                ' row.
                SYS_InfoRow("Lease_Cnt") = Lease_Cnt

                SYS_InfoRow.EndEdit()

                objAdapter2.Update(SYS_InfoTable)
                objconnection2.Close()


            End Using

        Catch ex As Exception
            ' On failure a message is shown and Cncl is set to 1.
            MsgBox(ex.Message)
            Cncl = 1

        End Try

    End Sub

    '*************************************************************************************
    '************************ Save Printed Line *****************************************
    '*************************************************************************************
    Public Sub Save_Printed_Rpt()

        ' Adds one Rpt_Lst entry for the lease just printed, keyed by head tenant, unit,
        ' commencement date and project name. These are the same four values that
        ' Check_Rpt_To_Print later uses to detect a reprint.
        Cncl = 0

        Dim Sql As String
        ' The adapter is created before the Try, but the connection inside the Using block is what
        ' gets closed and disposed.
        Dim objAdapter1 As New OleDbDataAdapter

        Try

            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSSYS.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            Using Rpt_Conn As New OleDbConnection(Sql)
                ' The connection is opened before Fill, so it stays open through the Update below.
                Rpt_Conn.Open()

                Sql = "Select * From Rpt_Lst"

                objAdapter1.SelectCommand = New OleDbCommand(Sql, Rpt_Conn)
                Dim objCommandBuilder As New OleDbCommandBuilder(objAdapter1)

                ' ************ Create DataSet and put Rpt_Lst Table in it ***********

                Dim MyDataSet As New DataSet()
                objAdapter1.Fill(MyDataSet, "Rpt_Lst")

                '************* Create DataTable and copy DataSet into it **************

                Dim Rpt_LstTable As New DataTable()
                Rpt_LstTable = MyDataSet.Tables("Rpt_Lst")

                Dim Rpt_LstRow As System.Data.DataRow
                Rpt_LstRow = Rpt_LstTable.NewRow()

                ' The tenant name, unit and commencement date are trimmed in the same way
                ' Check_Rpt_To_Print trims its parameters, so a later lookup matches what is
                ' stored here. The project name is used as is in both places.
                Rpt_LstRow("Tnt_Name") = Tnt1.Trim()
                Rpt_LstRow("Unit_No") = Unit_No.Trim()
                Rpt_LstRow("Comm_Date") = Eff_Dt.Trim()
                Rpt_LstRow("Project_Name") = Proj_Name
                ' The print date is stored as a text value of year, two-digit month and two-digit
                ' day. Format with "00" pads single digits, so month 3 becomes "03" and day 7
                ' becomes "07".
                Rpt_LstRow("Date_Printed") = Today.Year & Format(Today.Month, "00") & Format(Today.Day, "00")

                ' Each call adds a new row. Nothing here stops the same lease from being logged
                ' twice; that check is left to the caller through Check_Rpt_To_Print.
                MyDataSet.Tables("Rpt_Lst").Rows.Add(Rpt_LstRow)

                ' ************ Add new records to Rpt_Lst Table *************

                objAdapter1.Update(Rpt_LstTable)

                Rpt_Conn.Close()

            End Using

        Catch ex As Exception
            ' Cncl = 1 tells the caller the printed lease was not logged.
            MsgBox(ex.Message)
            Cncl = 1

        End Try

    End Sub

    '****************************************************************************************************
    '********************** Check Printed List for duplicate ********************************************
    '****************************************************************************************************

    Public Sub Check_Rpt_To_Print()

        ' Sets Chk_RePrt to 1 when Rpt_Lst already holds an entry with the same unit, head tenant,
        ' commencement date and project name as the current entry, and to 0 otherwise.
        Try
            Cncl = 0
            ' Chk_RePrt is set to 0 before any database work, so if an exception occurs the caller
            ' sees "not printed yet".
            Chk_RePrt = 0        '****** No RePrint
            Dim Sql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSSYS.MDB" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            Dim Rpt_Conn As New OleDbConnection(Sql)
            Rpt_Conn.Open()
            Sql = "Select * From Rpt_Lst "
            ' OLE DB matches the ? placeholders by position, not by name, so the parameters must
            ' be added in the same order as the placeholders: Unit_No, Tnt_Name, Comm_Date,
            ' Project_Name.
            Sql = Sql & "Where Unit_No = ? "
            Sql = Sql & "And Tnt_Name = ? "
            Sql = Sql & "And Comm_Date = ? "
            Sql = Sql & "And Project_Name = ? "

            Dim Rpt_Comm As New OleDbCommand(Sql, Rpt_Conn)
            ' The parameter names are labels only; changing the order of these four lines would
            ' match the values against the wrong columns.
            Rpt_Comm.Parameters.AddWithValue("@Unit_No", Unit_No.Trim)
            Rpt_Comm.Parameters.AddWithValue("@Tnt_Name", Tnt1.Trim)
            Rpt_Comm.Parameters.AddWithValue("@Comm_Date", Eff_Dt.Trim)
            Rpt_Comm.Parameters.AddWithValue("@Project_Name", Proj_Name)
            ' The reader is used only for HasRows; no row is read, and closing the connection
            ' below also releases it.
            Dim Rpt_Rd As OleDbDataReader = Rpt_Comm.ExecuteReader()

            '************* Check for a printed report ********************

            If Rpt_Rd.HasRows Then
                '********** Already Printed *************

                Chk_RePrt = 1


            Else
                '********** Not Printed Yet ***************

                Chk_RePrt = 0
            End If

            ' This connection is not in a Using block, so an exception before this line leaves it
            ' open when the Catch runs.
            Rpt_Conn.Close()

        Catch ex As Exception
            ' The error is shown and Cncl stays 0, with Chk_RePrt left at the value it held when
            ' the error occurred.
            MsgBox(ex.Message)

        End Try

    End Sub

    '*************************************************************************************************
    '******************************* Check if info was Saved *****************************************
    '*************************************************************************************************

    Public Sub Check_If_Saved()
        ' Sets Save_Chk to 1 at the first difference between the snapshot taken at the last save
        ' and the current entry, and leaves it at 0 when every compared value matches. The
        ' snapshot is written only by Save_Edit_Tnt and Save_Add_Tnt after a successful Update.
        Save_Chk = 0

        ' Text values are compared after trimming both sides, so a change that only adds or
        ' removes surrounding spaces does not count as unsaved.
        If T_Unit_No.Trim <> Unit_No.Trim Then
            Save_Chk = 1
            Exit Sub
        Else
            ' These three tests are separate Ifs rather than part of the Else chain, but their Exit
            ' Sub gives the same stop-at-first-difference result.
            If T_Unit_Add.Trim <> Unit_Add.Trim Then
                Save_Chk = 1
                Exit Sub
            End If
            If T_Unit_City.Trim <> Unit_City.Trim Then
                Save_Chk = 1
                Exit Sub
            End If
            If T_Unit_Zip.Trim <> Unit_Zip.Trim Then
                Save_Chk = 1
                Exit Sub
            End If
            If T_Entr_Dt.Trim <> Entr_Dt.Trim Then
                Save_Chk = 1
                Exit Sub
            Else
                If T_Eff_Dt.Trim <> Eff_Dt.Trim Then
                    Save_Chk = 1
                    Exit Sub
                Else
                    If T_End_Dt.Trim <> End_Dt.Trim Then
                        Save_Chk = 1
                        Exit Sub

                    Else
                        If T_Tnt1.Trim <> Tnt1.Trim Then
                            Save_Chk = 1
                            Exit Sub

                        Else
                            If T_Tnt2.Trim <> Tnt2.Trim Then
                                Save_Chk = 1
                                Exit Sub

                            Else
                                If T_Tnt3.Trim <> Tnt3.Trim Then
                                    Save_Chk = 1
                                    Exit Sub

                                Else
                                    If T_Tnt4.Trim <> Tnt4.Trim Then
                                        Save_Chk = 1
                                        Exit Sub

                                    Else
                                        If T_Tnt5.Trim <> Tnt5.Trim Then
                                            Save_Chk = 1
                                            Exit Sub

                                        Else
                                            If T_Tnt6.Trim <> Tnt6.Trim Then
                                                Save_Chk = 1
                                                Exit Sub

                                            Else
                                                If T_Tnt7.Trim <> Tnt7.Trim Then
                                                    Save_Chk = 1
                                                    Exit Sub

                                                Else
                                                    If T_Tnt8.Trim <> Tnt8.Trim Then
                                                        Save_Chk = 1
                                                        Exit Sub

                                                    Else
                                                        If T_Tnt9.Trim <> Tnt9.Trim Then
                                                            Save_Chk = 1
                                                            Exit Sub

                                                        Else
                                                            If T_Tnt10.Trim <> Tnt10.Trim Then
                                                                Save_Chk = 1
                                                                Exit Sub

                                                            Else
                                                                ' The A flags are compared directly, without
                                                                ' trimming.
                                                                If T_Tnt1A <> Tnt1A Then
                                                                    Save_Chk = 1
                                                                    Exit Sub

                                                                Else
                                                                    If T_Tnt2A <> Tnt2A Then
                                                                        Save_Chk = 1
                                                                        Exit Sub

                                                                    Else
                                                                        If T_Tnt3A <> Tnt3A Then
                                                                            Save_Chk = 1
                                                                            Exit Sub

                                                                        Else
                                                                            If T_Tnt4A <> Tnt4A Then
                                                                                Save_Chk = 1
                                                                                Exit Sub

                                                                            Else
                                                                                If T_Tnt5A <> Tnt5A Then
                                                                                    Save_Chk = 1
                                                                                    Exit Sub

                                                                                Else
                                                                                    If T_Tnt6A <> Tnt6A Then
                                                                                        Save_Chk = 1
                                                                                        Exit Sub

                                                                                    Else
                                                                                        If T_Tnt7A <> Tnt7A Then
                                                                                            Save_Chk = 1
                                                                                            Exit Sub

                                                                                        Else
                                                                                            If T_Tnt8A <> Tnt8A Then
                                                                                                Save_Chk = 1
                                                                                                Exit Sub

                                                                                            Else
                                                                                                If T_Tnt9A <> Tnt9A Then
                                                                                                    Save_Chk = 1
                                                                                                    Exit Sub

                                                                                                Else
                                                                                                    If T_Tnt10A <> Tnt10A Then
                                                                                                        Save_Chk = 1
                                                                                                        Exit Sub

                                                                                                    Else
                                                                                                        ' Birth dates are compared after trimming, in the
                                                                                                        ' same way as names, in slot order 1 to 10.
                                                                                                        If T_Tnt1_BD.Trim <> Tnt1_BD.Trim Then
                                                                                                            Save_Chk = 1
                                                                                                            Exit Sub

                                                                                                        Else
                                                                                                            If T_Tnt2_BD.Trim <> Tnt2_BD.Trim Then
                                                                                                                Save_Chk = 1
                                                                                                                Exit Sub

                                                                                                            Else
                                                                                                                If T_Tnt3_BD.Trim <> Tnt3_BD.Trim Then
                                                                                                                    Save_Chk = 1
                                                                                                                    Exit Sub

                                                                                                                Else
                                                                                                                    If T_Tnt4_BD.Trim <> Tnt4_BD.Trim Then
                                                                                                                        Save_Chk = 1
                                                                                                                        Exit Sub

                                                                                                                    Else
                                                                                                                        If T_Tnt5_BD.Trim <> Tnt5_BD.Trim Then
                                                                                                                            Save_Chk = 1
                                                                                                                            Exit Sub

                                                                                                                        Else
                                                                                                                            If T_Tnt6_BD.Trim <> Tnt6_BD.Trim Then
                                                                                                                                Save_Chk = 1
                                                                                                                                Exit Sub

                                                                                                                            Else
                                                                                                                                If T_Tnt7_BD.Trim <> Tnt7_BD.Trim Then
                                                                                                                                    Save_Chk = 1
                                                                                                                                    Exit Sub

                                                                                                                                Else
                                                                                                                                    If T_Tnt8_BD.Trim <> Tnt8_BD.Trim Then
                                                                                                                                        Save_Chk = 1
                                                                                                                                        Exit Sub

                                                                                                                                    Else
                                                                                                                                        If T_Tnt9_BD.Trim <> Tnt9_BD.Trim Then
                                                                                                                                            Save_Chk = 1
                                                                                                                                            Exit Sub

                                                                                                                                        Else
                                                                                                                                            If T_Tnt10_BD.Trim <> Tnt10_BD.Trim Then
                                                                                                                                                Save_Chk = 1
                                                                                                                                                Exit Sub

                                                                                                                                            Else
                                                                                                                                                ' Relationships are compared slot by slot against
                                                                                                                                                ' the T_ values stored at save time.
                                                                                                                                                If T_Tnt1_RHead.Trim <> Tnt1_RHead.Trim Then
                                                                                                                                                    Save_Chk = 1
                                                                                                                                                    Exit Sub

                                                                                                                                                Else
                                                                                                                                                    If T_Tnt2_RHead.Trim <> Tnt2_RHead.Trim Then
                                                                                                                                                        Save_Chk = 1
                                                                                                                                                        Exit Sub

                                                                                                                                                    Else
                                                                                                                                                        If T_Tnt3_RHead.Trim <> Tnt3_RHead.Trim Then
                                                                                                                                                            Save_Chk = 1
                                                                                                                                                            Exit Sub

                                                                                                                                                        Else
                                                                                                                                                            If T_Tnt4_RHead.Trim <> Tnt4_RHead.Trim Then
                                                                                                                                                                Save_Chk = 1
                                                                                                                                                                Exit Sub

                                                                                                                                                            Else
                                                                                                                                                                If T_Tnt5_RHead.Trim <> Tnt5_RHead.Trim Then
                                                                                                                                                                    Save_Chk = 1
                                                                                                                                                                    Exit Sub

                                                                                                                                                                Else
                                                                                                                                                                    If T_Tnt6_RHead.Trim <> Tnt6_RHead.Trim Then
                                                                                                                                                                        Save_Chk = 1
                                                                                                                                                                        Exit Sub

                                                                                                                                                                    Else
                                                                                                                                                                        If T_Tnt7_RHead.Trim <> Tnt7_RHead.Trim Then
                                                                                                                                                                            Save_Chk = 1
                                                                                                                                                                            Exit Sub

                                                                                                                                                                        Else
                                                                                                                                                                            If T_Tnt8_RHead.Trim <> Tnt8_RHead.Trim Then
                                                                                                                                                                                Save_Chk = 1
                                                                                                                                                                                Exit Sub

                                                                                                                                                                            Else
                                                                                                                                                                                If T_Tnt9_RHead.Trim <> Tnt9_RHead.Trim Then
                                                                                                                                                                                    Save_Chk = 1
                                                                                                                                                                                    Exit Sub

                                                                                                                                                                                Else
                                                                                                                                                                                    If T_Tnt10_RHead.Trim <> Tnt10_RHead.Trim Then
                                                                                                                                                                                        Save_Chk = 1
                                                                                                                                                                                        Exit Sub
                                                                                                                                                                                    Else
                                                                                                                                                                                        ' The money fields are compared exactly as stored,
                                                                                                                                                                                        ' so any numeric change, however small, marks the
                                                                                                                                                                                        ' entry as unsaved.
                                                                                                                                                                                        If T_GMC <> GMC Then
                                                                                                                                                                                            Save_Chk = 1
                                                                                                                                                                                            Exit Sub
                                                                                                                                                                                        Else
                                                                                                                                                                                            If T_Tnt_Rnt <> Tnt_Rnt Then
                                                                                                                                                                                                Save_Chk = 1
                                                                                                                                                                                                Exit Sub
                                                                                                                                                                                            Else
                                                                                                                                                                                                If T_Utl_Ref <> Utl_Ref Then
                                                                                                                                                                                                    Save_Chk = 1
                                                                                                                                                                                                    Exit Sub
                                                                                                                                                                                                Else
                                                                                                                                                                                                    If T_Sec_Dep <> Sec_Dep Then
                                                                                                                                                                                                        Save_Chk = 1
                                                                                                                                                                                                        Exit Sub
                                                                                                                                                                                                    Else
                                                                                                                                                                                                        If T_Bas <> Bas Then
                                                                                                                                                                                                            Save_Chk = 1
                                                                                                                                                                                                            Exit Sub
                                                                                                                                                                                                        Else
                                                                                                                                                                                                            If T_Mkt <> Mkt Then
                                                                                                                                                                                                                Save_Chk = 1
                                                                                                                                                                                                                Exit Sub
                                                                                                                                                                                                            Else
                                                                                                                                                                                                                ' This is the last comparison. If it passes, the sub
                                                                                                                                                                                                                ' ends with Save_Chk still 0, meaning no change was
                                                                                                                                                                                                                ' found since the last save.
                                                                                                                                                                                                                If T_Utl <> Utl Then
                                                                                                                                                                                                                    Save_Chk = 1
                                                                                                                                                                                                                    Exit Sub
                                                                                                                                                                                                                Else

                                                                                                                                                                                                                End If
                                                                                                                                                                                                            End If
                                                                                                                                                                                                        End If
                                                                                                                                                                                                    End If
                                                                                                                                                                                                End If
                                                                                                                                                                                            End If
                                                                                                                                                                                        End If
                                                                                                                                                                                    End If

                                                                                                                                                                                End If
                                                                                                                                                                            End If
                                                                                                                                                                        End If
                                                                                                                                                                    End If
                                                                                                                                                                End If
                                                                                                                                                            End If
                                                                                                                                                        End If
                                                                                                                                                    End If
                                                                                                                                                End If
                                                                                                                                            End If

                                                                                                                                        End If

                                                                                                                                    End If

                                                                                                                                End If

                                                                                                                            End If

                                                                                                                        End If

                                                                                                                    End If

                                                                                                                End If

                                                                                                            End If

                                                                                                        End If

                                                                                                    End If

                                                                                                End If

                                                                                            End If

                                                                                        End If

                                                                                    End If

                                                                                End If

                                                                            End If

                                                                        End If

                                                                    End If

                                                                End If

                                                            End If

                                                        End If

                                                    End If

                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

    End Sub


End Module
