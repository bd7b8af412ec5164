Imports System.IO.Path
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.math

''' <summary>
''' Tenant picker for the current project. Set_Screen fills the list, and each list row carries the
''' tenant ID in a fixed column so the OK, double-click and Delete paths can read it back out of the
''' row text.
''' </summary>
Public Class IXNERIX_TntSel
    ''' <summary>
    ''' ID of the row chosen for deletion. Cmd_Delete_Click sets it just before calling
    ''' Delete_Entry, and it is used only as the key for that delete.
    ''' </summary>
    Private T_TntID As Double
    ''' <summary>
    ''' The project name heads the list and Set_Screen loads the rows, with the wait cursor shown
    ''' during the database read.
    ''' </summary>
    Private Sub IXNERIX_TntSel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--- Set Wait-cursor
        Me.Cursor = Cursors.WaitCursor
        '--- Set Remarks
        Lbl1.Text = Proj_Name
        '--- Fill Screen
        Set_Screen()
        '--- Set Default Cursor
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Launches HM2GO.EXE from the application folder with the tenant-selection help page as its
    ''' target.
    ''' </summary>
    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        ' Only the copy placed inside the page argument has its spaces encoded as %20, because it
        ' travels as part of a URL; the executable path given to Process.Start stays unencoded.
        ' For example, C:\My App becomes C:\My%20App.
        Dim Prj_Path As String = Replace(App_Path.Trim, " ", "%20")
        Process.Start(App_Path & "\HM2GO.EXE", " /P:8810 /T:0 /PRJ:" & Prj_Path & "\help\index.html?help_tenant_selection.htm")
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the selected tenant by ID, then rebuilds the list; with
    ''' nothing selected it only shows a message.
    ''' </summary>
    Private Sub Cmd_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Delete.Click
        Me.Cursor = Cursors.WaitCursor
        If ListBox1.SelectedItems.Count > 0 Then
            If MsgBox("Are you sure you want to delete this entry?", vbCritical + vbQuestion + vbYesNo, " Delete ...") = vbYes Then
                ' Set_Screen pads the unit to 12, the name to 31 and the date to 15 characters, so
                ' the ID column starts at character 59. Reading 15 characters from 58 picks up the
                ' last padding space of the date plus up to 14 ID characters, and Trim drops the
                ' space and the trailing padding.
                T_TntID = Trim(Mid(ListBox1.Text, 58, 15))
                ' T_TntID has to be set before this call, because Delete_Entry reads it as its
                ' only key.
                Delete_Entry()
                ' Reloads the list from the database so the deleted tenant no longer appears.
                Set_Screen()
                If Cncl = 0 Then MsgBox("Tenant has been Successfully Deleted!", vbInformation, " Tenant Selection ...")
                Me.Cursor = Cursors.Default
            End If
        Else
            MsgBox("Tenant has not been selected!", vbInformation, " Tenant Selection ...")
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the selected tenant into the shared fields, calls Fill__Main_Screen and closes; the
    ''' dialog stays open when no row is selected or the row cannot be loaded.
    ''' </summary>
    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Me.Cursor = Cursors.WaitCursor
        If ListBox1.SelectedItems.Count > 0 Then
            ' Uses the same column extraction as Cmd_Delete_Click. Tnt_ID must be set first
            ' because Load_Tnt uses it as a query parameter.
            Tnt_ID = Trim(Mid(ListBox1.Text, 58, 15))
            Load_Tnt()
            ' Runs only after Load_Tnt has copied the row into the shared fields.
            If Cncl = 0 Then
                Fill__Main_Screen()
                '--- Fill Screen
                Me.Cursor = Cursors.Default
                Me.Close()
            End If
        Else
            MsgBox("Tenant has not been selected!", vbInformation, " Tenant Selection ...")
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Follows the same path as OK. Text is blank when no row is selected, so the guard returns
    ''' without loading or closing.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        If ListBox1.Text.Trim = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Tnt_ID = Trim(Mid(ListBox1.Text, 58, 15))
        Load_Tnt()
        If Cncl = 1 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Fill__Main_Screen()
        '--- Fill Screen
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from Tnt_Info for the current Proj_ID, one fixed-width text row per tenant
    ''' ordered by Unit_No. The Courier New font of ListBox1 keeps the columns lined up under the
    ''' header labels.
    ''' </summary>
    Private Sub Set_Screen()
        Dim MyCommand As OleDbCommand
        Dim MyReader As OleDbDataReader
        Dim Sql As String
        Dim C_Unit_No As String = ""
        Dim C_Tnt_Name As String = ""
        Dim C_Lease_Date As String = ""
        Dim C_Tnt_ID As String = ""
        ' Padding source, longer than the widest column (31), so Mid(field & Dum_Str, 1, n) always
        ' yields exactly n characters and cuts longer values.
        Dim Dum_Str As String = "                                                                "
        Try
            '--- 
            ListBox1.Items.Clear()
            '--- 
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSTNTINFO.MDB;Jet OLEDB:Database Password=<db-password>;"
            ' The database file sits in the application folder and is opened through Jet OLE DB
            ' with a database password; Load_Tnt and Delete_Entry build the same connection
            ' string.
            Using MyConnection As New OleDbConnection(Sql)
                '--- 
                Sql = "Select * From [Tnt_Info] "
                Sql &= "Where Proj_ID = ? "
                '--- 
                Sql &= "Order by Unit_No ASC "
                '--- 
                MyCommand = New OleDbCommand(Sql, MyConnection)
                ' OleDb binds ? placeholders by position, not by name, so the order of AddWithValue
                ' calls must match the order of the ? marks in the SQL.
                MyCommand.Parameters.AddWithValue("@Proj_ID", Proj_ID)
                MyConnection.Open()
                ' CloseConnection ties the connection to the reader; the explicit Close after the loop
                ' also ends it.
                MyReader = MyCommand.ExecuteReader(CommandBehavior.CloseConnection)
                While MyReader.Read
                    C_Tnt_ID = MyReader("Tnt_ID")
                    C_Unit_No = MyReader("Unit_No").ToString
                    C_Tnt_Name = MyReader("Tnt1").ToString
                    C_Lease_Date = MyReader("Lease_Eff").ToString
                    ' Lease_Eff is split 2/2/4 as an eight-character string, so 12345678 becomes
                    ' 12/34/5678. A shorter value gives shorter pieces, and the padding below still
                    ' fills the column to 15.
                    C_Lease_Date = Mid(C_Lease_Date, 1, 2) & "/" & Mid(C_Lease_Date, 3, 2) & "/" & Mid(C_Lease_Date, 5, 4)
                    '---
                    C_Unit_No = Mid(C_Unit_No & Dum_Str, 1, 12)
                    ' Names over 31 characters are cut so the date and ID columns keep their offsets.
                    C_Tnt_Name = Mid(C_Tnt_Name & Dum_Str, 1, 31)
                    C_Lease_Date = Mid(C_Lease_Date & Dum_Str, 1, 15)
                    ' Only the first 14 characters of this field are recovered by the code that reads
                    ' IDs back from the row text.
                    C_Tnt_ID = Mid(C_Tnt_ID & Dum_Str, 1, 20)
                    '---
                    ListBox1.Items.Add((C_Unit_No) & (C_Tnt_Name) & (C_Lease_Date) & (C_Tnt_ID))
                End While
                MyConnection.Close()
            End Using
        Catch ex As Exception
            ' Any failure while opening, reading or converting shows its message and leaves only
            ' the rows added before it.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the one Tnt_Info row matching both Proj_ID and Tnt_ID into the shared lease and
    ''' household fields, then copies them into the T_ fields. A failure is shown and sets Cncl to 1.
    ''' </summary>
    Private Sub Load_Tnt()
        Dim MyCommand As OleDbCommand
        Dim MyReader As OleDbDataReader
        Dim Sql As String
        Cncl = 0
        Try
            '--- 
            ListBox1.Items.Clear()
            '--- 
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSTNTINFO.MDB;Jet OLEDB:Database Password=<db-password>;"
            Using MyConnection As New OleDbConnection(Sql)
                '--- 
                Sql = "Select * From [Tnt_Info] "
                Sql &= "Where Proj_ID = ? "
                Sql &= "And Tnt_ID = ? "
                MyCommand = New OleDbCommand(Sql, MyConnection)
                MyCommand.Parameters.AddWithValue("@Proj_ID", Proj_ID)
                ' This is the second ? in the SQL, so it must be added after Proj_ID.
                MyCommand.Parameters.AddWithValue("@Tnt_ID", Tnt_ID)
                MyConnection.Open()
                MyReader = MyCommand.ExecuteReader(CommandBehavior.CloseConnection)
                ' When no row matches, nothing is assigned and the shared fields keep their earlier
                ' values.
                If MyReader.Read Then
                    ' ToString turns DBNull into an empty string, so empty text columns load as "".
                    Unit_No = MyReader("Unit_No").ToString
                    Unit_Add = MyReader("Unit_Add").ToString
                    Unit_City = MyReader("Unit_City").ToString.Trim
                    Unit_Zip = MyReader("Unit_Zip").ToString.Trim
                    Tnt1 = MyReader("Tnt1").ToString
                    ' Val takes the leading number from the value's text, so text that does not begin
                    ' with a number loads as 0.
                    Tnt1A = Val(MyReader("Tnt1A"))
                    Tnt1_BD = MyReader("Tnt1_BD").ToString
                    Tnt1_RHead = MyReader("Tnt1_RHead").ToString
                    Tnt2 = MyReader("Tnt2").ToString
                    Tnt2A = Val(MyReader("Tnt2A"))
                    Tnt2_BD = MyReader("Tnt2_BD").ToString
                    Tnt2_RHead = MyReader("Tnt2_RHead").ToString
                    Tnt3 = MyReader("Tnt3").ToString
                    Tnt3A = Val(MyReader("Tnt3A"))
                    Tnt3_BD = MyReader("Tnt3_BD").ToString
                    Tnt3_RHead = MyReader("Tnt3_RHead").ToString
                    Tnt4 = MyReader("Tnt4").ToString
                    Tnt4A = Val(MyReader("Tnt4A"))
                    Tnt4_BD = MyReader("Tnt4_BD").ToString
                    Tnt4_RHead = MyReader("Tnt4_RHead").ToString
                    Tnt5 = MyReader("Tnt5").ToString
                    Tnt5A = Val(MyReader("Tnt5A"))
                    Tnt5_BD = MyReader("Tnt5_BD").ToString
                    Tnt5_RHead = MyReader("Tnt5_RHead").ToString
                    Tnt6 = MyReader("Tnt6").ToString
                    Tnt6A = Val(MyReader("Tnt6A"))
                    Tnt6_BD = MyReader("Tnt6_BD").ToString
                    Tnt6_RHead = MyReader("Tnt6_RHead").ToString
                    Tnt7 = MyReader("Tnt7").ToString
                    Tnt7A = Val(MyReader("Tnt7A"))
                    Tnt7_BD = MyReader("Tnt7_BD").ToString
                    Tnt7_RHead = MyReader("Tnt7_RHead").ToString
                    Tnt8 = MyReader("Tnt8").ToString
                    Tnt8A = Val(MyReader("Tnt8A"))
                    Tnt8_BD = MyReader("Tnt8_BD").ToString
                    Tnt8_RHead = MyReader("Tnt8_RHead").ToString
                    Tnt9 = MyReader("Tnt9").ToString
                    Tnt9A = Val(MyReader("Tnt9A"))
                    Tnt9_BD = MyReader("Tnt9_BD").ToString
                    Tnt9_RHead = MyReader("Tnt9_RHead").ToString
                    Tnt10 = MyReader("Tnt10").ToString
                    Tnt10A = Val(MyReader("Tnt10A"))
                    Tnt10_BD = MyReader("Tnt10_BD").ToString
                    Tnt10_RHead = MyReader("Tnt10_RHead").ToString
                    Entr_Dt = MyReader("Lease_Enter_Dt").ToString
                    Eff_Dt = MyReader("Lease_Eff").ToString
                    End_Dt = MyReader("Lease_End").ToString
                    GMC = Val(MyReader("GMC"))
                    Tnt_Rnt = Val(MyReader("TMR"))
                    Utl_Ref = Val(MyReader("UR"))
                    Sec_Dep = Val(MyReader("SD"))
                    Pro_Rate = Val(MyReader("PR"))
                    Bas = Val(MyReader("Bas"))
                    Mkt = Val(MyReader("Note_Rate"))
                    Utl = Val(MyReader("UA"))
                    '--- Set Previous Fields
                    T_Unit_No = Unit_No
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
                End If
                ' Closing the connection here also ends the reader, through CloseConnection.
                MyConnection.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Cncl = 1
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the Tnt_Info row whose Tnt_ID equals T_TntID. It loads the row into a DataTable,
    ''' marks it deleted and lets the adapter send the DELETE.
    ''' </summary>
    Private Sub Delete_Entry()
        Cncl = 0
        Try
            '--- Open the connection with the MDB (using Ole)
            Dim sConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSTNTINFO.MDB;Jet OLEDB:Database Password=<db-password>;"
            Using cnt As New OleDbConnection(sConnectionString)
                '--- Create DataAdapter (Use parameterized queries)
                Dim Sql As String
                Dim DA As New OleDbDataAdapter
                Sql = "Select * From [Tnt_Info] "
                ' Filters on Tnt_ID alone, with no Proj_ID condition.
                Sql &= "Where Tnt_ID = ? "
                DA.SelectCommand = New OleDbCommand(Sql, cnt)
                DA.SelectCommand.Parameters.AddWithValue("@Tnt_ID", T_TntID)
                ' The command builder derives the DELETE used by Update from this SELECT, which
                ' needs the table's primary key among the selected columns.
                Dim cb As New OleDbCommandBuilder(DA)
                '--- Fill the table.
                cnt.Open()
                Dim ds As New DataSet
                ' FillSchema brings in the primary key; without it, Rows.Find below cannot locate
                ' a row.
                DA.FillSchema(ds, SchemaType.Source, "Tnt_Info")
                DA.Fill(ds, "Tnt_Info")
                '--- Make a DataTable
                Dim dt As DataTable = ds.Tables("Tnt_Info")
                ' Find searches by primary key, so T_TntID is matched against the table's key
                ' column.
                Dim dr As DataRow = dt.Rows.Find(T_TntID)
                dr.Delete()
                ' Update sends only the rows in Deleted state, here the single row marked above.
                DA.Update(dt)
                cnt.Close()
            End Using
        Catch ex As Exception
            ' Database errors are reported by message, and Cncl = 1 tells the caller.
            MsgBox(ex.Message)
            Cncl = 1
        End Try
    End Sub
End Class
