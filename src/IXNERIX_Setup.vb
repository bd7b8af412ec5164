Imports System.IO
''' <summary>
''' Registration dialog: the two upper-cased text boxes are read only when OK is pressed, and OK
''' writes the results into shared variables and the system database file.
''' </summary>
Public Class IXNERIX_Setup

    ''' <summary>
    ''' Starts each showing with both boxes empty and the caret in the authorization box.
    ''' </summary>
    Private Sub IXNERIX_Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Cursor = Cursors.WaitCursor
        Text1.Text = ""
        Text2.Text = ""

        Me.Focus()
        Text1.Focus()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click

        ' When IXNERIX_Var.Setup is 1, End stops the whole application at once; otherwise only
        ' this dialog closes.
        If IXNERIX_Var.Setup = 1 Then
            End
        Else
            Me.Close()
        End If

    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click

        ' Text1 holds at most 10 characters, so this check passes only for exactly 10 non-blank
        ' characters.
        If Len(Text1.Text.Trim) < 10 Then
            MsgBox("Invalid Lease Authorization Code!   ", MsgBoxStyle.Exclamation, " Entry Validation ... ")
            Text1.Focus()

        Else
            LAN = Text1.Text.Trim

            ' Mid is 1-based and returns an empty string past the end, so a short code simply
            ' clears the later flags; positions 4 and 5 are never read. Example: "6KQ00Y" sets all
            ' four flags to 1, while "6XQ" gives R_Num1=1, R_Num2=0, R_Num3=1, R_FHA=0.
            If Mid(Text2.Text.Trim, 1, 1) = "6" Then R_Num1 = 1 Else R_Num1 = 0
            If Mid(Text2.Text.Trim, 2, 1) = "K" Then R_Num2 = 1 Else R_Num2 = 0
            If Mid(Text2.Text.Trim, 3, 1) = "Q" Then R_Num3 = 1 Else R_Num3 = 0
            If Mid(Text2.Text.Trim, 6, 1) = "Y" Then R_FHA = 1 Else R_FHA = 0

            Dim Del_Source_F As String = App_Path & "\" & "RRHAKSSYS.MDB"

            ' File.Copy below does not overwrite, so any existing database must be deleted first
            ' or the copy throws.
            If File.Exists(App_Path & "\" & "RRHAKSSYS.MDB") Then
                My.Computer.FileSystem.DeleteFile(App_Path & "\" & "RRHAKSSYS.MDB", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If

            File.Copy(App_Path & "\" & "RRHAKSSYS.M03", App_Path & "\" & "RRHAKSSYS.MDB")

            ' Runs only after the database is rebuilt and LAN and the flags are set.
            IXNERIX_Verify.Save_SYS_File()

            My.Forms.IXNERIX_About.Lbl1.Text = LAN
            Me.Close()
        End If

    End Sub

    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click

        ' Only spaces in the path are encoded, so the help path can be passed in the URL-style
        ' /PRJ argument.
        Dim Prj_Path As String = Replace(App_Path.Trim(), " ", "%20")
        Process.Start(App_Path & "\" & "HM2GO.EXE", " /P:8810 /T:0 " & "/PRJ:" & Prj_Path & "\help\" & "index.html?help_registration.htm")

    End Sub

    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

    End Sub

    Private Sub Text1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.Enter

        ' Blue marks the active box, and selecting all lets new typing replace old text;
        ' Validating restores black.
        Text1.ForeColor = Color.Blue
        Text1.SelectionStart = 0
        Text1.SelectionLength = Len(Text1.Text)

    End Sub

    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown

        ' Enter cycles focus between the two boxes.
        If e.KeyCode = Keys.Enter Then
            If Text2.CanFocus Then Text2.Focus()
        End If
    End Sub

    Private Sub Text1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Text1.Validating

        Text1.ForeColor = Color.Black

    End Sub

    Private Sub Text2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text2.TextChanged

    End Sub

    Private Sub Text2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text2.Enter

        Text2.ForeColor = Color.Blue
        Text2.SelectionStart = 0
        Text2.SelectionLength = Len(Text2.Text)

    End Sub

    Private Sub Text2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text2.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Text1.CanFocus Then Text1.Focus()
        End If

    End Sub

    Private Sub Text2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Text2.Validating

        Text2.ForeColor = Color.Black

    End Sub

End Class
