''' <summary>
''' Edits the selected row of F_activa.adgv. init copies that row's "middel", "id", "syrinex",
''' "syrinex_c" and "Investering" cells into the form's controls. Key and validation handlers
''' restrict what can be typed and check it. voegtoe then writes the edited values back to the same
''' row, and the form closes with DialogResult.OK. Both reading and writing go through CurrentRow,
''' so the grid's selection must not change while this form is open.
''' </summary>
Public Class BijzAfw_edit

    Private Sub BijzAfw_edit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' If starting the browser throws, the user only sees a message and the form
                    ' stays open.
                    System.Diagnostics.Process.Start("http://www.assetsoftware.example/drupal/Faq/A47")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Hide()
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    Private Sub BijzAfw_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With validation off for this button, clicking cancel still works while a Validating
        ' handler is holding focus on an invalid field.
        TB_annuleer.CausesValidation = False
        Call init()
    End Sub
    Private Sub init()

        Label1.Text = Trim(F_activa.adgv.CurrentRow.Cells.Item("middel").Value.ToString())
        Lnummer.Text = Trim(F_activa.adgv.CurrentRow.Cells.Item("id").Value.ToString())
        ' The "0.00" format shows two decimals, so 1234.5 appears as "1234.50" with the culture's
        ' decimal separator.
        TXT_fiscaal.Text = Format(F_activa.adgv.CurrentRow.Cells.Item("syrinex").Value, "0.00")
        TXT_com.Text = Format(F_activa.adgv.CurrentRow.Cells.Item("syrinex_c").Value, "0.00")
        T_dd_ingebr.Text = F_activa.adgv.CurrentRow.Cells.Item("Investering").Value

    End Sub

    Private Sub T_dd_ingebr_c_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsDate(T_dd_ingebr.Text) = False Then
            T_dd_ingebr.Focus()
        End If
    End Sub

    Private Sub T_dd_ingebr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles T_dd_ingebr.Validating
        If IsDate(T_dd_ingebr.Text) Then
            ' A valid date is accepted only when its last four characters equal the year in
            ' F_activa.T_jaar; for example, "15-03-2023" passes only when T_jaar holds "2023".
            If Strings.Right(T_dd_ingebr.Text, 4) = F_activa.T_jaar.Text Then
                T_dd_ingebr.BackColor = Color.White
                e.Cancel = False
            Else
                T_dd_ingebr.BackColor = Color.Tomato
                e.Cancel = True
            End If
        Else
            T_dd_ingebr.BackColor = Color.Tomato
            ' Selecting all the text lets the next keystrokes replace the invalid entry.
            T_dd_ingebr.Select(0, T_dd_ingebr.Text.Length)
            e.Cancel = True
        End If
    End Sub

    Private Sub TXT_fiscaal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TXT_fiscaal.Validating
        If Not IsNumeric(TXT_fiscaal.Text) Then
            TXT_fiscaal.BackColor = Color.Tomato
            TXT_fiscaal.Focus()
            e.Cancel = True
        Else
            TXT_fiscaal.BackColor = Color.White
            e.Cancel = False
        End If
    End Sub

    Private Sub TXT_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_fiscaal.KeyPress, TXT_com.KeyPress
        ' When duizendtal is set, a typed period becomes a comma before the filter below. The
        ' filter keeps commas, periods, digits and backspace, and turns every other character into
        ' vbNullChar so it is not inserted.
        If duizendtal Then If e.KeyChar = "." Then e.KeyChar = ","
        Select Case e.KeyChar
            Case ",", "."
                e.KeyChar = e.KeyChar
            Case "0" To "9", vbBack
                e.KeyChar = e.KeyChar
            Case Else
                e.KeyChar = vbNullChar
        End Select
    End Sub

    Private Sub TXT_com_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_com.KeyUp
        TXT_com.Text = Puntos(TXT_com.Text, 0)
        ' Rewriting Text through Puntos resets the caret, so it is moved to the end and typing
        ' continues after the last character.
        TXT_com.Select((TXT_com.TextLength), 0)
    End Sub

    Private Sub TXT_fiscaal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_fiscaal.KeyUp
        TXT_fiscaal.Text = Puntos(TXT_fiscaal.Text, 0)
        TXT_fiscaal.Select((TXT_fiscaal.TextLength), 0)
    End Sub

    Private Sub TXT_com_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TXT_com.Validating
        If Not IsNumeric(TXT_com.Text) Then
            TXT_com.BackColor = Color.Tomato
            TXT_com.Focus()
            e.Cancel = True
        Else
            TXT_com.BackColor = Color.White
            e.Cancel = False
        End If
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        If IsDate(T_dd_ingebr.Text) = False Then Exit Sub
        Call voegtoe()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub voegtoe()
        F_activa.adgv.CurrentRow.Cells.Item("syrinex").Value = Convert.ToDouble(TXT_fiscaal.Text)
        F_activa.adgv.CurrentRow.Cells.Item("syrinex_c").Value = Convert.ToDouble(TXT_com.Text)
        ' The same date text is stored in all three date columns.
        F_activa.adgv.CurrentRow.Cells.Item("Investering").Value = T_dd_ingebr.Text
        F_activa.adgv.CurrentRow.Cells.Item("Ingebruik").Value = T_dd_ingebr.Text
        F_activa.adgv.CurrentRow.Cells.Item("ingebruik_c").Value = T_dd_ingebr.Text
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending an F1 keystroke reuses the F1 branch of the KeyDown handler when that handler
        ' receives it.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub T_dd_ingebr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_dd_ingebr.TextChanged
        ' The allowed-character string for the date is digits and hyphen; the amount boxes allow
        ' digits, period and comma.
        Call invoer(T_dd_ingebr, "0123456789-")
    End Sub

    Private Sub TXT_fiscaal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_fiscaal.TextChanged
        Call invoer(TXT_fiscaal, "0123456789.,")
    End Sub

    Private Sub TXT_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_com.TextChanged
        Call invoer(TXT_com, "0123456789.,")
    End Sub
End Class
