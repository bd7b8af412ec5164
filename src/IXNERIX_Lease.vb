Imports System.ComponentModel

Partial Public Class IXNERIX_Lease
    Inherits System.Windows.Forms.Form

#Region "Unit and Tenant 1"
    ''' <summary>
    ''' Up from the unit number goes back to Tx36, the last amount, whose Enter and Down lead here.
    ''' </summary>
    Private Sub Tx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx1.TextChanged
    End Sub
    Private Sub Tx1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx1.Enter
        Tx1.ForeColor = Color.Blue
        Tx1.MaxLength = 50
        Tx1.SelectionStart = 0
        Tx1.SelectionLength = Len(Tx1.Text)
    End Sub
    Private Sub Tx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx2.CanFocus Then Tx2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx36.CanFocus Then Tx36.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx2.CanFocus Then Tx2.Focus()
        End If
    End Sub
    Private Sub Tx1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx1.Validating
        IXNERIX_Var.Unit_No = Tx1.Text.Trim
        Tx1.ForeColor = Color.Black
    End Sub
    Private Sub Tx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx2.TextChanged
    End Sub
    Private Sub Tx2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx2.Enter
        Tx2.ForeColor = Color.Blue
        Tx2.MaxLength = 50
        Tx2.SelectionStart = 0
        Tx2.SelectionLength = Len(Tx2.Text)
    End Sub
    Private Sub Tx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx44.CanFocus Then Tx44.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx1.CanFocus Then Tx1.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx44.CanFocus Then Tx44.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Stores the unit address; Enter and Down go on to the city box, Tx44.
    ''' </summary>
    Private Sub Tx2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx2.Validating
        IXNERIX_Var.Unit_Add = Tx2.Text.Trim
        Tx2.ForeColor = Color.Black
    End Sub
    Private Sub Tx3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx3.TextChanged
    End Sub
    Private Sub Tx3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx3.Enter
        Tx3.ForeColor = Color.Blue
        Tx3.MaxLength = 30
        Tx3.SelectionStart = 0
        Tx3.SelectionLength = Len(Tx3.Text)
    End Sub
    Private Sub Tx3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx4.CanFocus Then Tx4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx45.CanFocus Then Tx45.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx4.CanFocus Then Tx4.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets the head tenant's name that Tx4_Validating reads.
    ''' </summary>
    Private Sub Tx3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx3.Validating
        IXNERIX_Var.Tnt1 = Tx3.Text.Trim
        Tx3.ForeColor = Color.Black
    End Sub
    Private Sub Tx4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx4.TextChanged
    End Sub
    ''' <summary>
    ''' Strips the slashes from the displayed birth date for editing, as Tx10_Enter does.
    ''' </summary>
    Private Sub Tx4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx4.Enter
        Tx4.ForeColor = Color.Blue
        Tx4.Text = Mid(Tx4.Text, 1, 2) & Mid(Tx4.Text, 4, 2) & Mid(Tx4.Text, 7, 4)
        Tx4.MaxLength = 8
        Tx4.SelectionStart = 0
        Tx4.SelectionLength = Len(Tx4.Text)
    End Sub
    Private Sub Tx4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx5.CanFocus Then Tx5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx3.CanFocus Then Tx3.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx5.CanFocus Then Tx5.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same check as Tx7_Validating, for the head tenant, writing IXNERIX_Var.Tnt1_BD.
    ''' </summary>
    Private Sub Tx4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx4.Validating

        IXNERIX_Var.Tnt1_BD = ""

        If Tx4.Text.Trim = "" And IXNERIX_Var.Tnt1.Trim <> "" Then
            MsgBox("Member #1 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx4.Focus()
        ElseIf Tx4.Text.Trim <> "" And IXNERIX_Var.Tnt1.Trim = "" Then
            Tx4.Text = ""
            Tx4.MaxLength = 10
            Tx4.ForeColor = Color.Black
            MsgBox("Member #1 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx3.Focus()
        ElseIf Tx4.Text.Trim = "" And IXNERIX_Var.Tnt1.Trim = "" Then
            Tx4.Text = ""
            Tx4.MaxLength = 10
            Tx4.ForeColor = Color.Black
        ElseIf Len(Trim(Tx4.Text)) <> 8 Then
            MsgBox("Member #1 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx4.Text = ""
            If Tx4.CanFocus Then Tx4.Focus()
        Else
            Dim YMD_Dt As String = Mid(Tx4.Text, 5, 4) & "," & Mid(Tx4.Text, 1, 2) & "," & Mid(Tx4.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                IXNERIX_Var.Tnt1_BD = Tx4.Text.Trim
                Tx4.MaxLength = 10
                Tx4.Text = Mid(Tx4.Text, 1, 2) & "/" & Mid(Tx4.Text, 3, 2) & "/" & Mid(Tx4.Text, 5, 4)
                Tx4.ForeColor = Color.Black
            Else
                MsgBox("Member #1 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx4.Text = ""
                If Tx4.CanFocus Then Tx4.Focus()
            End If
        End If

    End Sub
    Private Sub Tx5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx5.TextChanged
    End Sub
    Private Sub Tx5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx5.Enter
        Tx5.ForeColor = Color.Blue
        Tx5.MaxLength = 30
        Tx5.SelectionStart = 0
        Tx5.SelectionLength = Len(Tx5.Text)
    End Sub
    Private Sub Tx5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx5.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx6.CanFocus Then Tx6.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx4.CanFocus Then Tx4.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx6.CanFocus Then Tx6.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Stores the head tenant's relationship without checks.
    ''' </summary>
    Private Sub Tx5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx5.Validating
        IXNERIX_Var.Tnt1_RHead = Tx5.Text.Trim
        Tx5.ForeColor = Color.Black
    End Sub

