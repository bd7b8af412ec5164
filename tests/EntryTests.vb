' Turns off xUnit's parallel runs for the whole assembly, because every test writes the same
' module-level fields, App_Path and the one default Lease form through Fresh, so two tests at once
' would overwrite each other. The entry tests fill those fields as a user would, call Varify_Info
' or raise a text box's Validating through Dialogs.Fire, and then check both the fields and the
' messages that Dialogs.Run collected.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Checking and packing an entry: Varify_Info and the main screen's field handlers.</summary>
Public Class EntryTests

    <Fact>
    Public Sub Complete_entry_packs_the_members_into_the_first_slots()
        Fresh()
        Enter_Lease()
        ' Slot 3's flag is raised so that the check below can show it moving with its member into
        ' slot 2.
        Tnt3A = 1
        Varify_Info()
        Assert.Equal(0, Cncl)
        Assert.Equal({"Ann Head", "Bob Spouse", "Cal Child", ""}, {Tnt1, Tnt2, Tnt3, Tnt4})
        Assert.Equal({1, 1, 0}, {Tnt1A, Tnt2A, Tnt3A})
        Assert.Equal({"03151980", "07041982", "12012010", ""}, {Tnt1_BD, Tnt2_BD, Tnt3_BD, Tnt4_BD})
        Assert.Equal({"Head", "Spouse", "Dependent", ""}, {Tnt1_RHead, Tnt2_RHead, Tnt3_RHead, Tnt4_RHead})
        Assert.Equal("", Tnt6)
    End Sub

    <Fact>
    Public Sub Incomplete_entry_names_the_first_missing_field()
        Fresh()
        Assert.Equal({"Unit Number has not been entered!"}, Dialogs.Run(AddressOf Varify_Info))
        Assert.Equal(1, Cncl)

        Enter_Lease()
        ' With the unit filled in, the first gap is now member 3's birth date, and the check on
        ' Tnt6 shows that a failed check leaves slot 6 unpacked.
        Tnt3_BD = ""
        Assert.Equal({"Member 3 Birth Date has not been entered!"}, Dialogs.Run(AddressOf Varify_Info))
        Assert.Equal(1, Cncl)
        Assert.Equal("Cal Child", Tnt6)
    End Sub

    <Fact>
    Public Sub Birth_date_box_stores_a_real_date_and_refuses_another()
        Fresh()
        Tnt1 = "Ann Head"
        Lease.Tx4.Text = "03151980"
        Assert.Empty(Dialogs.Run(Sub() Dialogs.Fire(Lease.Tx4, "OnValidating", New ComponentModel.CancelEventArgs)))
        Assert.Equal("03151980", Tnt1_BD)
        Assert.Equal("03/15/1980", Lease.Tx4.Text)

        Lease.Tx4.Text = "02301980"
        Assert.Equal({"Member #1 - Birth Date is not a valid date!"}, Dialogs.Run(Sub() Dialogs.Fire(Lease.Tx4, "OnValidating", New ComponentModel.CancelEventArgs)))
        Assert.Equal("", Tnt1_BD)
        Assert.Equal("", Lease.Tx4.Text)
    End Sub

    <Fact>
    Public Sub Amount_box_stores_a_number_and_refuses_text()
        Fresh()
        Lease.Tx30.Text = "1250.456"
        Assert.Empty(Dialogs.Run(Sub() Dialogs.Fire(Lease.Tx30, "OnValidating", New ComponentModel.CancelEventArgs)))
        Assert.Equal(1250.46, Bas)
        Assert.Equal("1,250.46", Lease.Tx30.Text)

        Lease.Tx30.Text = "abc"
        Assert.Equal({"Basic Rent must be numeric!"}, Dialogs.Run(Sub() Dialogs.Fire(Lease.Tx30, "OnValidating", New ComponentModel.CancelEventArgs)))
        Assert.Equal(1250.46, Bas)
        Assert.Equal("0.00", Lease.Tx30.Text)
    End Sub

End Class
