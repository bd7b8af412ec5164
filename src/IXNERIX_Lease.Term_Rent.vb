Partial Public Class IXNERIX_Lease
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every Enter handler in this form follows the same pattern: the text turns blue while the
    ''' field is being edited, and the whole content is selected so that typing replaces it. The
    ''' matching Validating handler turns it back to black.
    ''' </summary>
    Private Sub Tx21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx21.Enter
        Tx21.ForeColor = Color.Blue
        ' Names are capped at 30 characters while editing.
        Tx21.MaxLength = 30
        Tx21.SelectionStart = 0
        Tx21.SelectionLength = Len(Tx21.Text)
    End Sub
    ''' <summary>
    ''' Enter and Down both move forward and Up moves back. Each target is checked with CanFocus, so
    ''' if the neighbour is hidden or disabled the key does nothing and focus stays put. Other keys
    ''' are passed through untouched.
    ''' </summary>
    Private Sub Tx21_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx21.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx22.CanFocus = True Then Tx22.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx20.CanFocus = True Then Tx20.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx22.CanFocus = True Then Tx22.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Tnt7 is stored trimmed here and read by Tx22_Validating. The name must therefore be
    ''' validated before the birth date for the name check to see the current value, and the forward
    ''' order from Tx21 to Tx22 gives that.
    ''' </summary>
    Private Sub Tx21_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx21.Validating
        Tnt7 = Tx21.Text.Trim()
        Tx21.ForeColor = Color.Black
    End Sub
    Private Sub Tx22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx22.TextChanged

    End Sub
    ''' <summary>
    ''' Strips the slashes from the "MM/DD/YYYY" display by taking characters 1-2, 4-5 and 7-10, so
    ''' "03/15/1985" becomes "03151985" for editing. An empty field stays empty.
    ''' </summary>
    Private Sub Tx22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx22.Enter
        Tx22.ForeColor = Color.Blue
        Tx22.Text = Mid$(Tx22.Text, 1, 2) + Mid$(Tx22.Text, 4, 2) + Mid$(Tx22.Text, 7, 4)
        ' Eight characters, MMDDYYYY, is the only edit form the validator accepts.
        Tx22.MaxLength = 8
        Tx22.SelectionStart = 0
        Tx22.SelectionLength = Len(Tx22.Text)
    End Sub
    ''' <summary>
    ''' Same navigation as Tx21_KeyDown, with Tx21 behind and Tx23 ahead.
    ''' </summary>
    Private Sub Tx22_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx22.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx23.CanFocus = True Then Tx23.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx21.CanFocus = True Then Tx21.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx23.CanFocus = True Then Tx23.Focus()
        End If
    End Sub
    ''' <summary>
    ''' e.Cancel is never set. On a bad entry the handler shows a message and moves focus itself.
    ''' </summary>
    Private Sub Tx22_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx22.Validating
        ' Cleared first so that every path other than a date that passes IsDate leaves Tnt7_BD
        ' empty.
        Tnt7_BD = ""
        ' A name with no date sends focus back to this field, and the date stays empty.
        If Tx22.Text.Trim = "" And Tnt7.Trim <> "" Then
            MsgBox("Member #7 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx22.Focus()
            Return
        ElseIf Tx22.Text.Trim <> "" And Tnt7.Trim = "" Then
            Tx22.Text = ""
            Tx22.MaxLength = 10
            Tx22.ForeColor = Color.Black
            MsgBox("Member #7 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx21.Focus()
            Return
        ElseIf Tx22.Text.Trim = "" And Tnt7.Trim = "" Then
            Tx22.Text = ""
            Tx22.MaxLength = 10
            Tx22.ForeColor = Color.Black
            Return
        ElseIf Len(Trim((Tx22.Text))) <> 8 Then
            MsgBox("Member #7 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx22.Text = ""
            If Tx22.CanFocus = True Then Tx22.Focus()
            Return
        End If
        ' Rearranges MMDDYYYY into year, month and day separated by commas, so "03151985" becomes
        ' "1985,03,15". Only a True result from IsDate accepts the entry.
        Dim YMD_Dt As String = Mid$(Tx22.Text, 5, 4) + "," + Mid$(Tx22.Text, 1, 2) + "," + Mid$(Tx22.Text, 3, 2)
        If IsDate(YMD_Dt) = True Then
            ' The stored value is the undelimited eight-character form, not the slashed display.
            Tnt7_BD = Tx22.Text.Trim
            ' Raised to 10 before the slashes are put back so the display form fits the limit, and
            ' "03151985" is then shown as "03/15/1985".
            Tx22.MaxLength = 10
            Tx22.Text = Mid$(Tx22.Text, 1, 2) + "/" + Mid$(Tx22.Text, 3, 2) + "/" + Mid$(Tx22.Text, 5, 4)
            Tx22.ForeColor = Color.Black
        Else
            ' An eight-character entry that is not a real date, such as "13451985" (month 13, day
            ' 45), ends here and is cleared.
            MsgBox("Member #7 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx22.Text = ""
            If Tx22.CanFocus = True Then Tx22.Focus()
            Return
        End If
    End Sub
    Private Sub Tx23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx23.TextChanged

    End Sub
    ''' <summary>
    ''' Tx23 uses the same select-all editing and 30-character limit as the member names.
    ''' </summary>
    Private Sub Tx23_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx23.Enter
        Tx23.ForeColor = Color.Blue
        Tx23.MaxLength = 30
        Tx23.SelectionStart = 0
        Tx23.SelectionLength = Len(Tx23.Text)
    End Sub
    Private Sub Tx23_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx23.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx24.CanFocus = True Then Tx24.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx22.CanFocus = True Then Tx22.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx24.CanFocus = True Then Tx24.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Tnt7_RHead is stored trimmed with no other checks, so an empty value is accepted.
    ''' </summary>
    Private Sub Tx23_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx23.Validating
        Tnt7_RHead = Tx23.Text.Trim()
        Tx23.ForeColor = Color.Black
    End Sub
    Private Sub Tx24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx24.TextChanged

    End Sub
    Private Sub Tx24_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx24.Enter
        Tx24.ForeColor = Color.Blue
        Tx24.MaxLength = 30
        Tx24.SelectionStart = 0
        Tx24.SelectionLength = Len(Tx24.Text)
    End Sub
    Private Sub Tx24_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx24.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx25.CanFocus = True Then Tx25.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx23.CanFocus = True Then Tx23.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx25.CanFocus = True Then Tx25.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Tnt8 feeds Tx25_Validating the same way Tnt7 feeds Tx22_Validating, so this field must be
    ''' validated before Tx25.
    ''' </summary>
    Private Sub Tx24_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx24.Validating
        Tnt8 = Tx24.Text.Trim()
        Tx24.ForeColor = Color.Black
    End Sub
    Private Sub Tx25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx25.TextChanged

    End Sub
    ''' <summary>
    ''' Same slash stripping as Tx22_Enter: "07/04/1990" becomes "07041990".
    ''' </summary>
    Private Sub Tx25_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx25.Enter
        Tx25.ForeColor = Color.Blue
        Tx25.Text = Mid$(Tx25.Text, 1, 2) + Mid$(Tx25.Text, 4, 2) + Mid$(Tx25.Text, 7, 4)
        Tx25.MaxLength = 8
        Tx25.SelectionStart = 0
        Tx25.SelectionLength = Len(Tx25.Text)
    End Sub
    Private Sub Tx25_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx25.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx26.CanFocus = True Then Tx26.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx24.CanFocus = True Then Tx24.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx26.CanFocus = True Then Tx26.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same rules as Tx22_Validating, applied to member #8 using Tnt8 and storing Tnt8_BD. Tnt8_BD
    ''' is set only when IsDate accepts the entry.
    ''' </summary>
    Private Sub Tx25_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx25.Validating
        Tnt8_BD = ""
        If Tx25.Text.Trim = "" And Tnt8.Trim <> "" Then
            MsgBox("Member #8 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx25.Focus()
            Return
        ElseIf Tx25.Text.Trim <> "" And Tnt8.Trim = "" Then
            Tx25.Text = ""
            Tx25.MaxLength = 10
            Tx25.ForeColor = Color.Black
            MsgBox("Member #8 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx24.Focus()
            Return
        ElseIf Tx25.Text.Trim = "" And Tnt8.Trim = "" Then
            Tx25.Text = ""
            Tx25.MaxLength = 10
            Tx25.ForeColor = Color.Black
            Return
        ElseIf Len(Trim((Tx25.Text))) <> 8 Then
            MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx25.Text = ""
            If Tx25.CanFocus = True Then Tx25.Focus()
            Return
        End If
        ' Same rearrangement: "07041990" becomes "1990,07,04" before the IsDate check.
        Dim YMD_Dt As String = Mid$(Tx25.Text, 5, 4) + "," + Mid$(Tx25.Text, 1, 2) + "," + Mid$(Tx25.Text, 3, 2)
        If IsDate(YMD_Dt) = True Then
            Tnt8_BD = Tx25.Text.Trim
            Tx25.MaxLength = 10
            Tx25.Text = Mid$(Tx25.Text, 1, 2) + "/" + Mid$(Tx25.Text, 3, 2) + "/" + Mid$(Tx25.Text, 5, 4)
            Tx25.ForeColor = Color.Black
        Else
            MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx25.Text = ""
            If Tx25.CanFocus = True Then Tx25.Focus()
            Return
        End If
    End Sub
    Private Sub Tx26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx26.TextChanged

    End Sub
    Private Sub Tx26_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx26.Enter
        Tx26.ForeColor = Color.Blue
        Tx26.MaxLength = 30
        Tx26.SelectionStart = 0
        Tx26.SelectionLength = Len(Tx26.Text)
    End Sub
    ''' <summary>
    ''' Forward from Tx26 leads to Tx38, which leaves the member fields.
    ''' </summary>
    Private Sub Tx26_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx26.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx38.CanFocus = True Then Tx38.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx25.CanFocus = True Then Tx25.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx38.CanFocus = True Then Tx38.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Tnt8_RHead is stored trimmed with no checks, like Tnt7_RHead.
    ''' </summary>
    Private Sub Tx26_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx26.Validating
        Tnt8_RHead = Tx26.Text.Trim()
        Tx26.ForeColor = Color.Black
    End Sub
    Private Sub Tx27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx27.TextChanged

    End Sub
    ''' <summary>
    ''' The three lease dates use the same slash stripping and eight-character edit form as the
    ''' birth date fields.
    ''' </summary>
    Private Sub Tx27_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx27.Enter
        Tx27.ForeColor = Color.Blue
        Tx27.Text = Mid$(Tx27.Text, 1, 2) + Mid$(Tx27.Text, 4, 2) + Mid$(Tx27.Text, 7, 4)
        Tx27.MaxLength = 8
        Tx27.SelectionStart = 0
        Tx27.SelectionLength = Len(Tx27.Text)
    End Sub
    ''' <summary>
    ''' Up from Tx27 goes to Tx43, not Tx26, so Up does not lead from the lease dates back into the
    ''' member block.
    ''' </summary>
    Private Sub Tx27_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx27.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx28.CanFocus = True Then Tx28.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx43.CanFocus = True Then Tx43.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx28.CanFocus = True Then Tx28.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the birth dates, an empty date is accepted and only clears Entr_Dt. There is no
    ''' separate length check: whatever was typed, at most 8 characters under the limit set on
    ''' Enter, goes straight to IsDate.
    ''' </summary>
    Private Sub Tx27_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx27.Validating
        If Tx27.Text.Trim = "" Then
            Entr_Dt = ""
            Tx27.ForeColor = Color.Black
            Return
        End If
        ' For "01312020" the check string is "2020,01,31". When accepted, "01312020" is kept in
        ' Entr_Dt and shown as "01/31/2020".
        Dim YMD_Dt As String = Mid$(Tx27.Text, 5, 4) + "," + Mid$(Tx27.Text, 1, 2) + "," + Mid$(Tx27.Text, 3, 2)
        If IsDate(YMD_Dt) = True Then
            Entr_Dt = Tx27.Text.Trim
            Tx27.MaxLength = 10
            Tx27.Text = Mid$(Tx27.Text, 1, 2) + "/" + Mid$(Tx27.Text, 3, 2) + "/" + Mid$(Tx27.Text, 5, 4)
            Tx27.ForeColor = Color.Black
        Else
            ' On a rejected date Entr_Dt is not touched, so it keeps whatever value it held
            ' before.
            MsgBox("Agreement Made this Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx27.Text = ""
            If Tx27.CanFocus = True Then Tx27.Focus()
            Return
        End If
    End Sub
    Private Sub Tx28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx28.TextChanged

    End Sub
    Private Sub Tx28_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx28.Enter
        Tx28.ForeColor = Color.Blue
        Tx28.Text = Mid$(Tx28.Text, 1, 2) + Mid$(Tx28.Text, 4, 2) + Mid$(Tx28.Text, 7, 4)
        Tx28.MaxLength = 8
        Tx28.SelectionStart = 0
        Tx28.SelectionLength = Len(Tx28.Text)
    End Sub
    Private Sub Tx28_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx28.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx29.CanFocus = True Then Tx29.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx27.CanFocus = True Then Tx27.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx29.CanFocus = True Then Tx29.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same handling as Tx27_Validating, storing Eff_Dt. An empty field clears Eff_Dt, and a
    ''' rejected date leaves Eff_Dt unchanged.
    ''' </summary>
    Private Sub Tx28_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx28.Validating
        If Tx28.Text.Trim = "" Then
            Eff_Dt = ""
            Tx28.ForeColor = Color.Black
            Return
        End If
        Dim YMD_Dt As String = Mid$(Tx28.Text, 5, 4) + "," + Mid$(Tx28.Text, 1, 2) + "," + Mid$(Tx28.Text, 3, 2)
        If IsDate(YMD_Dt) = True Then
            Eff_Dt = Tx28.Text.Trim
            Tx28.MaxLength = 10
            Tx28.Text = Mid$(Tx28.Text, 1, 2) + "/" + Mid$(Tx28.Text, 3, 2) + "/" + Mid$(Tx28.Text, 5, 4)
            Tx28.ForeColor = Color.Black
        Else
            MsgBox("Commencing On Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx28.Text = ""
            If Tx28.CanFocus = True Then Tx28.Focus()
            Return
        End If
    End Sub
    Private Sub Tx29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx29.TextChanged

    End Sub
    Private Sub Tx29_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx29.Enter
        Tx29.ForeColor = Color.Blue
        Tx29.Text = Mid$(Tx29.Text, 1, 2) + Mid$(Tx29.Text, 4, 2) + Mid$(Tx29.Text, 7, 4)
        Tx29.MaxLength = 8
        Tx29.SelectionStart = 0
        Tx29.SelectionLength = Len(Tx29.Text)
    End Sub
    Private Sub Tx29_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx29.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx30.CanFocus = True Then Tx30.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx28.CanFocus = True Then Tx28.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx30.CanFocus = True Then Tx30.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same handling as Tx27_Validating, storing End_Dt. An empty field clears End_Dt, and a
    ''' rejected date leaves End_Dt unchanged.
    ''' </summary>
    Private Sub Tx29_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx29.Validating
        If Tx29.Text.Trim = "" Then
            End_Dt = ""
            Tx29.ForeColor = Color.Black
            Return
        End If
        Dim YMD_Dt As String = Mid$(Tx29.Text, 5, 4) + "," + Mid$(Tx29.Text, 1, 2) + "," + Mid$(Tx29.Text, 3, 2)
        If IsDate(YMD_Dt) = True Then
            End_Dt = Tx29.Text.Trim
            Tx29.MaxLength = 10
            Tx29.Text = Mid$(Tx29.Text, 1, 2) + "/" + Mid$(Tx29.Text, 3, 2) + "/" + Mid$(Tx29.Text, 5, 4)
            Tx29.ForeColor = Color.Black
        Else
            MsgBox("With Days Prorated From is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx29.Text = ""
            If Tx29.CanFocus = True Then Tx29.Focus()
            Return
        End If
    End Sub
    Private Sub Tx30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx30.TextChanged

    End Sub
    ''' <summary>
    ''' Removes the thousands separators added on validation by parsing and re-formatting, so
    ''' "1,250.00" becomes "1250.00", which fits the 10-character edit limit.
    ''' </summary>
    Private Sub Tx30_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx30.Enter
        Tx30.ForeColor = Color.Blue
        Tx30.Text = Format(CDbl(Tx30.Text), "######0.00")
        Tx30.MaxLength = 10
        Tx30.SelectionStart = 0
        Tx30.SelectionLength = Len(Tx30.Text)
    End Sub
    ''' <summary>
    ''' Up from the first amount returns to Tx29, the last lease date.
    ''' </summary>
    Private Sub Tx30_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx30.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx31.CanFocus = True Then Tx31.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx29.CanFocus = True Then Tx29.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx31.CanFocus = True Then Tx31.Focus()
        End If
    End Sub
    Private Sub Tx30_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx30.Validating
        ' An empty amount is treated as zero rather than rejected, and is then displayed as
        ' "0.00".
        If Tx30.Text = "" Then Tx30.Text = "0"
        If IsNumeric(Tx30.Text) = True Then
            ' Bas gets the value rounded to two decimals by formatting and then parsing: 1250.456
            ' becomes "1250.46" and then 1250.46.
            Bas = CDbl(Format(CDbl(Tx30.Text), "######0.00"))
            ' Raised to 12 to make room for the grouping commas in the display form, for example
            ' "1,250.46".
            Tx30.MaxLength = 12
            Tx30.Text = Format(CDbl(Tx30.Text), "#,###,##0.00")
            Tx30.ForeColor = Color.Black
        Else
            ' On a non-numeric entry the field is reset to "0.00" but Bas is not changed, so it
            ' keeps its last accepted value.
            MsgBox("Basic Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx30.Text = "0.00"
            If Tx30.CanFocus = True Then Tx30.Focus()
        End If
    End Sub
    Private Sub Tx31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx31.TextChanged

    End Sub
    Private Sub Tx31_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx31.Enter
        Tx31.ForeColor = Color.Blue
        ' Same conversion back to the plain edit form as Tx30_Enter.
        Tx31.Text = Format(CDbl(Tx31.Text), "######0.00")
        Tx31.MaxLength = 10
        Tx31.SelectionStart = 0
        Tx31.SelectionLength = Len(Tx31.Text)
    End Sub
    Private Sub Tx31_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx31.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx32.CanFocus = True Then Tx32.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx30.CanFocus = True Then Tx30.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx32.CanFocus = True Then Tx32.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same handling as Tx30_Validating, storing Mkt. A blank entry is treated as 0, and a
    ''' non-numeric entry leaves Mkt unchanged.
    ''' </summary>
    Private Sub Tx31_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx31.Validating
        If Tx31.Text = "" Then Tx31.Text = "0"
        If IsNumeric(Tx31.Text) = True Then
            Mkt = CDbl(Format(CDbl(Tx31.Text), "######0.00"))
            Tx31.MaxLength = 12
            Tx31.Text = Format(CDbl(Tx31.Text), "#,###,##0.00")
            Tx31.ForeColor = Color.Black
        Else
            MsgBox("Note Rate Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx31.Text = "0.00"
            If Tx31.CanFocus = True Then Tx31.Focus()
        End If
    End Sub
    Private Sub Tx32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx32.TextChanged

    End Sub
    Private Sub Tx32_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx32.Enter
        Tx32.ForeColor = Color.Blue
        Tx32.Text = Format(CDbl(Tx32.Text), "######0.00")
        Tx32.MaxLength = 10
        Tx32.SelectionStart = 0
        Tx32.SelectionLength = Len(Tx32.Text)
    End Sub
    Private Sub Tx32_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx32.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx33.CanFocus = True Then Tx33.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx31.CanFocus = True Then Tx31.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx33.CanFocus = True Then Tx33.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same handling as Tx30_Validating, storing Utl. A blank entry is treated as 0, and a
    ''' non-numeric entry leaves Utl unchanged.
    ''' </summary>
    Private Sub Tx32_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx32.Validating
        If Tx32.Text = "" Then Tx32.Text = "0"
        If IsNumeric(Tx32.Text) = True Then
            Utl = CDbl(Format(CDbl(Tx32.Text), "######0.00"))
            Tx32.MaxLength = 12
            Tx32.Text = Format(CDbl(Tx32.Text), "#,###,##0.00")
            Tx32.ForeColor = Color.Black
        Else
            MsgBox("Utility Allowance must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx32.Text = "0.00"
            If Tx32.CanFocus = True Then Tx32.Focus()
        End If
    End Sub
    Private Sub Tx33_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx33.TextChanged

    End Sub
    Private Sub Tx33_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx33.Enter
        Tx33.ForeColor = Color.Blue
        Tx33.Text = Format(CDbl(Tx33.Text), "######0.00")
        Tx33.MaxLength = 10
        Tx33.SelectionStart = 0
        Tx33.SelectionLength = Len(Tx33.Text)
    End Sub
    Private Sub Tx33_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx33.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx34.CanFocus = True Then Tx34.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If Tx32.CanFocus = True Then Tx32.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Tx34.CanFocus = True Then Tx34.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same handling as Tx30_Validating, storing GMC. The value is rounded to two decimals before
    ''' storing, for example 87.5 becomes 87.50.
    ''' </summary>
    Private Sub Tx33_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx33.Validating
        If Tx33.Text = "" Then Tx33.Text = "0"
        If IsNumeric(Tx33.Text) = True Then
            GMC = CDbl(Format(CDbl(Tx33.Text), "######0.00"))
            Tx33.MaxLength = 12
            Tx33.Text = Format(CDbl(Tx33.Text), "#,###,##0.00")
            Tx33.ForeColor = Color.Black
        Else
            MsgBox("Gross Tenant Contribution must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx33.Text = "0.00"
            If Tx33.CanFocus = True Then Tx33.Focus()
        End If
    End Sub
    Private Sub Tx34_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx34.TextChanged

    End Sub
    ''' <summary>
    ''' Converts the displayed amount back to the plain two-decimal edit form, as Tx30_Enter does.
    ''' For example, "2,000.00" becomes "2000.00".
    ''' </summary>
    Private Sub Tx34_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx34.Enter
        Tx34.ForeColor = Color.Blue
        Tx34.Text = Format(CDbl(Tx34.Text), "######0.00")
        Tx34.MaxLength = 10
        Tx34.SelectionStart = 0
        Tx34.SelectionLength = Len(Tx34.Text)
    End Sub
End Class
