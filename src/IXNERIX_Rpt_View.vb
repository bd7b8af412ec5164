Public Class IXNERIX_Rpt_View

    ''' <summary>
    ''' Closing the window closes the shared report held in IXNERIX_Var.CryRpt, so it is released
    ''' once viewing ends.
    ''' </summary>
    Private Sub IXNERIX_Rpt_View_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        IXNERIX_Var.CryRpt.Close()
    End Sub

    Private Sub IXNERIX_Rpt_View_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
