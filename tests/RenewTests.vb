''' <summary>Renewing the set count: codes that fail the checks change nothing.</summary>
Public Class RenewTests

    <Fact>
    Public Sub Wrong_renewal_codes_are_refused()
        Fresh(Sets:=3)
        ' A too-short code, one repeated letter and a sixteen-letter mix each lead to the same
        ' refusal. The expected text keeps its trailing spaces.
        For Each Code As String In {"SHORT", "AAAAAAAAAAAAAAAA", "ABCDEFGHJKLMNOPW"}
            Dim Shown As List(Of String) = Dialogs.Run(Sub() Dialogs.Fire(Lease.UpdateRASetsCountToolStripMenuItem, "OnClick"),
                Sub(F As Form)
                    Dim Renew As IXNERIX_Update_Sets_Count = TryCast(F, IXNERIX_Update_Sets_Count)
                    ' Other modal windows are left for Dialogs to close.
                    If Renew Is Nothing Then Return
                    Renew.Tx_Update.Text = Code
                    Renew.Cmd_Update.PerformClick()
                End Sub)
            Assert.Equal({"IXNERIX_Update_Sets_Count", "Invalid Update Code!   "}, Shown)
        Next
        ' After all three refusals, the count, its stored value and Update_Info are unchanged.
        Assert.Equal(3, Lease_Cnt)
        Assert.Equal(3L, Rows("RRHAKSSYS.MDB", "Select Lease_Cnt From Sys_Info").Rows(0)(0))
        Assert.Equal(0, Rows("RRHAKSSYS.MDB", "Select * From Update_Info").Rows.Count)
    End Sub

End Class
