Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.Object

Public Class IXNERIX_ProjSel
    ''' <summary>
    ''' Shows a wait cursor while the project list is read from the database, then restores the
    ''' default cursor.
    ''' </summary>
    Private Sub IXNERIX_ProjSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Call Set_Screen()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills the list with one fixed-width line per row of Proj: name padded or cut to 52
    ''' characters, city/state/zip to 46, and ID to 20. The ID can then be cut back out of the
    ''' selected line by position. Because the list is sorted, lines order by project name first.
    ''' Any failure is shown in a message box, leaving whatever lines were already added.
    ''' </summary>
    Private Sub Set_Screen()
        Dim S As String
        Dim Tnm As String = ""
        Dim Csz As String = ""
        Dim Tid As String = ""
        Dim pad As String = "                                                                "

        Try
            ListBox1.Items.Clear()
            S = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim CnT As New OleDbConnection(S)
            S = "Select * From [Proj]"
            Dim CmT As New OleDbCommand(S, CnT)
            CnT.Open()
            Dim ReT As OleDbDataReader = CmT.ExecuteReader(CommandBehavior.CloseConnection)
            While ReT.Read = True
                Tnm = ReT("P_Nm").ToString
                Csz = ReT("P_CSZ").ToString
                Tid = ReT("ID")
                ' Appending the pad before cutting keeps short values at full width, so a
                ' 10-character name still takes 52 characters.
                Tnm = Mid((Tnm & pad), 1, 52)
                Csz = Mid((Csz & pad), 1, 46)
                Tid = Mid((Tid & pad), 1, 20)
                ListBox1.Items.Add((Tnm & Csz & Tid))
            End While
            CnT.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Clears the shared project fields, then reloads them from the row whose ID matches Proj_ID.
    ''' The query passes Proj_ID as a parameter rather than building it into the SQL text. If no row
    ''' matches, the fields stay cleared.
    ''' </summary>
    Private Sub Load_Info()
        Call Clr_Proj_Var()
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Using Cn As New OleDbConnection(Sql)
            Sql = "Select * From [Proj]"
            Sql = Sql & " Where ID = ? "
            Dim Cm As New OleDbCommand(Sql, Cn)
            Cm.Parameters.AddWithValue("ID", Proj_ID)
            Cn.Open()
            Dim Re As OleDbDataReader = Cm.ExecuteReader(CommandBehavior.CloseConnection)
            If Re.Read = True Then
                Proj_Name = Re("P_Nm").ToString
                P_Add = Re("P_Addr").ToString
                P_CSZ = Re("P_CSZ").ToString
                Own_Name = Re("O_Nm").ToString
                Own_Rep = Re("O_Rep").ToString
                Own_Phone = Re("O_Phone").ToString
                Rnt_Pay = Re("Rnt_Pay")
                Pay_Dt = Re("Pay_Dt").ToString
                U_Ele = Re("Ele")
                U_Gas = Re("Gas")
                U_Wat = Re("Wat")
                U_Trsh = Re("Trash")
                U_Ext = Re("Exterm")
                FHA = Re("FHA")
                Mgr_Name = Re("Term_Reason")
                Emerg_No = Re("Emerg_No")
                Mgr_Add = Re("Mgr_Add")
                Mgr_City = Re("Mgr_City")
                Mgr_Zip = Re("Mgr_Zip")
                Lock_1 = Re("Lock_1")
                Lock_2 = Re("Lock_2")
                Lock_3 = Re("Lock_3")
            End If
            Cn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Accepts the highlighted project and closes the dialog. The ID text taken from the line is
    ''' converted to a number and compared with Proj_ID. Tnt_ID is reset to 0 only when the project
    ''' changes, so reselecting project 17 keeps the current tenant.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click
        Dim Sel_ID As Double = 0
        Cursor = Cursors.WaitCursor
        If ListBox1.SelectedItems.Count > 0 Then
            Sel_ID = Trim(Mid(ListBox1.Text, 99, 20))
            If Sel_ID <> Proj_ID Then
                Tnt_ID = 0
            End If
            Proj_ID = Sel_ID
            ' Load_Info must run before the label update, since it is what sets Proj_Name.
            Call Load_Info()
            IXNERIX_Lease.Lbl_Proj.Text = Proj_Name
            Cursor = Cursors.Default
            Me.Close()
        Else
            MsgBox("Project has not been selected!", MsgBoxStyle.Information, " Project Selection ...")

        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click
        ' Puts back the project ID held in Old_ID, undoing the change Edit makes to Proj_ID.
        Proj_ID = Old_ID
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the highlighted project and opens the info dialog for it. Unlike OK, this leaves
    ''' Tnt_ID and the lease label unchanged.
    ''' </summary>
    Private Sub Cmd_Edit_Click(sender As Object, e As EventArgs) Handles Cmd_Edit.Click
        Cursor = Cursors.WaitCursor
        If ListBox1.SelectedItems.Count > 0 Then
            Proj_ID = Trim(Mid(ListBox1.Text, 99, 20))
            Call Load_Info()
            IXNERIX_ProjInfo2.ShowDialog()
        Else
            MsgBox("Project has not been selected!", MsgBoxStyle.Information, " Project Selection ...")

        End If
        Cursor = Cursors.Default

    End Sub

    Private Sub Cmd_Help_Click(sender As Object, e As EventArgs) Handles Cmd_Help.Click
        ' Spaces are escaped only in the path passed as the help argument, while the executable
        ' path is used as is.
        Dim Prj_Path As String = Replace(App_Path.Trim, " ", "%20")
        Process.Start((App_Path & "\HM2GO.EXE"), " /P:8810 /T:0 /PRJ:" & Prj_Path & "\help\index.html?help_project_selection.htm")
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Does the same as OK for the double-clicked line. It returns at once when the clicked text is
    ''' blank.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Dim Sel_ID As Double = 0
        If ListBox1.Text.Trim = "" Then Return
        Cursor = Cursors.WaitCursor
        Sel_ID = Trim(Mid(ListBox1.Text, 99, 20))
        If Sel_ID <> Proj_ID Then
            Tnt_ID = 0
        End If
        Proj_ID = Sel_ID
        Call Load_Info()
        IXNERIX_Lease.Lbl_Proj.Text = Proj_Name
        Me.Close()
        Cursor = Cursors.Default
    End Sub
End Class
