''' <summary>Saving, retrieving, clearing and deleting a household from the main screen.</summary>
Public Class HouseholdTests

    ''' <summary>
    ''' Picks the first listed household and presses OK, as a user would. Dialogs hands over every
    ''' modal window, so the cast fails on any other window and the run rethrows that failure.
    ''' </summary>
    Private Shared Sub Pick_First(ByVal F As Form)
        Dim Sel As IXNERIX_TntSel = DirectCast(F, IXNERIX_TntSel)
        Sel.ListBox1.SelectedIndex = 0
        Sel.Cmd_OK.PerformClick()
    End Sub

    <Fact>
    Public Sub Save_clear_and_retrieve_bring_back_the_packed_household()
        Fresh()
        Enter_Lease()
        ' The save button also packs the entry: Tx6, the member-2 name box, then shows Bob Spouse,
        ' who was typed in slot 3.
        Dialogs.Fire(Lease.Cmd_Save, "OnClick")
        Assert.Equal("Bob Spouse", Lease.Tx6.Text)
        Assert.Equal(1, Rows("RRHAKSTNTINFO.MDB", "Select * From Tnt_Info").Rows.Count)

        Dialogs.Fire(Lease.Cmd_Clear, "OnClick")
        Assert.Equal({"", ""}, {Lease.Tx3.Text, Tnt1})

        ' A household stored without a lease date is listed too.
        Rows("RRHAKSTNTINFO.MDB", "Insert Into Tnt_Info (Tnt_ID, Proj_ID, Unit_No) Values (?, ?, ?)", 9, 1, "9A")
        Dim Listed As Integer = 0
        ' The count is taken inside the window's work because the window is closed before
        ' Dialogs.Run returns. The expected 2 is the saved household plus row 9, which has no
        ' lease date.
        Assert.Equal({"IXNERIX_TntSel"}, Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Retrieve, "OnClick"),
            Sub(F As Form)
                Listed = DirectCast(F, IXNERIX_TntSel).ListBox1.Items.Count
                Pick_First(F)
            End Sub))
        Assert.Equal(2, Listed)
        Assert.Equal({"Ann Head", "Bob Spouse", "Cal Child", ""}, {Lease.Tx3.Text, Lease.Tx6.Text, Lease.Tx9.Text, Lease.Tx12.Text})
        Assert.Equal({"03/15/1980", "Spouse", "02/01/2025", "500.00"}, {Lease.Tx4.Text, Lease.Tx8.Text, Lease.Tx28.Text, Lease.Tx30.Text})
        ' The first saved household got ID 1, so picking the first list entry brings back that row
        ' and not row 9.
        Assert.Equal(1, Tnt_ID)
    End Sub

    <Fact>
    Public Sub Saving_again_updates_the_row_and_a_second_household_gets_the_next_ID()
        Fresh()
        Enter_Lease()
        Varify_Info()
        Save_Tnt_Info()
        ' A second save under the same Tnt_ID is expected to rewrite the one row, not add another.
        Tnt2_RHead = "Live-In"
        Save_Tnt_Info()
        Dim Saved As DataTable = Rows("RRHAKSTNTINFO.MDB", "Select * From Tnt_Info")
        Assert.Equal(1, Saved.Rows.Count)
        Assert.Equal("Live-In", Saved.Rows(0)("Tnt2_RHead"))

        ' A zero Tnt_ID marks a new household, and the save gives it the ID after the stored 1.
        Tnt_ID = 0
        Save_Tnt_Info()
        Assert.Equal(2, Tnt_ID)
        Assert.Equal(2, Rows("RRHAKSTNTINFO.MDB", "Select * From Tnt_Info").Rows.Count)
    End Sub

    <Fact>
    Public Sub Delete_removes_the_household_after_asking()
        ' Starts at -1 so that a window action that never ran fails the final check instead of
        ' passing it.
        Dim Left_In_List As Integer = -1
        Fresh()
        Enter_Lease()
        Varify_Info()
        Save_Tnt_Info()
        ' DialogResult.Yes answers both message boxes, the question and the success notice. They
        ' follow the selection window in Shown because they open while its work runs.
        Dim Shown As List(Of String) = Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Retrieve, "OnClick"),
            Sub(F As Form)
                Dim Sel As IXNERIX_TntSel = DirectCast(F, IXNERIX_TntSel)
                Sel.ListBox1.SelectedIndex = 0
                Sel.Cmd_Delete.PerformClick()
                Left_In_List = Sel.ListBox1.Items.Count
            End Sub, DialogResult.Yes)
        Assert.Equal({"IXNERIX_TntSel", "Are you sure you want to delete this entry?", "Tenant has been Successfully Deleted!"}, Shown)
        Assert.Equal(0, Rows("RRHAKSTNTINFO.MDB", "Select * From Tnt_Info").Rows.Count)
        ' The deleted entry leaves the list at once, while the picker is still open.
        Assert.Equal(0, Left_In_List)
    End Sub

    <Fact>
    Public Sub Check_If_Saved_tells_a_saved_entry_from_a_changed_one()
        Fresh()
        Enter_Lease()
        ' Members in slots 9 and 10 extend the comparison to the later slots.
        Tnt9 = "Dee Nine" : Tnt9_BD = "01012000" : Tnt9_RHead = "Other"
        Tnt10 = "Eve Ten" : Tnt10_BD = "01012001" : Tnt10_RHead = "Foster"
        Varify_Info()
        Save_Tnt_Info()
        Check_If_Saved()
        Assert.Equal(0, Save_Chk)

        ' Save_Chk 1 means the entry differs from the stored row: first a member name differs,
        ' then, with the name put back, a unit field.
        Tnt2 = "Bob Renamed"
        Check_If_Saved()
        Assert.Equal(1, Save_Chk)

        Tnt2 = "Bob Spouse"
        Unit_City = "Othertown"
        Check_If_Saved()
        Assert.Equal(1, Save_Chk)
    End Sub

    <Fact>
    Public Sub Clear_asks_before_dropping_unsaved_work()
        Fresh()
        Enter_Lease()
        Assert.Equal({"Information has not been saved!  Clear it anyway?"}, Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Clear, "OnClick"), Answer:=DialogResult.No))
        Assert.Equal("Ann Head", Tnt1)
        Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Clear, "OnClick"), Answer:=DialogResult.Yes)
        Assert.Equal("", Tnt1)
    End Sub

    <Fact>
    Public Sub Closing_the_filled_main_screen_asks_only_while_work_is_unsaved()
        Fresh()
        ' Lease is shown so that the Close calls below go through a visible form.
        Lease.Show()
        Enter_Lease()
        Dialogs.Fire(Lease.Cmd_Save, "OnClick")
        Lease.Tx6.Focus()
        Lease.Tx6.Text = "Bob Renamed"
        ' Answering No keeps the form open, and the typed name has already reached Tnt2 while the
        ' formatted date boxes keep their text.
        Assert.Equal({"Information has not been saved!  Exit anyway?"}, Dialogs.Run(AddressOf Lease.Close, Answer:=DialogResult.No))
        Assert.True(Lease.Visible)
        Assert.Equal({"Bob Renamed", "03/15/1980", "02/01/2025"}, {Tnt2, Lease.Tx4.Text, Lease.Tx28.Text})

        Dialogs.Fire(Lease.Cmd_Save, "OnClick")
        ' The reference is held because, once the form is disposed, Lease would hand back a new
        ' default instance.
        Dim Closed As IXNERIX_Lease = Lease
        Assert.Empty(Dialogs.Run(AddressOf Closed.Close))
        Assert.True(Closed.IsDisposed)
    End Sub

End Class
