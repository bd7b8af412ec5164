' Validates a 16-character update code typed into Tx_Update and, if it passes, changes the stored
' set count and records the code as used. The click handler maps each character through a fixed
' table, then checks an embedded date, a segment matched against LAN, a mode letter and a
' three-digit count. It opens the Access database at App_Path, rejects codes already listed in
' Update_Info, and then either adds to or replaces Lease_Cnt. The new count is written to
' SYS_Info, the code is logged in Update_Info, and the count is shown on IXNERIX_Lease.
Imports System.Data.OleDb

Public Class IXNERIX_Update_Sets_Count

    Private Sub IXNERIX_Update_Sets_Count_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The wait cursor is shown while the entry box is cleared and given focus, so the user can
        ' type the code at once.
        Cursor = Cursors.WaitCursor
        Tx_Update.Text = ""
        Focus()
        Tx_Update.Focus()
        Cursor = Cursors.Default

    End Sub

    Private Sub Cmd_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Update.Click

        ' Only the length of the trimmed text is checked here; the loop below reads just its first
        ' 16 characters, so anything after them is ignored.
        If Len(Tx_Update.Text.Trim) < 16 Then
            MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Tx_Update.Focus()
            Exit Sub
        End If

        Dim bt As Integer
        Dim Vx As String
        Dim Lic As String = ""

        bt = 1
        ' Each of the 16 characters is mapped through the fixed table below to one character of
        ' Lic. A character not in the table adds nothing, so Lic comes out shorter than 16 and
        ' fails the length check that follows.
        Do While bt <= 16
            Vx = Mid(Tx_Update.Text.Trim, bt, 1)
            Select Case Vx
                Case "A"
                    Lic = Lic & "1"
                Case "Z"
                    Lic = Lic & "2"
                Case "C"
                    Lic = Lic & "3"
                Case "X"
                    Lic = Lic & "4"
                Case "E"
                    Lic = Lic & "5"
                Case "V"
                    Lic = Lic & "6"
                Case "G"
                    Lic = Lic & "7"
                Case "T"
                    Lic = Lic & "8"
                Case "I"
                    Lic = Lic & "9"
                Case "R"
                    Lic = Lic & "0"
                Case "Y"
                    Lic = Lic & "A"
                Case "Q"
                    Lic = Lic & "S"
            End Select
            bt = bt + 1
        Loop

        If Len(Lic) <> 16 Then
            MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Tx_Update.Focus()
            Exit Sub
        End If

        Dim StrDt As String
        Dim DtStr As String

        DtStr = Mid(Lic, 1, 8)

        If IsNumeric(DtStr) Then
            ' The date string is built from decoded characters 1–4, then 7–8, then 5–6, and must
            ' pass IsDate.
            StrDt = Mid(DtStr, 1, 4) & "," & Mid(DtStr, 7, 2) & "," & Mid(DtStr, 5, 2)
            If IsDate(StrDt) Then
                ' Accepts only a date from today back to two days ago. A DateDiff of 0, 1 or 2
                ' passes, while 3 (three days old) or -1 (tomorrow) is rejected.
                If DateDiff("d", StrDt, Today) > 2 Or DateDiff("d", StrDt, Today) < 0 Then
                    MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
                    Tx_Update.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
                Tx_Update.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Tx_Update.Focus()
            Exit Sub
        End If

        ' Characters 9–12 must equal characters 7–10 of LAN, so a code only works against the
        ' current LAN value.
        DtStr = Mid(Lic, 9, 4)
        If Mid(LAN, 7, 4) <> DtStr Then
            MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Tx_Update.Focus()
            Exit Sub
        End If

        ' Character 13 is the mode and stays in DtStr for the branch further down: A adds to the
        ' stored count, while S replaces it.
        DtStr = Mid(Lic, 13, 1)
        If DtStr <> "A" And DtStr <> "S" Then
            MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Tx_Update.Focus()
            Exit Sub
        End If

        Dim No_Rpt As Integer
        Dim Str_Rpt As String

        ' Characters 14–16 give the set count; for example, "025" becomes 25.
        Str_Rpt = Mid(Lic, 14, 3)
        If IsNumeric(Str_Rpt) Then
            No_Rpt = Str_Rpt
        Else
            MsgBox("Invalid Update Code!   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Tx_Update.Focus()
            Exit Sub
        End If

        Dim Cmmd As OleDbCommand
        Dim Rdr As OleDbDataReader

        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHAKSSYS.MDB;Jet OLEDB:Database Password=<DB_PASSWORD>;"

        Dim cnValid16 As New OleDbConnection(Sql)
        cnValid16.Open()

        ' The decoded code is looked up so that each code can be applied only once. A match shows
        ' its stored yyyyMMdd Date_added as MM/dd/yyyy and stops.
        Sql = "Select * From Update_Info "
        Sql = Sql & "Where FHA_Code = ? "
        Cmmd = New OleDbCommand(Sql, cnValid16)
        Cmmd.Parameters.AddWithValue("@FHA_Code", Lic.Trim)
        Rdr = Cmmd.ExecuteReader

        If Rdr.Read Then
            MsgBox("Update Code has already been used on " & Mid(Rdr.Item("Date_added"), 5, 2) & "/" & Mid(Rdr.Item("Date_added"), 7, 2) & "/" & Mid(Rdr.Item("Date_added"), 1, 4) & " !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Entry Validation ... ")
            Cmmd.Dispose()
            Cmmd = Nothing
            Rdr.Close()
            cnValid16.Close()
            cnValid16.Dispose()
            Exit Sub
        Else
            Cmmd.Dispose()
            Cmmd = Nothing
            Rdr.Close()
        End If

        If DtStr = "A" Then

            ' In mode A the count is added to Lease_Cnt from the first row Sys_Info returns. If
            ' there is no row, Lease_Cnt keeps its prior value.
            Sql = "Select * From [Sys_Info]"
            Cmmd = New OleDbCommand(Sql, cnValid16)
            Rdr = Cmmd.ExecuteReader
            If Rdr.Read Then
                Lease_Cnt = No_Rpt + CInt(Rdr("Lease_Cnt").ToString.Trim)
            End If
            Cmmd.Dispose()
            Cmmd = Nothing
            Rdr.Close()

        ElseIf DtStr = "S" Then

            Lease_Cnt = No_Rpt

        End If

        Dim Adp1 As New OleDbDataAdapter
        Dim Cmd1 As OleDbCommandBuilder
        Dim Ds As DataSet
        Dim Dt As DataTable
        Dim Rw As DataRow

        Sql = "Select * From SYS_Info"
        Adp1.SelectCommand = New OleDbCommand(Sql, cnValid16)
        Cmd1 = New OleDbCommandBuilder(Adp1)
        Ds = New DataSet
        ' FillSchema loads the primary key that Rows.Find needs. The row keyed by LAN gets the new
        ' Lease_Cnt, and the command builder writes it back on Update.
        Adp1.FillSchema(Ds, SchemaType.Source, "SYS_Info")
        Adp1.Fill(Ds, "SYS_Info")
        Dt = New DataTable
        Dt = Ds.Tables("SYS_Info")
        Rw = Dt.NewRow
        Rw = Dt.Rows.Find(LAN)
        Rw.BeginEdit()
        Rw("Lease_Cnt") = Lease_Cnt
        Rw.EndEdit()
        Adp1.Update(Dt)

        ' Records the used code with its count and today's date as yyyyMMdd, which is the format
        ' the duplicate check above reads back.
        Sql = "Select * From Update_Info "
        Adp1.SelectCommand = New OleDbCommand(Sql, cnValid16)
        Cmd1 = New OleDbCommandBuilder(Adp1)
        Ds = New DataSet
        Adp1.Fill(Ds, "Update_Info")

        Dt = New DataTable
        Dt = Ds.Tables("Update_Info")
        Rw = Dt.NewRow
        Rw("FHA_Code") = Lic
        Rw("No_Rpt") = No_Rpt
        Rw("Date_Added") = Today.Year & Format(Today.Month, "00") & Format(Today.Day, "00")
        Ds.Tables("Update_Info").Rows.Add(Rw)
        Adp1.Update(Dt)

        cnValid16.Close()
        cnValid16.Dispose()

        ' Shows the new count on the lease form and enables its print button only while the count
        ' is above zero.
        IXNERIX_Lease.Lbl_Count.Text = Lease_Cnt

        If Lease_Cnt > 0 Then
            IXNERIX_Lease.Cmd_Print.Enabled = True
        Else
            IXNERIX_Lease.Cmd_Print.Enabled = False
        End If

        MsgBox("RA Set Count Successfully Updated !   ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Updating RA Set Count ... ")

        Me.Close()

    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click

        Close()

    End Sub

    Private Sub Tx_Update_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx_Update.TextChanged
    End Sub

End Class
