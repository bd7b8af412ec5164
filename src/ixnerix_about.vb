Public Class IXNERIX_About

    Private Sub IXNERIX_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer placeholder text "Lbl1" beside the authorization caption with LAN,
        ' trimmed.
        Lbl1.Text = LAN.Trim
    End Sub

    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        Dim Prj_Path As String
        ' Encoding spaces as %20 keeps the /PRJ path a single argument, while the executable path
        ' uses App_Path untrimmed.
        Prj_Path = Replace(App_Path.Trim, " ", "%20")
        System.Diagnostics.Process.Start(App_Path & "\HM2GO.EXE", " /P:8810 /T:0 /PRJ:" & Prj_Path & "\help\index.html?help_about.htm")
    End Sub

    Private Sub Cmd_Reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Reg.Click
        Me.Cursor = Cursors.WaitCursor
        ' ShowDialog blocks until IXNERIX_Setup closes, so the wait cursor and the Setup value of
        ' 2 stay in place throughout.
        Setup = 2
        My.Forms.IXNERIX_Setup.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Me.Close()
    End Sub
End Class
