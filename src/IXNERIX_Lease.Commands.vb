Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Math
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Diagnostics
Partial Public Class IXNERIX_Lease
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter and Down both move to the next amount box, and Up moves to the previous one. Each
    ''' target is checked with CanFocus first, so a disabled or hidden box is skipped silently and
    ''' focus stays where it is.
    ''' </summary>
    Private Sub Tx34_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx34.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx35.CanFocus = True Then Tx35.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx33.CanFocus = True Then Tx33.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx35.CanFocus = True Then Tx35.Focus()
        End If
    End Sub

    Private Sub Tx34_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx34.Validating
        'Net Tenant Paid Rent
        If Tx34.Text = "" Then Tx34.Text = "0"
        ' An empty box has already been turned into 0, so it passes the numeric check and stores
        ' 0.00. A value such as 1234.5 is kept in two forms: Tnt_Rnt gets the ungrouped string
        ' 1234.50, and the box shows the grouped 1,234.50.
        If IsNumeric(Tx34.Text) Then
            ' Format returns a String, and the mask ######0.00 has no grouping commas and always
            ' two decimals, so an input of 0.456 is stored as 0.46.
            Tnt_Rnt = Format(CDbl(Tx34.Text), "######0.00")
            ' MaxLength only caps typed input, not text set in code. It is raised to 12 while the
            ' box shows the grouped form, which is longer than the raw value: 1234567.00 becomes
            ' the 12-character 1,234,567.00.
            Tx34.MaxLength = 12
            Tx34.Text = Format(CDbl(Tx34.Text), "#,###,##0.00")
            Tx34.ForeColor = Color.Black
        Else
            ' Non-numeric input is replaced by 0.00, but Tnt_Rnt is not assigned on this path and
            ' keeps its previous value. e.Cancel is never set, so the explicit Focus call is what
            ' pulls the user back.
            MsgBox("Net Tenant Paid Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx34.Text = "0.00"
            If Tx34.CanFocus = True Then Tx34.Focus()
        End If
    End Sub

    Private Sub Tx35_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx35.TextChanged

    End Sub

    Private Sub Tx35_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx35.Enter
        Tx35.ForeColor = Color.Blue
        ' This removes the grouping so the user edits a plain number: 1,234.50 becomes 1234.50.
        ' CDbl reads the grouped text back under the current culture, which relies on Validating
        ' having left numeric text in the box.
        Tx35.Text = Format(CDbl(Tx35.Text), "######0.00")
        ' The limit goes back to 10 for raw typing. Validating raises it to 12 again once the
        ' grouped form is shown.
        Tx35.MaxLength = 10
        ' Selecting the whole text means the first keystroke replaces the old amount instead of
        ' adding to it. The blue colour marks the box being edited, and Validating turns it back
        ' to black.
        Tx35.SelectionStart = 0
        Tx35.SelectionLength = Len(Tx35.Text)
    End Sub

    Private Sub Tx35_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx35.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx36.CanFocus = True Then Tx36.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx34.CanFocus = True Then Tx34.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx36.CanFocus = True Then Tx36.Focus()
        End If
    End Sub

    Private Sub Tx35_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx35.Validating
        'Utility Refund
        If Tx35.Text = "" Then Tx35.Text = "0"
        ' The steps match the rent box, but the ungrouped amount goes into Utl_Ref, so 250 is
        ' stored as 250.00 and shown as 250.00.
        If IsNumeric(Tx35.Text) Then
            Utl_Ref = Format(CDbl(Tx35.Text), "######0.00")
            Tx35.MaxLength = 12
            Tx35.Text = Format(CDbl(Tx35.Text), "#,###,##0.00")
            Tx35.ForeColor = Color.Black
        Else
            MsgBox("Utility Refund must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' Utl_Ref is not assigned here, so a rejected entry leaves its earlier value in place.
            Tx35.Text = "0.00"
            If Tx35.CanFocus = True Then Tx35.Focus()
        End If
    End Sub

    Private Sub Tx36_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx36.TextChanged
    End Sub

    Private Sub Tx36_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx36.Enter
        Tx36.ForeColor = Color.Blue
        ' This is the same ungrouping as the refund box: 1,500.00 becomes 1500.00 for editing.
        Tx36.Text = Format(CDbl(Tx36.Text), "######0.00")
        Tx36.MaxLength = 10
        Tx36.SelectionStart = 0
        Tx36.SelectionLength = Len(Tx36.Text)
    End Sub

    Private Sub Tx36_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx36.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter and Down leave the amount boxes for Tx1, so the security deposit is the last
            ' amount in this chain.
            If Tx1.CanFocus = True Then Tx1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx35.CanFocus = True Then Tx35.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx1.CanFocus = True Then Tx1.Focus()
        End If
    End Sub

    Private Sub Tx36_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx36.Validating
        'Security Deposit
        If Tx36.Text = "" Then Tx36.Text = "0"
        If IsNumeric(Tx36.Text) Then
            ' Sec_Dep receives the ungrouped two-decimal string, such as 1500.00, while the box
            ' keeps the grouped display.
            Sec_Dep = Format(CDbl(Tx36.Text), "######0.00")
            Tx36.MaxLength = 12
            Tx36.Text = Format(CDbl(Tx36.Text), "#,###,##0.00")
            Tx36.ForeColor = Color.Black
        Else
            MsgBox("Security Deposit must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx36.Text = "0.00"
            If Tx36.CanFocus = True Then Tx36.Focus()
        End If
    End Sub

    Private Sub Tx38_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx38.TextChanged
    End Sub

    Private Sub Tx38_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx38.Enter
        Tx38.ForeColor = Color.Blue
        ' Name boxes allow 30 typed characters. Unlike the date and amount boxes, the text is not
        ' reformatted on entry; only the colour and the selection change.
        Tx38.MaxLength = 30
        Tx38.SelectionStart = 0
        Tx38.SelectionLength = Len(Tx38.Text)
    End Sub

    Private Sub Tx38_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx38.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx39.CanFocus = True Then Tx39.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            ' Up links back to Tx26, the field before this member block.
            If Tx26.CanFocus = True Then Tx26.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx39.CanFocus = True Then Tx39.Focus()
        End If
    End Sub

    Private Sub Tx38_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx38.Validating
        'member #8 - Name
        Tnt9 = Tx38.Text.Trim
        Tx38.ForeColor = Color.Black
    End Sub

    Private Sub Tx39_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx39.TextChanged

    End Sub

    Private Sub Tx39_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx39.Enter
        Tx39.ForeColor = Color.Blue
        ' This turns the displayed MM/DD/YYYY back into eight plain digits for editing: 03/15/1990
        ' yields 03, 15 and 1990, giving 03151990. An empty box stays empty.
        Tx39.Text = Mid(Tx39.Text, 1, 2) & Mid(Tx39.Text, 4, 2) & Mid(Tx39.Text, 7, 4)
        ' Eight characters is exactly the MMDDYYYY form that Validating expects.
        Tx39.MaxLength = 8
        Tx39.SelectionStart = 0
        Tx39.SelectionLength = Len(Tx39.Text)
    End Sub

    Private Sub Tx39_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx39.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx40.CanFocus = True Then Tx40.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx38.CanFocus = True Then Tx38.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx40.CanFocus = True Then Tx40.Focus()
        End If
    End Sub

    Private Sub Tx39_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx39.Validating
        'member #8 - Birth Date
        Tnt9_BD = ""
        ' The cases are tested in a fixed order: name without date, date without name, both empty,
        ' wrong length, then the calendar check. Tnt9_BD was cleared just above, so it ends up
        ' non-empty only when the final check succeeds.
        If Tx39.Text.Trim = "" And Tnt9.Trim <> "" Then
            MsgBox("Member #8 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx39.Focus()
        ElseIf Tx39.Text.Trim <> "" And Tnt9.Trim = "" Then
            ' When a date is typed for an empty name, the date is discarded before the message is
            ' shown, and focus is sent to the name box, Tx38.
            Tx39.Text = ""
            Tx39.MaxLength = 10
            Tx39.ForeColor = Color.Black
            MsgBox("Member #8 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx38.Focus()
        ElseIf Tx39.Text.Trim = "" And Tnt9.Trim = "" Then
            ' When both fields are empty, the row is simply unused. MaxLength returns to 10 so the
            ' box matches its slashed display width.
            Tx39.Text = ""
            Tx39.MaxLength = 10
            Tx39.ForeColor = Color.Black
        ElseIf Len(Trim(Tx39.Text)) <> 8 Then
            MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx39.Text = ""
            If Tx39.CanFocus = True Then Tx39.Focus()
        Else
            ' The MMDDYYYY digits are rearranged into year, month and day joined by commas before
            ' IsDate checks them: 03151990 becomes 1990,03,15.
            Dim YMD_Dt As String = Mid(Tx39.Text, 5, 4) & "," & Mid(Tx39.Text, 1, 2) & "," & Mid(Tx39.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                ' The stored value keeps the eight undelimited digits, 03151990, while the box
                ' gets its slashes back as 03/15/1990.
                Tnt9_BD = (Tx39.Text.Trim)
                Tx39.MaxLength = 10
                Tx39.Text = Mid(Tx39.Text, 1, 2) & "/" & Mid(Tx39.Text, 3, 2) & "/" & Mid(Tx39.Text, 5, 4)
                Tx39.ForeColor = Color.Black
            Else
                MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                ' A failed calendar check clears the box, and focus stays on it for another try.
                Tx39.Text = ""
                If Tx39.CanFocus = True Then Tx39.Focus()
            End If
        End If
    End Sub

    Private Sub Tx40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx40.TextChanged
    End Sub

    Private Sub Tx40_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx40.Enter
        Tx40.ForeColor = Color.Blue
        Tx40.MaxLength = 30
        Tx40.SelectionStart = 0
        Tx40.SelectionLength = Len(Tx40.Text)
    End Sub

    Private Sub Tx40_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx40.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx41.CanFocus = True Then Tx41.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx39.CanFocus = True Then Tx39.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx41.CanFocus = True Then Tx41.Focus()
        End If
    End Sub

    Private Sub Tx40_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx40.Validating
        'member #8 - Relationship to Head of House
        Tnt9_RHead = Tx40.Text.Trim
        Tx40.ForeColor = Color.Black
    End Sub

    Private Sub Tx41_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx41.TextChanged
    End Sub

    Private Sub Tx41_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx41.Enter
        Tx41.ForeColor = Color.Blue
        Tx41.MaxLength = 30
        Tx41.SelectionStart = 0
        Tx41.SelectionLength = Len(Tx41.Text)
    End Sub

    Private Sub Tx41_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx41.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx42.CanFocus = True Then Tx42.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx40.CanFocus = True Then Tx40.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx42.CanFocus = True Then Tx42.Focus()
        End If
    End Sub

    Private Sub Tx41_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx41.Validating
        'Member #9 - Name and Other names
        Tnt10 = Tx41.Text.Trim
        Tx41.ForeColor = Color.Black
    End Sub

    Private Sub Tx42_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx42.TextChanged

    End Sub

    Private Sub Tx42_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx42.Enter
        Tx42.ForeColor = Color.Blue
        ' This box uses the same slash stripping as Tx39: 12/01/2005 becomes 12012005.
        Tx42.Text = Mid(Tx42.Text, 1, 2) & Mid(Tx42.Text, 4, 2) & Mid(Tx42.Text, 7, 4)
        Tx42.MaxLength = 8
        Tx42.SelectionStart = 0
        Tx42.SelectionLength = Len(Tx42.Text)
    End Sub

    Private Sub Tx42_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx42.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx43.CanFocus = True Then Tx43.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx41.CanFocus = True Then Tx41.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx43.CanFocus = True Then Tx43.Focus()
        End If
    End Sub

    Private Sub Tx42_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx42.Validating
        'member #9 - Birth Date
        Tnt10_BD = ""
        ' The case order and outcomes match Tx39_Validating, using Tnt10 for the name and Tnt10_BD
        ' for the stored digits.
        If Tx42.Text.Trim = "" And Tnt10.Trim <> "" Then
            MsgBox("Member #9 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx42.Focus()
        ElseIf Tx42.Text.Trim <> "" And Tnt10.Trim = "" Then
            Tx42.Text = ""
            Tx42.MaxLength = 10
            Tx42.ForeColor = Color.Black
            MsgBox("Member #9 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx41.Focus()
        ElseIf Tx42.Text.Trim = "" And Tnt10.Trim = "" Then
            Tx42.Text = ""
            Tx42.MaxLength = 10
            Tx42.ForeColor = Color.Black
        ElseIf Len(Trim(Tx42.Text)) <> 8 Then
            MsgBox("Member #9 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx42.Text = ""
            If Tx42.CanFocus = True Then Tx42.Focus()
        Else
            ' Example: 12012005 is rearranged into 2005,12,01 for IsDate. On success, Tnt10_BD
            ' keeps 12012005 and the box shows 12/01/2005.
            Dim YMD_Dt As String = Mid(Tx42.Text, 5, 4) & "," & Mid(Tx42.Text, 1, 2) & "," & Mid(Tx42.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                Tnt10_BD = (Tx42.Text.Trim)
                Tx42.MaxLength = 10
                Tx42.Text = Mid(Tx42.Text, 1, 2) & "/" & Mid(Tx42.Text, 3, 2) & "/" & Mid(Tx42.Text, 5, 4)
                Tx42.ForeColor = Color.Black
            Else
                MsgBox("Member #9 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx42.Text = ""
                If Tx42.CanFocus = True Then Tx42.Focus()
            End If
        End If
    End Sub

    Private Sub Tx43_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx43.TextChanged
    End Sub

    Private Sub Tx43_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx43.Enter
        Tx43.ForeColor = Color.Blue
        Tx43.MaxLength = 30
        Tx43.SelectionStart = 0
        Tx43.SelectionLength = Len(Tx43.Text)
    End Sub

    Private Sub Tx43_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx43.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter and Down leave this member block for Tx27.
            If Tx27.CanFocus = True Then Tx27.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx42.CanFocus = True Then Tx42.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx27.CanFocus = True Then Tx27.Focus()
        End If
    End Sub

    Private Sub Tx43_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx43.Validating
        'member #9 - Relationship to Head of House
        Tnt10_RHead = Tx43.Text.Trim
        Tx43.ForeColor = Color.Black
    End Sub

    Private Sub Tx44_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx44.TextChanged
    End Sub

    Private Sub Tx44_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx44.Enter
        Tx44.ForeColor = Color.Blue
        ' City and zip boxes allow 50 typed characters and have no format or digit check.
        Tx44.MaxLength = 50
        Tx44.SelectionStart = 0
        Tx44.SelectionLength = Len(Tx44.Text)
    End Sub

    Private Sub Tx44_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx44.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Up goes back to Tx2, while Enter and Down go on to the zip box, which then hands on
            ' to Tx3.
            If Tx45.CanFocus = True Then Tx45.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx45.CanFocus = True Then Tx45.Focus()
        End If
    End Sub

    Private Sub Tx44_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx44.Validating
        'Rental Unit Address city name
        Unit_City = Tx44.Text.Trim
        Tx44.ForeColor = Color.Black
    End Sub

    Private Sub Tx45_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx45.TextChanged
    End Sub

    Private Sub Tx45_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx45.Enter
        Tx45.ForeColor = Color.Blue
        Tx45.MaxLength = 50
        Tx45.SelectionStart = 0
        Tx45.SelectionLength = Len(Tx45.Text)
    End Sub

    Private Sub Tx45_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tx45.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx44.CanFocus = True Then Tx44.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        End If
    End Sub

    Private Sub Tx45_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx45.Validating
        'Rental Unit Address zip code
        Unit_Zip = Tx45.Text.Trim
        Tx45.ForeColor = Color.Black
    End Sub

    Private Sub Cmd_Tnt1_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt1.Click
        ' Frm is set before ShowDialog because the modal call blocks until the IXNERIX_Rhead
        ' default instance closes. Cncl is read only afterwards. A Cncl of 0 moves on to Tx6, and
        ' any other value sends focus back to Tx5.
        Frm = 1
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx6.Focus()
            Exit Sub
        Else
            Tx5.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt2_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt2.Click
        ' This follows the same pattern with Frm 2: a Cncl of 0 goes to Tx9, and otherwise focus
        ' returns to Tx8.
        Frm = 2
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx9.Focus()
            Exit Sub
        Else
            Tx8.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt3_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt3.Click
        ' With Frm 3, a Cncl of 0 goes to Tx12, and otherwise focus returns to Tx11.
        Frm = 3
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx12.Focus()
            Exit Sub
        Else
            Tx11.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt4_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt4.Click
        ' With Frm 4, a Cncl of 0 goes to Tx15, and otherwise focus returns to Tx14.
        Frm = 4
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx15.Focus()
            Exit Sub
        Else
            Tx14.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt5_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt5.Click
        ' With Frm 5, a Cncl of 0 goes to Tx18, and otherwise focus returns to Tx17.
        Frm = 5
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx18.Focus()
            Exit Sub
        Else
            Tx17.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt6_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt6.Click
        ' With Frm 6, a Cncl of 0 goes to Tx21, and otherwise focus returns to Tx20.
        Frm = 6
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx21.Focus()
            Exit Sub
        Else
            Tx20.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt7_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt7.Click
        ' With Frm 7, a Cncl of 0 goes to Tx24, and otherwise focus returns to Tx23.
        Frm = 7
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx24.Focus()
            Exit Sub
        Else
            Tx23.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt8_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt8.Click
        ' With Frm 8, a Cncl of 0 jumps to Tx38, the name box that begins the Tnt9 block.
        ' Otherwise focus returns to Tx26.
        Frm = 8
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx38.Focus()
            Exit Sub
        Else
            Tx26.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt9_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt9.Click
        ' Frm 9 pairs with the Tnt9 fields. Any Cncl other than 0 returns to Tx40, whose text
        ' becomes Tnt9_RHead, and a Cncl of 0 moves on to Tx41.
        Frm = 9
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx41.Focus()
            Exit Sub
        Else
            Tx40.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Cmd_Tnt10_Click(sender As System.Object, e As System.EventArgs) Handles Cmd_Tnt10.Click
        ' Frm 10 pairs with the Tnt10 fields. A Cncl of 0 leaves the block for Tx3, the same field
        ' Tx45 hands on to, and otherwise focus returns to Tx43.
        Frm = 10
        IXNERIX_Rhead.ShowDialog()
        If Cncl = 0 Then
            Tx3.Focus()
            Exit Sub
        Else
            Tx43.Focus()
            Exit Sub
        End If
    End Sub

    '*********************************************************************
    '********************** Screen Start-up ******************************
    '*********************************************************************

    ''' <summary>
    ''' Runs the start-up checks (registration, master files, tenant database) before the screen
    ''' is used, then starts with no project, an empty entry and the set count shown.
    ''' </summary>
    Private Sub IXNERIX_Lease_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Get_Sys_Info()
        Clr_Proj_Var()
        Clear_Screen()
        Show_Count()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Empties the tenant variables and the screen. Fill__Main_Screen shows blank lease dates as
    ''' "//", so those three boxes are emptied after it.
    ''' </summary>
    Private Sub Clear_Screen()
        Clr_Tnt_Var()
        Fill__Main_Screen()
        Tx27.Text = ""
        Tx28.Text = ""
        Tx29.Text = ""
    End Sub

    ''' <summary>
    ''' Shows Lease_Cnt, and enables Print only while sets remain.
    ''' </summary>
    Private Sub Show_Count()
        Lbl_Count.Text = Lease_Cnt
        If Lease_Cnt > 0 Then
            Cmd_Print.Enabled = True
        Else
            Cmd_Print.Enabled = False
        End If
    End Sub

    '*********************************************************************
    '********************** Family Members Alien *************************
    '*********************************************************************

    Private Sub Chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        If Chk1.Checked = True Then Tnt1A = 1 Else Tnt1A = 0
    End Sub

    Private Sub Chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk2.CheckedChanged
        If Chk2.Checked = True Then Tnt2A = 1 Else Tnt2A = 0
    End Sub

    Private Sub Chk3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk3.CheckedChanged
        If Chk3.Checked = True Then Tnt3A = 1 Else Tnt3A = 0
    End Sub

    Private Sub Chk4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk4.CheckedChanged
        If Chk4.Checked = True Then Tnt4A = 1 Else Tnt4A = 0
    End Sub

    Private Sub Chk5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk5.CheckedChanged
        If Chk5.Checked = True Then Tnt5A = 1 Else Tnt5A = 0
    End Sub

    Private Sub Chk6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk6.CheckedChanged
        If Chk6.Checked = True Then Tnt6A = 1 Else Tnt6A = 0
    End Sub

    Private Sub Chk7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk7.CheckedChanged
        If Chk7.Checked = True Then Tnt7A = 1 Else Tnt7A = 0
    End Sub

    Private Sub Chk8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk8.CheckedChanged
        If Chk8.Checked = True Then Tnt8A = 1 Else Tnt8A = 0
    End Sub

    Private Sub Chk9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk9.CheckedChanged
        If Chk9.Checked = True Then Tnt9A = 1 Else Tnt9A = 0
    End Sub

    Private Sub Chk10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk10.CheckedChanged
        If Chk10.Checked = True Then Tnt10A = 1 Else Tnt10A = 0
    End Sub

    '*********************************************************************
    '********************** Command Buttons ******************************
    '*********************************************************************

    ''' <summary>
    ''' Old_ID keeps the current project, which Project Selection's Cancel puts back.
    ''' </summary>
    Private Sub Cmd_Proj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Proj.Click
        Old_ID = Proj_ID
        IXNERIX_ProjSel.ShowDialog()
    End Sub

    Private Sub Cmd_Retrieve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Retrieve.Click
        IXNERIX_TntSel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves only an entry that passes Varify_Info, then shows the household as packed by it.
    ''' </summary>
    Private Sub Cmd_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Save.Click
        Me.Cursor = Cursors.WaitCursor
        Varify_Info()
        If Cncl = 0 Then
            Save_Tnt_Info()
            Fill__Main_Screen()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Clear.Click
        Check_If_Saved()
        If Save_Chk = 1 Then
            If MsgBox("Information has not been saved!  Clear it anyway?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Clear ...") = MsgBoxResult.No Then Exit Sub
        End If
        Clear_Screen()
    End Sub

    ''' <summary>
    ''' Prints only a complete entry that has been saved; the print dialog charges the set count,
    ''' which is shown again afterwards.
    ''' </summary>
    Private Sub Cmd_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Print.Click
        Varify_Info()
        If Cncl = 1 Then Exit Sub
        Check_If_Saved()
        If Save_Chk = 1 Then
            MsgBox("Information has not been saved!  Save it before printing.", MsgBoxStyle.Information, " Print ...")
            Exit Sub
        End If
        IXNERIX_Prt.ShowDialog()
        Show_Count()
    End Sub

    '*********************************************************************
    '********************** Menu *****************************************
    '*********************************************************************

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Exit item and the close button reach this through Form.Close. Mono raises every box's
    ''' Validating handler here, where Windows validates only the box being edited; the others show
    ''' their display form (MM/DD/YYYY, grouped amounts), which their handlers take for bad entries.
    ''' Moving the focus off the box being edited validates that box alone.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Cmd_Save.Focus()
        Return True
    End Function

    ''' <summary>
    ''' Asks before leaving when Varify_Info_Exit flags the entry or Check_If_Saved finds unsaved
    ''' changes; No keeps the program open.
    ''' </summary>
    Private Sub IXNERIX_Lease_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Varify_Info_Exit()
        Check_If_Saved()
        If Cncl = 1 Or Save_Chk = 1 Then
            If MsgBox("Information has not been saved!  Exit anyway?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Exit ...") = MsgBoxResult.No Then e.Cancel = True
        End If
    End Sub

    Private Sub UserRentalAgreementSetListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserRentalAgreementSetListToolStripMenuItem.Click
        Preview_List("ixnerix_rptlst.RPT")
    End Sub

    Private Sub RASetCountUsageHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RASetCountUsageHistoryToolStripMenuItem.Click
        Preview_List("ixnerix_usage.RPT")
    End Sub

    ''' <summary>
    ''' Previews one of the lists in the system database, RRHAKSSYS.MDB, as the test page is.
    ''' </summary>
    Private Sub Preview_List(ByVal Rpt_File As String)
        Rpt_MDB1 = App_Path + "\RRHAKSSYS.MDB"
        Rpt_Name = (App_Path + "\" + Rpt_File)
        CryRpt.Load(Rpt_Name)
        With CrConnectionInfo
            .DatabaseName = Rpt_MDB1
            .UserID = "admin"
            .Password = "YOUR_DB_PASSWORD"
        End With
        CrTables = CryRpt.Database.Tables
        For Each CrTable In CrTables
            CrTableLogonInfo = CrTable.LogOnInfo
            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
        Next
        IXNERIX_Rpt_View.CRViewer1.ReportSource = CryRpt
        IXNERIX_Rpt_View.CRViewer1.Refresh()
        IXNERIX_Rpt_View.ShowDialog()
    End Sub

    Private Sub UpdateRASetsCountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateRASetsCountToolStripMenuItem.Click
        IXNERIX_Update_Sets_Count.ShowDialog()
    End Sub

    Private Sub HelpTopicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTopicsToolStripMenuItem.Click
        Dim Prj_Path As String = Replace(App_Path.Trim, " ", "%20")
        Process.Start((App_Path & "\HM2GO.EXE"), " /P:8810 /T:0 /PRJ:" & Prj_Path & "\help\index.html")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        IXNERIX_About.ShowDialog()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer container is released only when disposing is True, that is, on an
            ' explicit Dispose rather than finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base Form cleanup still runs if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