#End Region

#Region "Tenants 2 to 6"
    Private Sub Tx6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx6.TextChanged
    End Sub
    Private Sub Tx6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx6.Enter
        Tx6.ForeColor = Color.Blue
        Tx6.MaxLength = 30
        Tx6.SelectionStart = 0
        Tx6.SelectionLength = Len(Tx6.Text)
    End Sub
    Private Sub Tx6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx6.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx7.CanFocus Then Tx7.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx5.CanFocus Then Tx5.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx7.CanFocus Then Tx7.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets the member 2 name that Tx7_Validating reads.
    ''' </summary>
    Private Sub Tx6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx6.Validating
        IXNERIX_Var.Tnt2 = Tx6.Text.Trim
        Tx6.ForeColor = Color.Black
    End Sub
    Private Sub Tx7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx7.TextChanged
    End Sub
    ''' <summary>
    ''' Strips the slashes from the displayed birth date for editing, as Tx10_Enter does.
    ''' </summary>
    Private Sub Tx7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx7.Enter
        Tx7.ForeColor = Color.Blue
        Tx7.Text = Mid(Tx7.Text, 1, 2) & Mid(Tx7.Text, 4, 2) & Mid(Tx7.Text, 7, 4)
        Tx7.MaxLength = 8
        Tx7.SelectionStart = 0
        Tx7.SelectionLength = Len(Tx7.Text)
    End Sub
    Private Sub Tx7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx7.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx8.CanFocus Then Tx8.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx6.CanFocus Then Tx6.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx8.CanFocus Then Tx8.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Checks member 2's birth date against the name already stored in IXNERIX_Var.Tnt2, and on
    ''' success leaves the digit form in Tnt2_BD and the slashed form in the box. Every failing path
    ''' either leaves the box blank or clears it, so the next Enter always sees an empty or
    ''' MM/dd/yyyy value.
    ''' </summary>
    Private Sub Tx7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx7.Validating

        ' Cleared up front so that every path except a successful parse leaves Tnt2_BD empty, and
        ' a stale date never survives an edit.
        IXNERIX_Var.Tnt2_BD = ""

        ' The name is present but the date is blank. The box is left empty, and e.Cancel is not
        ' set; the handler only calls Focus to send the user back.
        If Tx7.Text.Trim = "" And IXNERIX_Var.Tnt2.Trim <> "" Then
            MsgBox("Member #2 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx7.Focus()
        ElseIf Tx7.Text.Trim <> "" And IXNERIX_Var.Tnt2.Trim = "" Then
            Tx7.Text = ""
            Tx7.MaxLength = 10
            Tx7.ForeColor = Color.Black
            MsgBox("Member #2 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx6.Focus()
        ElseIf Tx7.Text.Trim = "" And IXNERIX_Var.Tnt2.Trim = "" Then
            Tx7.Text = ""
            Tx7.MaxLength = 10
            Tx7.ForeColor = Color.Black
        ElseIf Len(Trim(Tx7.Text)) <> 8 Then
            MsgBox("Member #2 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx7.Text = ""
            If Tx7.CanFocus Then Tx7.Focus()
        Else
            ' Reorders the MMddyyyy digits into a year,month,day string for IsDate; for example,
            ' "03151990" becomes "1990,03,15".
            Dim YMD_Dt As String = Mid(Tx7.Text, 5, 4) & "," & Mid(Tx7.Text, 1, 2) & "," & Mid(Tx7.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                ' Stores the eight-digit form, not the slashed display form.
                IXNERIX_Var.Tnt2_BD = Tx7.Text.Trim
                Tx7.MaxLength = 10
                ' For example, "03151990" becomes "03/15/1990". This is the 10-character layout
                ' that Tx7_Enter expects when it strips the slashes back out.
                Tx7.Text = Mid(Tx7.Text, 1, 2) & "/" & Mid(Tx7.Text, 3, 2) & "/" & Mid(Tx7.Text, 5, 4)
                Tx7.ForeColor = Color.Black
            Else
                ' Eight characters that do not form a real date end up here; for example,
                ' "02301990" becomes "1990,02,30", which IsDate rejects.
                MsgBox("Member #2 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx7.Text = ""
                If Tx7.CanFocus Then Tx7.Focus()
            End If
        End If

    End Sub

    Private Sub Tx8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx8.TextChanged
    End Sub
    ''' <summary>
    ''' Marks the active box in blue and selects all of its text, so typing replaces the old value.
    ''' The 30-character limit matches the other name and relationship boxes.
    ''' </summary>
    Private Sub Tx8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.Enter
        Tx8.ForeColor = Color.Blue
        Tx8.MaxLength = 30
        Tx8.SelectionStart = 0
        Tx8.SelectionLength = Len(Tx8.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down move to Tx9, the next member's name, and Up moves back to Tx7. Each target is
    ''' checked with CanFocus first, and leaving Tx8 raises its Validating handler.
    ''' </summary>
    Private Sub Tx8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx8.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx9.CanFocus Then Tx9.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx7.CanFocus Then Tx7.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx9.CanFocus Then Tx9.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies the text whatever it holds, including an empty string; relationships have no
    ''' required-field check here.
    ''' </summary>
    Private Sub Tx8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx8.Validating
        IXNERIX_Var.Tnt2_RHead = Tx8.Text.Trim
        Tx8.ForeColor = Color.Black
    End Sub
    Private Sub Tx9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx9.TextChanged
    End Sub
    Private Sub Tx9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.Enter
        Tx9.ForeColor = Color.Blue
        Tx9.MaxLength = 30
        Tx9.SelectionStart = 0
        Tx9.SelectionLength = Len(Tx9.Text)
    End Sub
    Private Sub Tx9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx9.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx10.CanFocus Then Tx10.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx8.CanFocus Then Tx8.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx10.CanFocus Then Tx10.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets the member 3 name that Tx10_Validating reads. Tx9 sits just before Tx10 in the arrow
    ''' and Enter order, so the name is normally stored before the date is checked.
    ''' </summary>
    Private Sub Tx9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx9.Validating
        IXNERIX_Var.Tnt3 = Tx9.Text.Trim
        Tx9.ForeColor = Color.Black
    End Sub
    Private Sub Tx10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx10.TextChanged
    End Sub
    ''' <summary>
    ''' Converts a displayed date back to digits for editing. It assumes the text is empty or in
    ''' MM/dd/yyyy form, which every Tx10_Validating path leaves it in.
    ''' </summary>
    Private Sub Tx10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.Enter
        Tx10.ForeColor = Color.Blue
        ' Keeps characters 1–2, 4–5 and 7–10, dropping the slashes; for example, "03/15/1990"
        ' becomes "03151990". Empty text stays empty because Mid past the end returns "".
        Tx10.Text = Mid(Tx10.Text, 1, 2) & Mid(Tx10.Text, 4, 2) & Mid(Tx10.Text, 7, 4)
        ' Limits typing to the eight digits that Tx10_Validating requires.
        Tx10.MaxLength = 8
        Tx10.SelectionStart = 0
        Tx10.SelectionLength = Len(Tx10.Text)
    End Sub
    Private Sub Tx10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx10.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx11.CanFocus Then Tx11.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx9.CanFocus Then Tx9.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx11.CanFocus Then Tx11.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same check as Tx7_Validating, for member 3. It uses the name stored by Tx9_Validating and
    ''' writes the result to IXNERIX_Var.Tnt3_BD.
    ''' </summary>
    Private Sub Tx10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx10.Validating

        ' Emptied first, so only a date that passes IsDate leaves a value in Tnt3_BD.
        IXNERIX_Var.Tnt3_BD = ""

        ' The branch order matters: the blank and missing-name cases are settled before any length
        ' or date check runs.
        If Tx10.Text.Trim = "" And IXNERIX_Var.Tnt3.Trim <> "" Then
            MsgBox("Member #3 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx10.Focus()
        ElseIf Tx10.Text.Trim <> "" And IXNERIX_Var.Tnt3.Trim = "" Then
            Tx10.Text = ""
            Tx10.MaxLength = 10
            Tx10.ForeColor = Color.Black
            MsgBox("Member #3 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' Sends the user back to the member 3 name box after discarding the orphan date.
            Tx9.Focus()
        ElseIf Tx10.Text.Trim = "" And IXNERIX_Var.Tnt3.Trim = "" Then
            Tx10.Text = ""
            Tx10.MaxLength = 10
            Tx10.ForeColor = Color.Black
        ElseIf Len(Trim(Tx10.Text)) <> 8 Then
            MsgBox("Member #3 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx10.Text = ""
            If Tx10.CanFocus Then Tx10.Focus()
        Else
            ' For example, "12011985" becomes "1985,12,01" before the IsDate test.
            Dim YMD_Dt As String = Mid(Tx10.Text, 5, 4) & "," & Mid(Tx10.Text, 1, 2) & "," & Mid(Tx10.Text, 3, 2)

            If IsDate(YMD_Dt) = True Then
                ' Tnt3_BD gets the bare digits, such as "12011985".
                IXNERIX_Var.Tnt3_BD = Tx10.Text.Trim
                Tx10.MaxLength = 10
                ' Switches to the 10-character display form, such as "12/01/1985".
                Tx10.Text = Mid(Tx10.Text, 1, 2) & "/" & Mid(Tx10.Text, 3, 2) & "/" & Mid(Tx10.Text, 5, 4)
                Tx10.ForeColor = Color.Black
            Else
                MsgBox("Member #3 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx10.Text = ""
                If Tx10.CanFocus Then Tx10.Focus()
            End If
        End If

    End Sub

    Private Sub Tx11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx11.TextChanged
    End Sub
    ''' <summary>
    ''' Same entry behaviour as the other name and relationship boxes: blue text, 30-character
    ''' limit, all text selected.
    ''' </summary>
    Private Sub Tx11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.Enter
        Tx11.ForeColor = Color.Blue
        Tx11.MaxLength = 30
        Tx11.SelectionStart = 0
        Tx11.SelectionLength = Len(Tx11.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down go to Tx12 (member 4's name), and Up goes back to member 3's birth date.
    ''' </summary>
    Private Sub Tx11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx11.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx12.CanFocus Then Tx12.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx10.CanFocus Then Tx10.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx12.CanFocus Then Tx12.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Stores member 3's relationship without checks; an empty value is kept as "".
    ''' </summary>
    Private Sub Tx11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx11.Validating
        IXNERIX_Var.Tnt3_RHead = Tx11.Text.Trim
        Tx11.ForeColor = Color.Black
    End Sub
    Private Sub Tx12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx12.TextChanged
    End Sub
    Private Sub Tx12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx12.Enter
        Tx12.ForeColor = Color.Blue
        Tx12.MaxLength = 30
        Tx12.SelectionStart = 0
        Tx12.SelectionLength = Len(Tx12.Text)
    End Sub
    Private Sub Tx12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx12.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx13.CanFocus Then Tx13.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx11.CanFocus Then Tx11.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx13.CanFocus Then Tx13.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets the member 4 name that Tx13_Validating tests, so this must be stored before Tx13's
    ''' check runs.
    ''' </summary>
    Private Sub Tx12_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx12.Validating
        IXNERIX_Var.Tnt4 = Tx12.Text.Trim
        Tx12.ForeColor = Color.Black
    End Sub
    Private Sub Tx13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx13.TextChanged
    End Sub
    ''' <summary>
    ''' Strips the slashes from member 4's date for editing; for example, "07/04/2001" becomes
    ''' "07042001".
    ''' </summary>
    Private Sub Tx13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx13.Enter
        Tx13.ForeColor = Color.Blue
        Tx13.Text = Mid(Tx13.Text, 1, 2) & Mid(Tx13.Text, 4, 2) & Mid(Tx13.Text, 7, 4)
        Tx13.MaxLength = 8
        Tx13.SelectionStart = 0
        Tx13.SelectionLength = Len(Tx13.Text)
    End Sub
    Private Sub Tx13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx13.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx14.CanFocus Then Tx14.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx12.CanFocus Then Tx12.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx14.CanFocus Then Tx14.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Member 4's version of the birth-date check. On success it fills IXNERIX_Var.Tnt4_BD, and any
    ''' failure leaves that field empty.
    ''' </summary>
    Private Sub Tx13_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx13.Validating

        IXNERIX_Var.Tnt4_BD = ""

        ' Name present and date blank: the user is kept on the box with a message.
        If Tx13.Text.Trim = "" And IXNERIX_Var.Tnt4.Trim <> "" Then
            MsgBox("Member #4 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx13.Focus()
        ElseIf Tx13.Text.Trim <> "" And IXNERIX_Var.Tnt4.Trim = "" Then
            Tx13.Text = ""
            Tx13.MaxLength = 10
            Tx13.ForeColor = Color.Black
            MsgBox("Member #4 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' Returns focus to the member 4 name box, Tx12.
            Tx12.Focus()
        ElseIf Tx13.Text.Trim = "" And IXNERIX_Var.Tnt4.Trim = "" Then
            Tx13.Text = ""
            Tx13.MaxLength = 10
            Tx13.ForeColor = Color.Black
        ElseIf Len(Trim(Tx13.Text)) <> 8 Then
            MsgBox("Member #4 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx13.Text = ""
            If Tx13.CanFocus Then Tx13.Focus()
        Else
            ' For example, "07042001" becomes "2001,07,04".
            Dim YMD_Dt As String = Mid(Tx13.Text, 5, 4) & "," & Mid(Tx13.Text, 1, 2) & "," & Mid(Tx13.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                IXNERIX_Var.Tnt4_BD = Tx13.Text.Trim
                Tx13.MaxLength = 10
                ' Restores the MM/dd/yyyy display that Tx13_Enter later converts back to digits.
                Tx13.Text = Mid(Tx13.Text, 1, 2) & "/" & Mid(Tx13.Text, 3, 2) & "/" & Mid(Tx13.Text, 5, 4)
                Tx13.ForeColor = Color.Black
            Else
                MsgBox("Member #4 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx13.Text = ""
                If Tx13.CanFocus Then Tx13.Focus()
            End If
        End If

    End Sub
    Private Sub Tx14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx14.TextChanged
    End Sub
    Private Sub Tx14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx14.Enter
        Tx14.ForeColor = Color.Blue
        Tx14.MaxLength = 30
        Tx14.SelectionStart = 0
        Tx14.SelectionLength = Len(Tx14.Text)
    End Sub
    Private Sub Tx14_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx14.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx15.CanFocus Then Tx15.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx13.CanFocus Then Tx13.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx15.CanFocus Then Tx15.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Stores member 4's relationship in IXNERIX_Var.Tnt4_RHead and resets the colour set on Enter.
    ''' </summary>
    Private Sub Tx14_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx14.Validating
        IXNERIX_Var.Tnt4_RHead = Tx14.Text.Trim
        Tx14.ForeColor = Color.Black
    End Sub
    Private Sub Tx15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx15.TextChanged
    End Sub
    Private Sub Tx15_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx15.Enter
        Tx15.ForeColor = Color.Blue
        Tx15.MaxLength = 30
        Tx15.SelectionStart = 0
        Tx15.SelectionLength = Len(Tx15.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down go to member 5's birth date, Tx16, and Up returns to Tx14.
    ''' </summary>
    Private Sub Tx15_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx15.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx16.CanFocus Then Tx16.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx14.CanFocus Then Tx14.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx16.CanFocus Then Tx16.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets the member 5 name that Tx16_Validating relies on.
    ''' </summary>
    Private Sub Tx15_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx15.Validating
        IXNERIX_Var.Tnt5 = Tx15.Text.Trim
        Tx15.ForeColor = Color.Black
    End Sub
    Private Sub Tx16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx16.TextChanged
    End Sub
    ''' <summary>
    ''' Converts member 5's displayed date back to eight digits and limits input to eight
    ''' characters.
    ''' </summary>
    Private Sub Tx16_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx16.Enter
        Tx16.ForeColor = Color.Blue
        Tx16.Text = Mid(Tx16.Text, 1, 2) & Mid(Tx16.Text, 4, 2) & Mid(Tx16.Text, 7, 4)
        Tx16.MaxLength = 8
        Tx16.SelectionStart = 0
        Tx16.SelectionLength = Len(Tx16.Text)
    End Sub
    Private Sub Tx16_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx16.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx17.CanFocus Then Tx17.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx15.CanFocus Then Tx15.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx17.CanFocus Then Tx17.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Member 5's birth-date check, writing IXNERIX_Var.Tnt5_BD. It follows the same five-way
    ''' branch as the other members.
    ''' </summary>
    Private Sub Tx16_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx16.Validating

        IXNERIX_Var.Tnt5_BD = ""

        If Tx16.Text.Trim = "" And IXNERIX_Var.Tnt5.Trim <> "" Then
            MsgBox("Member #5 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx16.Focus()
        ElseIf Tx16.Text.Trim <> "" And IXNERIX_Var.Tnt5.Trim = "" Then
            Tx16.Text = ""
            Tx16.MaxLength = 10
            Tx16.ForeColor = Color.Black
            MsgBox("Member #5 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' Returns focus to the member 5 name box, Tx15.
            Tx15.Focus()
        ElseIf Tx16.Text.Trim = "" And IXNERIX_Var.Tnt5.Trim = "" Then
            Tx16.Text = ""
            Tx16.MaxLength = 10
            Tx16.ForeColor = Color.Black
        ElseIf Len(Trim(Tx16.Text)) <> 8 Then
            MsgBox("Member #5 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx16.Text = ""
            If Tx16.CanFocus Then Tx16.Focus()
        Else
            ' For example, "11301975" becomes "1975,11,30"; "11311975" would fail IsDate because
            ' November has 30 days.
            Dim YMD_Dt As String = Mid(Tx16.Text, 5, 4) & "," & Mid(Tx16.Text, 1, 2) & "," & Mid(Tx16.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                IXNERIX_Var.Tnt5_BD = Tx16.Text.Trim
                Tx16.MaxLength = 10
                ' Turns the stored digits into MM/dd/yyyy for display, such as "11/30/1975".
                Tx16.Text = Mid(Tx16.Text, 1, 2) & "/" & Mid(Tx16.Text, 3, 2) & "/" & Mid(Tx16.Text, 5, 4)
                Tx16.ForeColor = Color.Black
            Else
                MsgBox("Member #5 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx16.Text = ""
                If Tx16.CanFocus Then Tx16.Focus()
            End If
        End If

    End Sub
    Private Sub Tx17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx17.TextChanged
    End Sub
    Private Sub Tx17_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx17.Enter
        Tx17.ForeColor = Color.Blue
        Tx17.MaxLength = 30
        Tx17.SelectionStart = 0
        Tx17.SelectionLength = Len(Tx17.Text)
    End Sub
    Private Sub Tx17_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx17.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx18.CanFocus Then Tx18.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx16.CanFocus Then Tx16.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx18.CanFocus Then Tx18.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Stores member 5's relationship; a blank box stores "".
    ''' </summary>
    Private Sub Tx17_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx17.Validating
        IXNERIX_Var.Tnt5_RHead = Tx17.Text.Trim
        Tx17.ForeColor = Color.Black
    End Sub
    Private Sub Tx18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx18.TextChanged
    End Sub
    Private Sub Tx18_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx18.Enter
        Tx18.ForeColor = Color.Blue
        Tx18.MaxLength = 30
        Tx18.SelectionStart = 0
        Tx18.SelectionLength = Len(Tx18.Text)
    End Sub
    Private Sub Tx18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx18.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx19.CanFocus Then Tx19.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx17.CanFocus Then Tx17.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx19.CanFocus Then Tx19.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets the member 6 name that Tx19_Validating tests.
    ''' </summary>
    Private Sub Tx18_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx18.Validating
        IXNERIX_Var.Tnt6 = Tx18.Text.Trim
        Tx18.ForeColor = Color.Black
    End Sub
    Private Sub Tx19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx19.TextChanged
    End Sub
    ''' <summary>
    ''' Member 6's date: a slashed value like "01/31/2010" becomes "01312010" for editing.
    ''' </summary>
    Private Sub Tx19_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx19.Enter
        Tx19.ForeColor = Color.Blue
        Tx19.Text = Mid(Tx19.Text, 1, 2) & Mid(Tx19.Text, 4, 2) & Mid(Tx19.Text, 7, 4)
        Tx19.MaxLength = 8
        Tx19.SelectionStart = 0
        Tx19.SelectionLength = Len(Tx19.Text)
    End Sub
    Private Sub Tx19_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx19.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx20.CanFocus Then Tx20.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx18.CanFocus Then Tx18.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx20.CanFocus Then Tx20.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Member 6's birth-date check. IXNERIX_Var.Tnt6_BD ends up holding either the eight validated
    ''' digits or "".
    ''' </summary>
    Private Sub Tx19_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx19.Validating
        IXNERIX_Var.Tnt6_BD = ""

        ' Requires a date once a name has been stored for member 6.
        If Tx19.Text.Trim = "" And IXNERIX_Var.Tnt6.Trim <> "" Then
            MsgBox("Member #6 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx19.Focus()
        ElseIf Tx19.Text.Trim <> "" And IXNERIX_Var.Tnt6.Trim = "" Then
            Tx19.Text = ""
            Tx19.MaxLength = 10
            Tx19.ForeColor = Color.Black
            MsgBox("Member #6 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' A date typed without a name is dropped, and focus goes to Tx18.
            Tx18.Focus()
        ElseIf Tx19.Text.Trim = "" And IXNERIX_Var.Tnt6.Trim = "" Then
            Tx19.Text = ""
            Tx19.MaxLength = 10
            Tx19.ForeColor = Color.Black
        ElseIf Len(Trim(Tx19.Text)) <> 8 Then
            MsgBox("Member #6 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx19.Text = ""
            If Tx19.CanFocus Then Tx19.Focus()
        Else
            ' For example, "01312010" becomes "2010,01,31", which IsDate accepts.
            Dim YMD_Dt As String = Mid(Tx19.Text, 5, 4) & "," & Mid(Tx19.Text, 1, 2) & "," & Mid(Tx19.Text, 3, 2)
            If IsDate(YMD_Dt) = True Then
                IXNERIX_Var.Tnt6_BD = Tx19.Text.Trim
                Tx19.MaxLength = 10
                ' Becomes "01/31/2010", the form Tx19_Enter expects on the next visit.
                Tx19.Text = Mid(Tx19.Text, 1, 2) & "/" & Mid(Tx19.Text, 3, 2) & "/" & Mid(Tx19.Text, 5, 4)
                Tx19.ForeColor = Color.Black
            Else
                MsgBox("Member #6 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx19.Text = ""
                If Tx19.CanFocus Then Tx19.Focus()
            End If
        End If

    End Sub
    Private Sub Tx20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx20.TextChanged
    End Sub
    Private Sub Tx20_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx20.Enter
        Tx20.ForeColor = Color.Blue
        Tx20.MaxLength = 30
        Tx20.SelectionStart = 0
        Tx20.SelectionLength = Len(Tx20.Text)
    End Sub
    ''' <summary>
    ''' Leaves member 6's block. Enter and Down move on to Tx21, and Up returns to the birth date.
    ''' </summary>
    Private Sub Tx20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx20.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx21.CanFocus Then Tx21.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx19.CanFocus Then Tx19.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx21.CanFocus Then Tx21.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Stores member 6's relationship in IXNERIX_Var.Tnt6_RHead without checks.
    ''' </summary>
    Private Sub Tx20_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx20.Validating
        IXNERIX_Var.Tnt6_RHead = Tx20.Text.Trim
        Tx20.ForeColor = Color.Black
    End Sub
    Private Sub Tx21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx21.TextChanged
    End Sub

#End Region

End Class
