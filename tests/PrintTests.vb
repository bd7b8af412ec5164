''' <summary>Printing a lease, the test page and the two lists, and the set count they rest on.</summary>
Public Class PrintTests

    ''' <summary>A saved lease with a project, ready to print.</summary>
    Private Shared Sub Saved_Lease()
        ' Packs and stores the entry, so the print path finds a saved lease.
        Enter_Lease()
        Varify_Info()
        Save_Tnt_Info()
    End Sub

    ''' <summary>Prints from Print Options to the monitor, with addenda 1 and 3 ticked.</summary>
    Private Shared Function Print_Lease(ByVal Viewer As List(Of String)) As List(Of String)
        ' One action answers each window the print opens, in turn: the options window ticks two
        ' boxes and prints, while the viewer and the count notice give their text to the caller's
        ' list.
        Return Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Print, "OnClick"),
            Sub(F As Form)
                If TypeOf F Is IXNERIX_Prt Then
                    Dim Prt As IXNERIX_Prt = DirectCast(F, IXNERIX_Prt)
                    ' Chk_No2 and Chk_No4 stand for addenda 1 and 3, as the Adden_1 and Adden_3
                    ' values in the report show.
                    Prt.Chk_No2.Checked = True
                    Prt.Chk_No4.Checked = True
                    Prt.Cmd_Print.PerformClick()
                ElseIf TypeOf F Is IXNERIX_Rpt_View Then
                    Viewer.Add(DirectCast(F, IXNERIX_Rpt_View).CRViewer1.Text)
                ElseIf TypeOf F Is IXNERIX_Lease_used Then
                    Viewer.Add(DirectCast(F, IXNERIX_Lease_used).Label1.Text)
                End If
            End Sub)
    End Function

    <Fact>
    Public Sub First_print_uses_a_set_and_a_reprint_uses_none()
        ' Three sets to start: a first print takes the label, the global and Sys_Info all down to
        ' 2.
        Fresh(Sets:=3)
        Saved_Lease()
        Dim Viewer As New List(Of String)
        Assert.Equal({"IXNERIX_Prt", "IXNERIX_Rpt_View", "IXNERIX_Lease_used"}, Print_Lease(Viewer))
        Assert.Contains("Head: Ann Head", Viewer(0))
        Assert.Contains("Mbr2: Bob Spouse", Viewer(0))
        Assert.Contains("Project: Prairie View Apartments", Viewer(0))
        Assert.Contains("Basic: 500", Viewer(0))
        Assert.Contains("Adden_1: 1", Viewer(0))
        Assert.Contains("Adden_2: 0", Viewer(0))
        Assert.Contains("Adden_3: 1", Viewer(0))
        Assert.Equal("2 Rental Agreement Set(s) now remain !!!", Viewer(1))
        Assert.Equal({"2", "2"}, {Lease.Lbl_Count.Text, Rows("RRHAKSSYS.MDB", "Select Lease_Cnt From Sys_Info").Rows(0)(0).ToString})
        Assert.Equal("Ann Head", Rows("RRHAKSSYS.MDB", "Select * From Rpt_Lst").Rows(0)("Tnt_Name"))
        ' Like's # matches one digit, so this checks that no file named with six digits plus .MDB
        ' is left in the folder.
        Assert.DoesNotContain(IO.Directory.GetFiles(App_Path), Function(F) IO.Path.GetFileName(F) Like "######.MDB")

        ' Printing the same lease again counts as a reprint: the notice window is different,
        ' Lease_Cnt stays 2 and no second Rpt_Lst row is written.
        Assert.Equal({"IXNERIX_Prt", "IXNERIX_Rpt_View", "IXNERIX_No_Leases_Used"}, Print_Lease(New List(Of String)))
        Assert.Equal(2, Lease_Cnt)
        Assert.Equal(1, Rows("RRHAKSSYS.MDB", "Select * From Rpt_Lst").Rows.Count)
    End Sub

    <Fact>
    Public Sub Print_refuses_an_unsaved_lease_and_one_it_cannot_write()
        Fresh(Sets:=3)
        Saved_Lease()
        Tnt1 = "Ann Changed"
        ' A member changed after the save stops the print before the options window opens, and no
        ' set is used.
        Assert.Equal({"Information has not been saved!  Save it before printing."}, Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Print, "OnClick")))
        Assert.Equal(3, Lease_Cnt)

        ' Nor does it print, or use a set, when the report row cannot be written.
        Tnt1 = "Ann Head"
        ' With Emerg_No set to Nothing, Save_Report_Data fails. The expected message joins the
        ' method name and the exception text, and the count stays at 3.
        Emerg_No = Nothing
        Assert.Equal({"IXNERIX_Prt", "Save_Report_Data Object reference not set to an instance of an object"}, Print_Lease(New List(Of String)))
        Assert.Equal({"3", "3"}, {Lease.Lbl_Count.Text, Rows("RRHAKSSYS.MDB", "Select Lease_Cnt From Sys_Info").Rows(0)(0).ToString})
    End Sub

    <Fact>
    Public Sub Reprint_check_and_counter_work_on_the_stored_rows()
        Fresh(Sets:=3)
        Enter_Lease()
        ' Chk_RePrt is 1 only after a matching printed row is stored, and a changed effective date
        ' makes the entry count as new again.
        Check_Rpt_To_Print()
        Assert.Equal(0, Chk_RePrt)
        Save_Printed_Rpt()
        Check_Rpt_To_Print()
        Assert.Equal(1, Chk_RePrt)
        Eff_Dt = "03012025"
        Check_Rpt_To_Print()
        Assert.Equal(0, Chk_RePrt)

        ' Update_Print_Counter writes the global to the Sys_Info row of the test LAN. SQLite hands
        ' back the integer column as a Long, hence 7L.
        Lease_Cnt = 7
        Update_Print_Counter()
        Assert.Equal(7L, Rows("RRHAKSSYS.MDB", "Select Lease_Cnt From Sys_Info Where LAN = ?", Test_LAN).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Test_page_and_lists_preview_the_system_database()
        Fresh(Sets:=3)
        Saved_Lease()
        Save_Printed_Rpt()
        ' A usage row is added by hand so the history list has something to show. Its No_Rpt of 5
        ' is looked for in the third preview.
        Rows("RRHAKSSYS.MDB", "Insert Into Update_Info (FHA_Code, No_Rpt, Date_Added) Values (?, ?, ?)", "TESTDATA", 5, "20261201")
        Dim Viewer As New List(Of String)
        ' The same action serves all three runs: it presses Test on the options window and copies
        ' each viewer's text, in the order test page, set list, usage history.
        Dim Read_Viewer As Action(Of Form) =
            Sub(F As Form)
                If TypeOf F Is IXNERIX_Prt Then DirectCast(F, IXNERIX_Prt).Cmd_Test.PerformClick()
                If TypeOf F Is IXNERIX_Rpt_View Then Viewer.Add(DirectCast(F, IXNERIX_Rpt_View).CRViewer1.Text)
            End Sub
        Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Print, "OnClick"), Read_Viewer)
        Dialogs.Run(Sub() Dialogs.Fire(Lease.UserRentalAgreementSetListToolStripMenuItem, "OnClick"), Read_Viewer)
        Dialogs.Run(Sub() Dialogs.Fire(Lease.RASetCountUsageHistoryToolStripMenuItem, "OnClick"), Read_Viewer)
        Assert.Equal(3, Viewer.Count)
        Assert.Contains("LAN: " & Test_LAN, Viewer(0))
        Assert.Contains("Tnt_Name: Ann Head", Viewer(1))
        Assert.Contains("No_Rpt: 5", Viewer(2))
        ' Neither the test page nor the lists use a set.
        Assert.Equal(3, Lease_Cnt)
    End Sub

End Class
