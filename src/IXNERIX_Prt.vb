''' <summary>
''' Dialog that writes the current lease into a fresh database copy, prints or previews the rental
''' agreement from it, and charges a lease against the count. Most state it uses, such as Rpt_MDB,
''' Lease_Cnt, Chk_RePrt and the Crystal objects, is declared outside this class.
''' </summary>
Public Class IXNERIX_Prt

    ''' <summary>
    ''' Resets the dialog each time it loads: no addendum ticked, output to the monitor, and no
    ''' temporary database path remembered.
    ''' </summary>
    Private Sub IXNERIX_Prt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        Chk_No2.Checked = False
        Chk_No3.Checked = False
        Chk_No4.Checked = False
        Chk_No5.Checked = False
        Chk_No6.Checked = False
        Chk_No7.Checked = False

        Sel_Monitor.Checked = True
        Sel_Printer.Checked = False

        Des = 0

        ' Clearing the path matters because the Print and Cancel handlers delete whatever file
        ' Rpt_MDB names.
        Rpt_MDB = ""

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Help_Click(sender As Object, e As EventArgs) Handles Cmd_Help.Click
        Dim Prj_Path As String

        ' The path becomes part of a URL-style argument, so spaces are encoded as %20, for example
        ' "C:\My App" becomes "C:\My%20App".
        Prj_Path = Replace(App_Path.Trim, " ", "%20")

        Call Process.Start((App_Path + "\HM2GO.EXE"), " /P:8810 /T:0 /PRJ:" + Prj_Path + "\help\index.html?help_print_options.htm")
    End Sub

    ''' <summary>
    ''' Main path: build the report database, print or preview from it, then delete it and close.
    ''' </summary>
    Private Sub Cmd_Print_Click(sender As Object, e As EventArgs) Handles Cmd_Print.Click

        Cncl = 0

        ' Order matters, because Print_Reports reads the file whose path Save_Report_Data leaves
        ' in Rpt_MDB.
        Call Check_Rpt_To_Print()
        Call Save_Report_Data()

        If Cncl = 0 Then Call Print_Reports()

        ' The temporary copy is removed even if saving or printing failed, since Save_Report_Data
        ' sets Rpt_MDB before it can fail.
        If Rpt_MDB.Trim <> "" Then
            If System.IO.File.Exists(Rpt_MDB) Then
                My.Computer.FileSystem.DeleteFile(Rpt_MDB, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If

            Rpt_MDB = ""
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' The test page reads the fixed system database through Rpt_MDB1, so it never creates a
    ''' temporary copy or touches the lease count.
    ''' </summary>
    Private Sub Cmd_Test_Click(sender As Object, e As EventArgs) Handles Cmd_Test.Click

        Rpt_MDB1 = App_Path + "\RRHAKSSYS.MDB"

        Call Print_Test_Page()
    End Sub

    ''' <summary>
    ''' Deletes any temporary copy still named by Rpt_MDB and clears the path before closing.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click

        If Rpt_MDB.Trim <> "" Then
            If System.IO.File.Exists(Rpt_MDB) Then
                My.Computer.FileSystem.DeleteFile(Rpt_MDB, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If

            Rpt_MDB = ""
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the empty template database to a file named after the current time, then inserts one
    ''' Rpt row holding the lease, household, rent and addendum values from shared variables.
    ''' </summary>
    Private Sub Save_Report_Data()
        Dim Copy_Name As String
        Dim Now_Time As Date = TimeOfDay
        Dim THr As String
        Dim TMn As String
        Dim TSc As String
        Dim Template_MDB As String

        ' Deletes the copy from any earlier run so that only one temporary file exists at a time.
        If Rpt_MDB.Trim <> "" Then
            If System.IO.File.Exists(Rpt_MDB) Then
                My.Computer.FileSystem.DeleteFile(Rpt_MDB, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        End If

        THr = Now_Time.Hour
        TMn = Now_Time.Minute
        TSc = Now_Time.Second

        ' Each part is padded to two digits, so 9:05:07 gives "09", "05", "07" and the file name
        ' 090507.MDB.
        If CDbl(THr) <= 9 Then
            THr = "0" + THr
        End If
        If CDbl(TMn) <= 9 Then
            TMn = "0" + TMn
        End If
        If CDbl(TSc) <= 9 Then
            TSc = "0" + TSc
        End If

        Copy_Name = (THr + TMn + TSc)

        Template_MDB = App_Path + "\Lse_Data.M03"

        Rpt_MDB = (App_Path + "\" + Copy_Name + ".MDB")

        ' The template holds the Rpt table the report expects; writing to a copy leaves the
        ' template itself unchanged.
        Call FileSystem.FileCopy(Template_MDB, Rpt_MDB)

        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Rpt_MDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            ' Using closes the connection even when an exception jumps to the Catch block.
            Using Sql_Conn As New OleDb.OleDbConnection(Sql)
                Dim Sql_DA As New OleDb.OleDbDataAdapter

                Sql = "Select * From Rpt"

                Sql_DA.SelectCommand = New System.Data.OleDb.OleDbCommand(Sql, Sql_Conn)

                ' The command builder creates the INSERT command that Sql_DA.Update needs, based
                ' on the Select above; without it Update cannot save the added row.
                Dim Sql_CB As New OleDb.OleDbCommandBuilder(Sql_DA)

                Sql_Conn.Open()

                Dim Sql_DS As New DataSet

                ' Existing rows are loaded only so the table schema is known; Update writes back
                ' only rows whose state has changed, which here is just the new row.
                Sql_DA.Fill(Sql_DS, "Rpt")

                Dim Sql_DT As DataTable = Sql_DS.Tables("Rpt")

                Dim DR As DataRow = Sql_DT.NewRow
                DR.Item("LAN") = LAN
                DR.Item("Project") = Proj_Name
                DR.Item("P_Addr") = P_Add
                DR.Item("P_CSZ") = P_CSZ
                DR.Item("Owner") = Own_Name
                DR.Item("O_Rep") = Own_Rep
                DR.Item("O_Phone") = Own_Phone
                DR.Item("Rnt_Pay") = Rnt_Pay
                DR.Item("Pay_Dt") = Pay_Dt
                DR.Item("Ele") = U_Ele
                DR.Item("Gas") = U_Gas
                DR.Item("Wat") = U_Wat
                ' These columns have no data on this form and always get fixed zeros or empty
                ' strings.
                DR.Item("Oth") = 0
                DR.Item("Trash") = U_Trsh
                DR.Item("Oth_Desc") = ""
                DR.Item("Exterm") = U_Ext
                DR.Item("Ex_Sex") = 0
                DR.Item("Oth_Sex") = ""
                DR.Item("Late_Fee") = 0
                DR.Item("Acc_Int") = 0
                DR.Item("NSF") = 0
                DR.Item("NSF_No") = 0
                DR.Item("Recert_Inc") = 0
                DR.Item("Recert_Not") = 0
                DR.Item("Recert_Comply") = 0
                DR.Item("Day_Vac") = 0
                DR.Item("Term_Reason") = Mgr_Name
                DR.Item("U_No") = Unit_No
                DR.Item("U_Add") = Unit_Add
                DR.Item("U_City") = Unit_City
                DR.Item("U_Zip") = Unit_Zip
                DR.Item("L_Entr") = Entr_Dt
                DR.Item("L_Beg") = Eff_Dt
                DR.Item("L_End") = End_Dt
                DR.Item("L_Renewal") = ""
                DR.Item("Head") = Tnt1
                DR.Item("Mbr2") = Tnt2
                DR.Item("Mbr3") = Tnt3
                DR.Item("Mbr4") = Tnt4
                DR.Item("Mbr5") = Tnt5
                DR.Item("Mbr6") = Tnt6
                DR.Item("Mbr7") = Tnt7
                DR.Item("Mbr8") = Tnt8
                DR.Item("Mbr9") = Tnt9
                DR.Item("Mbr10") = Tnt10
                DR.Item("Mbr1A") = Tnt1A
                DR.Item("Mbr2A") = Tnt2A
                DR.Item("Mbr3A") = Tnt3A
                DR.Item("Mbr4A") = Tnt4A
                DR.Item("Mbr5A") = Tnt5A
                DR.Item("Mbr6A") = Tnt6A
                DR.Item("Mbr7A") = Tnt7A
                DR.Item("Mbr8A") = Tnt8A
                DR.Item("Mbr9A") = Tnt9A
                DR.Item("Mbr10A") = Tnt10A
                DR.Item("Mbr1_BD") = Tnt1_BD
                DR.Item("Mbr2_BD") = Tnt2_BD
                DR.Item("Mbr3_BD") = Tnt3_BD
                DR.Item("Mbr4_BD") = Tnt4_BD
                DR.Item("Mbr5_BD") = Tnt5_BD
                DR.Item("Mbr6_BD") = Tnt6_BD
                DR.Item("Mbr7_BD") = Tnt7_BD
                DR.Item("Mbr8_BD") = Tnt8_BD
                DR.Item("Mbr9_BD") = Tnt9_BD
                DR.Item("Mbr10_BD") = Tnt10_BD
                DR.Item("Mbr1_RHead") = Tnt1_RHead
                DR.Item("Mbr2_RHead") = Tnt2_RHead
                DR.Item("Mbr3_RHead") = Tnt3_RHead
                DR.Item("Mbr4_RHead") = Tnt4_RHead
                DR.Item("Mbr5_RHead") = Tnt5_RHead
                DR.Item("Mbr6_RHead") = Tnt6_RHead
                DR.Item("Mbr7_RHead") = Tnt7_RHead
                DR.Item("Mbr8_RHead") = Tnt8_RHead
                DR.Item("Mbr9_RHead") = Tnt9_RHead
                DR.Item("Mbr10_RHead") = Tnt10_RHead
                DR.Item("Gross") = GMC
                DR.Item("T_Rent") = Tnt_Rnt
                DR.Item("UR") = Utl_Ref
                DR.Item("SecDep") = Sec_Dep
                DR.Item("ProRate") = Pro_Rate
                DR.Item("Basic") = Bas
                DR.Item("Note_Rate") = Mkt
                DR.Item("UA") = Utl
                DR.Item("Rnt_Lev") = 0
                DR.Item("UP") = 0
                DR.Item("Flood_Plain") = 0
                ' Each checkbox maps to the addendum one number lower, so Chk_No2 sets Adden_1
                ' through to Chk_No7 setting Adden_6; unticked boxes store 0.
                If Chk_No2.Checked = True Then
                    DR.Item("Adden_1") = 1
                Else
                    DR.Item("Adden_1") = 0
                End If
                If Chk_No3.Checked = True Then
                    DR.Item("Adden_2") = 1
                Else
                    DR.Item("Adden_2") = 0
                End If
                If Chk_No4.Checked = True Then
                    DR.Item("Adden_3") = 1
                Else
                    DR.Item("Adden_3") = 0
                End If
                If Chk_No5.Checked = True Then
                    DR.Item("Adden_4") = 1
                Else
                    DR.Item("Adden_4") = 0
                End If
                If Chk_No6.Checked = True Then
                    DR.Item("Adden_5") = 1
                Else
                    DR.Item("Adden_5") = 0
                End If
                If Chk_No7.Checked = True Then
                    DR.Item("Adden_6") = 1
                Else
                    DR.Item("Adden_6") = 0
                End If

                DR.Item("Emerg_No") = Emerg_No.Trim
                DR.Item("Mgr_Add") = Mgr_Add.Trim
                DR.Item("Mgr_City") = Mgr_City.Trim
                DR.Item("Mgr_Zip") = Mgr_Zip.Trim
                DR.Item("Lock_1") = Lock_1
                DR.Item("Lock_2") = Lock_2
                DR.Item("Lock_3") = Lock_3

                Sql_DS.Tables("Rpt").Rows.Add(DR)

                ' Sends the inserted row to the copied database file so the report can read it.
                Sql_DA.Update(Sql_DT)

                Sql_Conn.Close()
            End Using
        Catch ex As Exception
            ' On any failure the user sees the message and Cncl is set to 1, so the caller
            ' prints nothing and charges no lease.
            Call MsgBox("Save_Report_Data " + ex.Message)
            Cncl = 1
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the agreement report, points it at the temporary database, then previews it or sends
    ''' it to the printer and records the lease use.
    ''' </summary>
    Private Sub Print_Reports()

        Me.Cursor = Cursors.WaitCursor

        Rpt_Name = (App_Path + "\ixnerix_rdlse.RPT")

        CryRpt.Load(Rpt_Name)

        With CrConnectionInfo
            .DatabaseName = Rpt_MDB
            .UserID = "admin"
            .Password = "YOUR_DB_PASSWORD"
        End With

        CrTables = CryRpt.Database.Tables

        ' Every table in the report gets the same connection, so all of them read the freshly
        ' written copy in Rpt_MDB.
        For Each CrTable In CrTables
            CrTableLogonInfo = CrTable.LogOnInfo
            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
        Next

        ' Preview is modal, and the lease is counted once the viewer closes, whether or not the
        ' user printed from it.
        If Sel_Monitor.Checked = True Then
            IXNERIX_Rpt_View.CRViewer1.ReportSource = CryRpt
            IXNERIX_Rpt_View.CRViewer1.Refresh()
            IXNERIX_Rpt_View.ShowDialog()
            CryRpt.Close()

            ' When Chk_RePrt is 0 the output counts as a new lease: it is saved, Lease_Cnt drops
            ' by one and the counter is stored. Any other value only shows a notice that no lease
            ' was used.
            If Chk_RePrt = 0 Then
                Call Save_Printed_Rpt()
                Lease_Cnt = Lease_Cnt - 1
                Call Update_Print_Counter()
                IXNERIX_Lease_used.ShowDialog()
            Else
                IXNERIX_No_Leases_Used.ShowDialog()
            End If

        ElseIf Sel_Printer.Checked = True Then
            PrintDialog1.AllowPrintToFile = False

            Dim PrintDoc As New System.Drawing.Printing.PrintDocument

            PrintDialog1.Document = PrintDoc

            ' If the user cancels the printer dialog, nothing is printed and no lease is counted.
            Dim RESULT As DialogResult = PrintDialog1.ShowDialog()

            If (RESULT = System.Windows.Forms.DialogResult.OK) Then
                Dim Copy As Integer = PrintDoc.PrinterSettings.Copies
                Dim FromPage As Integer = PrintDoc.PrinterSettings.FromPage
                Dim ToPage As Integer = PrintDoc.PrinterSettings.ToPage
                Dim PrinterName As String = PrintDoc.PrinterSettings.PrinterName

                CryRpt.PrintOptions.PrinterName = PrinterName
                ' The copy count, page range and printer chosen in the dialog go straight to
                ' Crystal, with collation turned on.
                CryRpt.PrintToPrinter(Copy, True, FromPage, ToPage)
                CryRpt.Close()

                If Chk_RePrt = 0 Then
                    Call Save_Printed_Rpt()
                    Lease_Cnt = Lease_Cnt - 1
                    Call Update_Print_Counter()
                    IXNERIX_Lease_used.ShowDialog()
                Else
                    IXNERIX_No_Leases_Used.ShowDialog()
                End If
            End If
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same preview-or-print flow as Print_Reports, but for the test report against Rpt_MDB1 and
    ''' with no lease counting.
    ''' </summary>
    Private Sub Print_Test_Page()

        Me.Cursor = Cursors.WaitCursor

        Rpt_Name = (App_Path + "\ixnerix_test.RPT")

        CryRpt.Load(Rpt_Name)

        With CrConnectionInfo
            .DatabaseName = Rpt_MDB1
            .UserID = "admin"
            .Password = "YOUR_DB_PASSWORD"
        End With

        CrTables = CryRpt.Database.Tables

        For Each CrTable In CrTables
            CrTableLogonInfo = CrTable.LogOnInfo
            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
        Next

        If Sel_Monitor.Checked = True Then

            IXNERIX_Rpt_View.CRViewer1.ReportSource = CryRpt
            IXNERIX_Rpt_View.CRViewer1.Refresh()
            IXNERIX_Rpt_View.ShowDialog()

        ElseIf Sel_Printer.Checked = True Then

            PrintDialog1.AllowPrintToFile = False

            Dim PrintDoc As New System.Drawing.Printing.PrintDocument

            PrintDialog1.Document = PrintDoc

            Dim RESULT As DialogResult = PrintDialog1.ShowDialog()

            If (RESULT = System.Windows.Forms.DialogResult.OK) Then
                Dim Copy As Integer = PrintDoc.PrinterSettings.Copies
                Dim FromPage As Integer = PrintDoc.PrinterSettings.FromPage
                Dim ToPage As Integer = PrintDoc.PrinterSettings.ToPage
                Dim PrinterName As String = PrintDoc.PrinterSettings.PrinterName

                CryRpt.PrintOptions.PrinterName = PrinterName
                CryRpt.PrintToPrinter(Copy, True, FromPage, ToPage)

                CryRpt.Close()

            End If

        End If

        Me.Cursor = Cursors.Default

    End Sub

End Class
