''' <summary>
''' Picks a relationship role for one tenant line of the lease form. IXNERIX_Var.Frm, set before
''' this window opens, chooses both the list contents and the tenant slot. The result goes back
''' through IXNERIX_Var (Cncl plus one TntN_RHead field) and the matching IXNERIX_Lease textbox.
''' </summary>
Public Class IXNERIX_Rhead

    ''' <summary>
    ''' Frm 1 offers only "Head", while every other Frm value offers the seven other roles. Clearing
    ''' first keeps the items from doubling if the same form instance loads again.
    ''' </summary>
    Private Sub IXNERIX_Rhead_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If IXNERIX_Var.Frm = 1 Then
            List1.Items.Clear()
            List1.Items.Add("Head")
        Else
            List1.Items.Clear()
            List1.Items.Add("(Co)Head")
            List1.Items.Add("Spouse")
            List1.Items.Add("Dependent")
            List1.Items.Add("Live-In")
            List1.Items.Add("Other")
            List1.Items.Add("Foster")
            List1.Items.Add("N/A")
        End If
    End Sub

    ''' <summary>
    ''' Cancel sets Cncl to 1 and leaves every role field and lease textbox as it was.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Cancel.Click
        IXNERIX_Var.Cncl = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cncl is set to 0 before the selection check, so it stays 0 even when the warning below keeps
    ''' the window open.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_OK.Click
        IXNERIX_Var.Cncl = 0
        If List1.SelectedItems.Count > 0 Then
            ' Frm 1 to 8 map to Tx5 through Tx26 in steps of three, and Frm 9 and 10 map to Tx40
            ' and Tx43. For example, Frm 4 stores to Tnt4_RHead and Tx14. A Frm outside 1 to 10
            ' matches no case, so nothing is stored but the form still closes.
            Select Case IXNERIX_Var.Frm
                Case 1
                    ' The trimmed item text, such as "Spouse", is kept in the shared variable and
                    ' also copied into the lease textbox.
                    IXNERIX_Var.Tnt1_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx5.Text = IXNERIX_Var.Tnt1_RHead
                Case 2
                    IXNERIX_Var.Tnt2_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx8.Text = IXNERIX_Var.Tnt2_RHead
                Case 3
                    IXNERIX_Var.Tnt3_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx11.Text = IXNERIX_Var.Tnt3_RHead
                Case 4
                    IXNERIX_Var.Tnt4_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx14.Text = IXNERIX_Var.Tnt4_RHead
                Case 5
                    IXNERIX_Var.Tnt5_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx17.Text = IXNERIX_Var.Tnt5_RHead
                Case 6
                    IXNERIX_Var.Tnt6_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx20.Text = IXNERIX_Var.Tnt6_RHead
                Case 7
                    IXNERIX_Var.Tnt7_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx23.Text = IXNERIX_Var.Tnt7_RHead
                Case 8
                    IXNERIX_Var.Tnt8_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx26.Text = IXNERIX_Var.Tnt8_RHead
                Case 9
                    IXNERIX_Var.Tnt9_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx40.Text = IXNERIX_Var.Tnt9_RHead
                Case 10
                    IXNERIX_Var.Tnt10_RHead = List1.SelectedItem.ToString.Trim
                    IXNERIX_Lease.Tx43.Text = IXNERIX_Var.Tnt10_RHead
            End Select
            Me.Close()
        Else
            ' The window stays open so the user can still choose a role or press Cancel.
            MsgBox("Relationship to Head has not been selected!", MsgBoxStyle.Information, " Relationship Selection ...")
        End If
    End Sub

    Private Sub List1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles List1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A double-click accepts the clicked role straight away, without pressing OK. It returns early
    ''' when no item is selected, such as when the click lands on blank list space.
    ''' </summary>
    Private Sub List1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles List1.DoubleClick
        If List1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        IXNERIX_Var.Cncl = 0
        ' This repeats the OK mapping exactly, so any change to one Select must be made to the
        ' other.
        Select Case IXNERIX_Var.Frm
            Case 1
                IXNERIX_Var.Tnt1_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx5.Text = IXNERIX_Var.Tnt1_RHead
            Case 2
                IXNERIX_Var.Tnt2_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx8.Text = IXNERIX_Var.Tnt2_RHead
            Case 3
                IXNERIX_Var.Tnt3_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx11.Text = IXNERIX_Var.Tnt3_RHead
            Case 4
                IXNERIX_Var.Tnt4_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx14.Text = IXNERIX_Var.Tnt4_RHead
            Case 5
                IXNERIX_Var.Tnt5_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx17.Text = IXNERIX_Var.Tnt5_RHead
            Case 6
                IXNERIX_Var.Tnt6_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx20.Text = IXNERIX_Var.Tnt6_RHead
            Case 7
                IXNERIX_Var.Tnt7_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx23.Text = IXNERIX_Var.Tnt7_RHead
            Case 8
                IXNERIX_Var.Tnt8_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx26.Text = IXNERIX_Var.Tnt8_RHead
            Case 9
                IXNERIX_Var.Tnt9_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx40.Text = IXNERIX_Var.Tnt9_RHead
            Case 10
                IXNERIX_Var.Tnt10_RHead = List1.SelectedItem.ToString.Trim
                IXNERIX_Lease.Tx43.Text = IXNERIX_Var.Tnt10_RHead
        End Select

        Me.Close()
    End Sub
End Class
