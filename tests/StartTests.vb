''' <summary>Start-up, registration, project selection and the About screen.</summary>
Public Class StartTests

    ''' <summary>
    ''' Casts the shown form to IXNERIX_Setup, so it throws if called with any other form, then
    ''' types the code into Text1 and clicks OK as a user would.
    ''' </summary>
    Private Shared Sub Register(ByVal F As Form, ByVal Code As String)
        Dim Reg As IXNERIX_Setup = DirectCast(F, IXNERIX_Setup)
        Reg.Text1.Text = Code
        Reg.Cmd_OK.PerformClick()
    End Sub

    <Fact>
    Public Sub First_start_registers_and_later_starts_load_the_stored_row()
        Fresh(Registered:=False)
        ' Dialogs.Run runs Get_Sys_Info and hands each form it opens to the lambda; the asserts
        ' show that Shown collects the form type names and message texts in the order they
        ' appeared.
        Dim Shown As List(Of String) = Dialogs.Run(AddressOf Get_Sys_Info,
            Sub(F As Form)
                ' The setup form is reused for the second attempt: "SHORT" is rejected with a
                ' message, and the form stays open so Test_LAN can then be entered.
                Register(F, "SHORT")
                Register(F, Test_LAN)
            End Sub)
        ' The rejection text is compared exactly, including its trailing spaces.
        Assert.Equal({"IXNERIX_Setup", "Invalid Lease Authorization Code!   "}, Shown)
        Dim Sys As DataTable = Rows("RRHAKSSYS.MDB", "Select * From Sys_Info")
        Assert.Equal(1, Sys.Rows.Count)
        ' A first registration stores Test_LAN with a Lease_Cnt of 0 in a single Sys_Info row.
        Assert.Equal({Test_LAN, "0"}, {Sys.Rows(0)("LAN").ToString, Sys.Rows(0)("Lease_Cnt").ToString})
        Assert.True(IO.File.Exists(File("RRHAKSTNTINFO.MDB")))

        ' The count is raised to 4 and a tenant row is added so the second start can be checked
        ' against stored data rather than defaults.
        Rows("RRHAKSSYS.MDB", "Update Sys_Info Set Lease_Cnt = ?", 4)
        Rows("RRHAKSTNTINFO.MDB", "Insert Into Tnt_Info (Tnt_ID, Proj_ID, Unit_No) Values (?, ?, ?)", 9, 1, "9A")
        ' LAN is cleared so that seeing Test_LAN again proves it was reloaded from Sys_Info.
        LAN = ""
        Assert.Empty(Dialogs.Run(AddressOf Get_Sys_Info))
        Assert.Equal({Test_LAN, "4"}, {LAN, Lease_Cnt.ToString})
        ' The tenant row added above survives, so a registered start does not recreate the tenant
        ' database.
        Assert.Equal(1, Rows("RRHAKSTNTINFO.MDB", "Select * From Tnt_Info").Rows.Count)
    End Sub

    <Fact>
    Public Sub Main_screen_shows_the_count_and_enables_Print_only_above_zero()
        Fresh(Sets:=2)
        Dialogs.Fire(Lease, "OnLoad")
        ' With 2 sets, the count label reads "2", Print is enabled and Tx27 is left empty.
        Assert.Equal({"2", "True", ""}, {Lease.Lbl_Count.Text, Lease.Cmd_Print.Enabled.ToString, Lease.Tx27.Text})

        Fresh(Sets:=0)
        Dialogs.Fire(Lease, "OnLoad")
        Assert.Equal({"0", "False"}, {Lease.Lbl_Count.Text, Lease.Cmd_Print.Enabled.ToString})
    End Sub

    <Fact>
    Public Sub Project_selection_loads_the_chosen_project()
        Fresh()
        Dim Shown As List(Of String) = Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Proj, "OnClick"),
            Sub(F As Form)
                Dim Sel As IXNERIX_ProjSel = DirectCast(F, IXNERIX_ProjSel)
                ' OK with nothing selected raises "Project has not been selected!" and leaves the
                ' selection form open for a second try.
                Sel.Cmd_OK.PerformClick()
                Sel.ListBox1.SelectedIndex = 0
                Sel.Cmd_OK.PerformClick()
            End Sub)
        Assert.Equal({"IXNERIX_ProjSel", "Project has not been selected!"}, Shown)
        Assert.Equal(1, Proj_ID)
        Assert.Equal({"Prairie View Apartments", "Prairie View Apartments", "Sampletown, KS 00000", "Sample Management Co.", "25"},
                     {Proj_Name, Lease.Lbl_Proj.Text, P_CSZ, Mgr_Name, Lock_3.ToString})

        ' A city, state and zip of 46 characters fills its column up to the ID.
        Rows("PROJECTINFO.MDB", "Update Proj Set ID = 2, P_CSZ = ?", "North Sampletown Township Junction, KS 00000-9")
        Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Proj, "OnClick"),
            Sub(F As Form)
                DirectCast(F, IXNERIX_ProjSel).ListBox1.SelectedIndex = 0
                DirectCast(F, IXNERIX_ProjSel).Cmd_OK.PerformClick()
            End Sub)
        ' Selecting the first entry now loads ID 2, so the 46-character P_CSZ does not stop the
        ' project from being read.
        Assert.Equal({"2", "Prairie View Apartments"}, {Proj_ID.ToString, Proj_Name})
    End Sub

    <Fact>
    Public Sub Edit_opens_the_project_information_and_Cancel_puts_the_project_back()
        Fresh()
        Dim Shown As List(Of String) = Dialogs.Run(Sub() Dialogs.Fire(Lease.Cmd_Proj, "OnClick"),
            Sub(F As Form)
                ' TryCast is used because the IXNERIX_ProjInfo2 form opened by Edit is also passed
                ' to this lambda, and it is left alone.
                Dim Sel As IXNERIX_ProjSel = TryCast(F, IXNERIX_ProjSel)
                If Sel Is Nothing Then Return
                Sel.ListBox1.SelectedIndex = 0
                Sel.Cmd_Edit.PerformClick()
                Sel.Cmd_Cancel.PerformClick()
            End Sub)
        Assert.Equal({"IXNERIX_ProjSel", "IXNERIX_ProjInfo2"}, Shown)
        ' Proj_ID stays 0 because Cancel on the information form leaves no project chosen.
        Assert.Equal(0, Proj_ID)
    End Sub

    <Fact>
    Public Sub Project_information_fields_take_numbers_only()
        Dim Info As New IXNERIX_ProjInfo2
        Info.Tx3.Text = "5"
        Assert.Empty(Dialogs.Run(Sub() Dialogs.Fire(Info.Tx3, "OnValidating", New ComponentModel.CancelEventArgs)))
        ' A numeric entry passes validation with no message and is reformatted to two decimals.
        Assert.Equal("5.00", Info.Tx3.Text)
        Info.Tx3.Text = "five"
        Assert.Equal({"Late Fee must be numeric!"}, Dialogs.Run(Sub() Dialogs.Fire(Info.Tx3, "OnValidating", New ComponentModel.CancelEventArgs)))
        ' After the message, the non-numeric text is replaced by 0.00.
        Assert.Equal("0.00", Info.Tx3.Text)
    End Sub

    <Fact>
    Public Sub About_shows_the_number_and_registers_again_keeping_the_count()
        Fresh(Sets:=6)
        Dim About_Shows As String = ""
        Dim Shown As List(Of String) = Dialogs.Run(Sub() Dialogs.Fire(Lease.AboutToolStripMenuItem, "OnClick"),
            Sub(F As Form)
                ' The same lambda handles the About form and the setup form that Cmd_Reg opens
                ' from it.
                If TypeOf F Is IXNERIX_About Then
                    About_Shows = DirectCast(F, IXNERIX_About).Lbl1.Text
                    DirectCast(F, IXNERIX_About).Cmd_Reg.PerformClick()
                Else
                    Register(F, "ZYXWV98765")
                End If
            End Sub)
        Assert.Equal({"IXNERIX_About", "IXNERIX_Setup"}, Shown)
        Assert.Equal(Test_LAN, About_Shows)
        Dim Sys As DataTable = Rows("RRHAKSSYS.MDB", "Select * From Sys_Info")
        ' The new code replaces LAN, while Lease_Cnt keeps the 6 from the set-up.
        Assert.Equal({"ZYXWV98765", "6"}, {Sys.Rows(0)("LAN").ToString, Sys.Rows(0)("Lease_Cnt").ToString})
    End Sub

End Class
