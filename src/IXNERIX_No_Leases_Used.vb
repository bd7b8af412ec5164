Public Class IXNERIX_No_Leases_Used

    ''' <summary>
    ''' Runs Set_Screen once when the dialog loads, before it is first shown.
    ''' </summary>
    Private Sub IXNERIX_No_Leases_Used_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Set_Screen()

    End Sub


    Private Sub Set_Screen()

    End Sub

    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        ' ControlBox is off, so the title bar has no close button and this OK click closes the
        ' dialog.
        Me.Close()

    End Sub

End Class
