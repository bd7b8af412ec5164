Public Class IXNERIX_Lease_used
    Private Sub IXNERIX_Lease_used_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Overwrites the designer placeholder text at load; "#,##0" groups thousands, so 1234
        ' shows as "1,234" and 0 as "0".
        Label1.Text = Format(IXNERIX_Var.Lease_Cnt, "#,##0") + " Rental Agreement Set(s) now remain !!!"
    End Sub

    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        ' The form hides its control box, so this button is the visible way to close it.
        Me.Close()

    End Sub
End Class
