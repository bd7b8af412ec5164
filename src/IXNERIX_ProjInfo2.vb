''' <summary>
''' Each value lives only in its text box, and the form holds no other state. Every numeric field
''' follows one cycle: its Enter handler turns it blue and reformats it, its Validating handler
''' normalises or resets the text and turns it black, and its KeyDown handler moves focus through
''' the fixed order Tx1 to Tx11 and back to Tx1.
''' </summary>
Public Class IXNERIX_ProjInfo2

    ''' <summary>
    ''' Resetting on Load replaces the designer placeholder text such as "Tx1". Without it, the
    ''' first Enter on a numeric field would pass that placeholder to CDbl, which would throw.
    ''' </summary>
    Private Sub IXNERIX_ProjInfo2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Set_Screen()
    End Sub
    Private Sub Set_Screen()
        ' Numeric defaults must parse, because every numeric Enter handler converts the text with
        ' CDbl before formatting it. Tx2 and Tx11 are free text and start empty.
        Tx1.Text = "0"
        Tx2.Text = ""
        Tx3.Text = "0.00"
        ' "000.000" parses as 0, so the first Enter on Tx4 shows it as "0.000" through the
        ' "##0.000" format.
        Tx4.Text = "000.000"
        Tx5.Text = "0.00"
        Tx6.Text = "0"
        Tx7.Text = "0"
        Tx8.Text = "0"
        Tx9.Text = "0"
        Tx10.Text = "0"
        Tx11.Text = ""
    End Sub

    ''' <summary>
    ''' The form has no control box, so this button and OK are the only ways to close it. Both
    ''' buttons only close the form, and neither reads nor checks the fields.
    ''' </summary>
    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the button takes focus away from the current field, so that field's Validating
    ''' handler runs before this Click.
    ''' </summary>
    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Me.Close()
    End Sub

    Private Sub Tx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx1.TextChanged

    End Sub
    ''' <summary>
    ''' Blue marks the field being edited. Validating turns it back to black once the value is
    ''' accepted.
    ''' </summary>
    Private Sub Tx1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx1.Enter
        Tx1.ForeColor = Color.Blue
        ' CDbl needs numeric text here. Set_Screen and Tx1_Validating keep it numeric, because a
        ' failed check resets the text to "0". For example, "12.6" would show as "13", since "##0"
        ' rounds to whole numbers.
        Tx1.Text = Format(CDbl(Tx1.Text), "##0")
        Tx1.SelectionStart = 0
        ' Selecting the whole text makes the first keystroke replace the old value instead of
        ' adding to it. Tx1's three-character typing limit comes from the designer, while the
        ' other numeric fields set MaxLength in their Enter handlers.
        Tx1.SelectionLength = Len(Tx1.Text)
    End Sub

    ''' <summary>
    ''' Enter and Down move to Tx2, and Up wraps back to Tx11, the last field. Other keys fall
    ''' through to normal typing. Moving focus this way raises Tx1's Validating handler just as Tab
    ''' would.
    ''' </summary>
    Private Sub Tx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx1.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            ' The CanFocus test leaves focus where it is when the target is hidden or disabled.
            If Tx2.CanFocus = True Then
                Tx2.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            ' Up from the first field goes to the last one, which closes the loop that Tx11's
            ' KeyDown opens.
            If Tx11.CanFocus = True Then
                Tx11.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx2.CanFocus = True Then
                Tx2.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' This runs when focus leaves Tx1. Numeric text is rounded to a whole number, so "7.4" becomes
    ''' "7". Negative input such as "-5" passes IsNumeric and stays "-5", because no range is
    ''' checked.
    ''' </summary>
    Private Sub Tx1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx1.Validating
        ' Empty text becomes zero here, so clearing the field is not reported as an error.
        If Tx1.Text = "" Then
            Tx1.Text = "0"
        End If
        If IsNumeric(Tx1.Text) = True Then
            Tx1.Text = Format(CDbl(Tx1.Text), "##0")
            Tx1.ForeColor = Color.Black
        Else
            ' Text such as "abc" shows this message, then the field is reset to "0" and focus is
            ' requested back. e.Cancel is never set, so the field ends up holding a numeric zero
            ' either way.
            MsgBox("Excessive Sex Offender Registration Period must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx1.Text = "0"
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        End If
    End Sub

    Private Sub Tx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx2.TextChanged

    End Sub
    ''' <summary>
    ''' Tx2 is a free-text field, so no numeric format is applied. Its 100-character limit comes
    ''' from the designer.
    ''' </summary>
    Private Sub Tx2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx2.Enter
        Tx2.ForeColor = Color.Blue
        Tx2.SelectionStart = 0
        Tx2.SelectionLength = Len(Tx2.Text)
    End Sub
    ''' <summary>
    ''' This uses the same key map as Tx1: Enter and Down go to Tx3, and Up returns to Tx1.
    ''' </summary>
    Private Sub Tx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx2.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx3.CanFocus = True Then
                Tx3.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx3.CanFocus = True Then
                Tx3.Focus()
            End If
        End If
    End Sub

    Private Sub Tx2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx2.KeyPress

    End Sub

    ''' <summary>
    ''' Any text is accepted here, including empty text; only the editing colour is cleared.
    ''' </summary>
    Private Sub Tx2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx2.Validating
        Tx2.ForeColor = Color.Black
    End Sub

    Private Sub Tx3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx3.TextChanged

    End Sub
    ''' <summary>
    ''' Tx3 is a two-decimal money field for the late fee, so "5" shows as "5.00".
    ''' </summary>
    Private Sub Tx3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx3.Enter
        Tx3.ForeColor = Color.Blue
        ' "##0.00" always writes two decimals and at least one integer digit, so 0.5 shows as
        ' "0.50".
        Tx3.Text = Format(CDbl(Tx3.Text), "##0.00")
        ' MaxLength only limits typing, so six characters allow values up to "999.99". Text set by
        ' code can be longer: 1234.5 formats to "1234.50".
        Tx3.MaxLength = 6
        Tx3.SelectionStart = 0
        Tx3.SelectionLength = Len(Tx3.Text)
    End Sub
    Private Sub Tx3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx3.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx4.CanFocus = True Then
                Tx4.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx2.CanFocus = True Then
                Tx2.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx4.CanFocus = True Then
                Tx4.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This follows Tx1's pattern but keeps two decimals, so "12.3" becomes "12.30" and empty text
    ''' becomes "0.00".
    ''' </summary>
    Private Sub Tx3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx3.Validating
        If Tx3.Text = "" Then
            Tx3.Text = "0"
        End If

        If IsNumeric(Tx3.Text) = True Then
            Tx3.MaxLength = 6
            Tx3.Text = Format(CDbl(Tx3.Text), "##0.00")
            Tx3.ForeColor = Color.Black
        Else
            MsgBox("Late Fee must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx3.Text = "0.00"
            If Tx3.CanFocus = True Then
                Tx3.Focus()
            End If
        End If
    End Sub

    Private Sub Tx4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx4.TextChanged

    End Sub
    ''' <summary>
    ''' The interest rate keeps three decimals, so "5.25" shows as "5.250". Seven typed characters
    ''' allow "100.000".
    ''' </summary>
    Private Sub Tx4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx4.Enter
        Tx4.ForeColor = Color.Blue
        ' The text must still parse here. Set_Screen's "000.000" and the "0.000" reset below both
        ' give 0.
        Tx4.Text = Format(CDbl(Tx4.Text), "##0.000")
        Tx4.MaxLength = 7
        Tx4.SelectionStart = 0
        Tx4.SelectionLength = Len(Tx4.Text)
    End Sub
    Private Sub Tx4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx4.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx5.CanFocus = True Then
                Tx5.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx3.CanFocus = True Then
                Tx3.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx5.CanFocus = True Then
                Tx5.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The rate is validated like the fee fields, but with three decimals. No range is enforced, so
    ''' "150" becomes "150.000".
    ''' </summary>
    Private Sub Tx4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx4.Validating
        If Tx4.Text = "" Then
            Tx4.Text = "0"
        End If

        If IsNumeric(Tx4.Text) = True Then
            Tx4.MaxLength = 7
            Tx4.Text = Format(CDbl(Tx4.Text), "##0.000")
            Tx4.ForeColor = Color.Black
        Else
            MsgBox("Accrued Interest Rate % must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' On failure the field is reset to "0.000", the same value that Set_Screen's "000.000"
            ' parses to.
            Tx4.Text = "0.000"
            If Tx4.CanFocus = True Then
                Tx4.Focus()
            End If
        End If
    End Sub


    Private Sub Tx5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx5.TextChanged

    End Sub
    ''' <summary>
    ''' The NSF cheque fee uses the same two-decimal cycle and six-character typing limit as the
    ''' late fee in Tx3.
    ''' </summary>
    Private Sub Tx5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx5.Enter
        Tx5.ForeColor = Color.Blue
        Tx5.Text = Format(CDbl(Tx5.Text), "##0.00")
        Tx5.MaxLength = 6
        Tx5.SelectionStart = 0
        Tx5.SelectionLength = Len(Tx5.Text)
    End Sub
    Private Sub Tx5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx5.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx6.CanFocus = True Then
                Tx6.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx4.CanFocus = True Then
                Tx4.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx6.CanFocus = True Then
                Tx6.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty text becomes "0.00" after formatting, and non-numeric text is reset to "0.00" after
    ''' the message.
    ''' </summary>
    Private Sub Tx5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx5.Validating
        If Tx5.Text = "" Then
            Tx5.Text = "0"
        End If

        If IsNumeric(Tx5.Text) = True Then
            Tx5.MaxLength = 6
            Tx5.Text = Format(CDbl(Tx5.Text), "##0.00")
            Tx5.ForeColor = Color.Black
        Else
            MsgBox("NSF Check Fee must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx5.Text = "0.00"
            If Tx5.CanFocus = True Then
                Tx5.Focus()
            End If
        End If
    End Sub

    Private Sub Tx6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx6.TextChanged

    End Sub
    ''' <summary>
    ''' Tx6 holds a whole-number count of NSF occasions. Its three typed characters allow up to 999.
    ''' </summary>
    Private Sub Tx6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx6.Enter
        Tx6.ForeColor = Color.Blue
        ' "##0" rounds any fraction that reaches this point, so 2.7 shows as "3".
        Tx6.Text = Format(CDbl(Tx6.Text), "##0")
        Tx6.MaxLength = 3
        Tx6.SelectionStart = 0
        Tx6.SelectionLength = Len(Tx6.Text)
    End Sub
    Private Sub Tx6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx6.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx7.CanFocus = True Then
                Tx7.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx5.CanFocus = True Then
                Tx5.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx7.CanFocus = True Then
                Tx7.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This rounds to a whole number like Tx1, so "2.7" is kept as "3". Empty text becomes "0".
    ''' </summary>
    Private Sub Tx6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx6.Validating
        If Tx6.Text = "" Then
            Tx6.Text = "0"
        End If

        If IsNumeric(Tx6.Text) = True Then
            Tx6.MaxLength = 3
            Tx6.Text = Format(CDbl(Tx6.Text), "##0")
            Tx6.ForeColor = Color.Black
        Else
            MsgBox("NSF Occasions must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx6.Text = "0"
            If Tx6.CanFocus = True Then
                Tx6.Focus()
            End If
        End If
    End Sub


    Private Sub Tx7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx7.TextChanged

    End Sub
    ''' <summary>
    ''' Tx7 through Tx10 are day counts that share Tx6's whole-number, three-character pattern.
    ''' </summary>
    Private Sub Tx7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx7.Enter
        Tx7.ForeColor = Color.Blue
        Tx7.Text = Format(CDbl(Tx7.Text), "##0")
        Tx7.MaxLength = 3
        Tx7.SelectionStart = 0
        Tx7.SelectionLength = Len(Tx7.Text)
    End Sub
    Private Sub Tx7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx7.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx8.CanFocus = True Then
                Tx8.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx6.CanFocus = True Then
                Tx6.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx8.CanFocus = True Then
                Tx8.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each message names its own field, because all these handlers use the same dialog title.
    ''' </summary>
    Private Sub Tx7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx7.Validating
        If Tx7.Text = "" Then
            Tx7.Text = "0"
        End If

        If IsNumeric(Tx7.Text) = True Then
            Tx7.MaxLength = 3
            Tx7.Text = Format(CDbl(Tx7.Text), "##0")
            Tx7.ForeColor = Color.Black
        Else
            MsgBox("# of Days Recertification of Income Info must be Submitted must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx7.Text = "0"
            If Tx7.CanFocus = True Then
                Tx7.Focus()
            End If
        End If
    End Sub

    Private Sub Tx8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx8.TextChanged

    End Sub
    ''' <summary>
    ''' Tx8 holds the recertification notice day count and follows the Tx7 pattern.
    ''' </summary>
    Private Sub Tx8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.Enter
        Tx8.ForeColor = Color.Blue
        Tx8.Text = Format(CDbl(Tx8.Text), "##0")
        Tx8.MaxLength = 3
        Tx8.SelectionStart = 0
        Tx8.SelectionLength = Len(Tx8.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down go to Tx9, and Up returns to Tx7, following the label order on screen.
    ''' </summary>
    Private Sub Tx8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx8.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx9.CanFocus = True Then
                Tx9.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx7.CanFocus = True Then
                Tx7.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx9.CanFocus = True Then
                Tx9.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text like "30 days" fails IsNumeric and is reset to "0" after the message.
    ''' </summary>
    Private Sub Tx8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx8.Validating
        If Tx8.Text = "" Then
            Tx8.Text = "0"
        End If

        If IsNumeric(Tx8.Text) = True Then
            Tx8.MaxLength = 3
            Tx8.Text = Format(CDbl(Tx8.Text), "##0")
            Tx8.ForeColor = Color.Black
        Else
            MsgBox("# of Days Recertification Notification will be sent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx8.Text = "0"
            If Tx8.CanFocus = True Then
                Tx8.Focus()
            End If
        End If
    End Sub

    Private Sub Tx9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx9.TextChanged

    End Sub
    ''' <summary>
    ''' Tx9 holds the compliance day count and shares the same three-digit, whole-number rules.
    ''' </summary>
    Private Sub Tx9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.Enter
        Tx9.ForeColor = Color.Blue
        Tx9.Text = Format(CDbl(Tx9.Text), "##0")
        Tx9.MaxLength = 3
        Tx9.SelectionStart = 0
        Tx9.SelectionLength = Len(Tx9.Text)
    End Sub
    Private Sub Tx9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx9.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx10.CanFocus = True Then
                Tx10.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx8.CanFocus = True Then
                Tx8.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx10.CanFocus = True Then
                Tx10.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A value such as "14.5" is kept as a rounded whole number of days.
    ''' </summary>
    Private Sub Tx9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx9.Validating
        If Tx9.Text = "" Then
            Tx9.Text = "0"
        End If

        If IsNumeric(Tx9.Text) = True Then
            Tx9.MaxLength = 3
            Tx9.Text = Format(CDbl(Tx9.Text), "##0")
            Tx9.ForeColor = Color.Black
        Else
            MsgBox("# of days Tenant must Comply must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx9.Text = "0"
            If Tx9.CanFocus = True Then
                Tx9.Focus()
            End If
        End If
    End Sub


    Private Sub Tx10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx10.TextChanged

    End Sub
    ''' <summary>
    ''' Tx10 holds the abandoned-property day count and is the last numeric field. Its KeyDown hands
    ''' focus to the free-text Tx11.
    ''' </summary>
    Private Sub Tx10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.Enter
        Tx10.ForeColor = Color.Blue
        Tx10.Text = Format(CDbl(Tx10.Text), "##0")
        Tx10.MaxLength = 3
        Tx10.SelectionStart = 0
        Tx10.SelectionLength = Len(Tx10.Text)
    End Sub
    Private Sub Tx10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx10.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx11.CanFocus = True Then
                Tx11.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx9.CanFocus = True Then
                Tx9.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx11.CanFocus = True Then
                Tx11.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty text becomes "0", and non-numeric text triggers the message and is reset to "0".
    ''' </summary>
    Private Sub Tx10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx10.Validating
        If Tx10.Text = "" Then
            Tx10.Text = "0"
        End If

        If IsNumeric(Tx10.Text) = True Then
            Tx10.MaxLength = 3
            Tx10.Text = Format(CDbl(Tx10.Text), "##0")
            Tx10.ForeColor = Color.Black
        Else
            MsgBox("# of Days after Unit is Vacated must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx10.Text = "0"
            If Tx10.CanFocus = True Then
                Tx10.Focus()
            End If
        End If
    End Sub

    Private Sub Tx11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx11.TextChanged

    End Sub
    ''' <summary>
    ''' Like Tx2, this field is free text with no formatting. Its 100-character limit is set in the
    ''' designer.
    ''' </summary>
    Private Sub Tx11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.Enter
        Tx11.ForeColor = Color.Blue
        Tx11.SelectionStart = 0
        Tx11.SelectionLength = Len(Tx11.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down wrap round to Tx1, so the arrow keys cycle through all eleven fields in both
    ''' directions.
    ''' </summary>
    Private Sub Tx11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx11.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Up) Then
            If Tx10.CanFocus = True Then
                Tx10.Focus()
            End If
        ElseIf (e.KeyCode = Windows.Forms.Keys.Down) Then
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        End If
    End Sub

    Private Sub Tx11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx11.KeyPress

    End Sub

    ''' <summary>
    ''' Any text is accepted here; only the editing colour is cleared.
    ''' </summary>
    Private Sub Tx11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx11.Validating
        Tx11.ForeColor = Color.Black
    End Sub
End Class
