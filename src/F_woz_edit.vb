''' <summary>
''' A dialog for editing one row of the grid on F_Woz. On load it centres itself horizontally,
''' places its bottom edge at WOZbottom.Y, and copies the current row's year, amount and flag into
''' its fields. Saving checks the amount and writes it and the upper-cased flag back into that grid
''' row. It then runs an update on the Woz table, keyed on the row's id cell, and closes with OK.
''' Escape closes, F1 opens the help page, and Enter moves focus on or saves.
''' </summary>
Public Class F_woz_edit

    Private Sub F_editwoz_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Txt_woz.Focus()
    End Sub
    Private Sub F_editwoz_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A22")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Close()
            Case Keys.Enter
                ' Enter in the text box or combo moves on with Tab, so keyboard users can reach
                ' the save button and press Enter there to save.
                If Txt_woz.Focused = True Then SendKeys.Send("{tab}")
                If ComboBox1.Focused = True Then SendKeys.Send("{tab}")
                If TB_toevoegen.Focused = True Then TB_toevoegen.PerformClick()
        End Select
    End Sub
    Private Sub F_editwoz_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim area As Rectangle = SystemInformation.WorkingArea
        ' "/" yields a Double, rounded to even on assignment: working area 0–1920, form 323 gives
        ' 798.5, so 798.
        Dim l As Integer = area.Left + area.Width / 2 - Me.Width / 2
        ' Puts the dialog's bottom edge at WOZbottom.Y.
        Dim t As Integer = WOZbottom.Y - Me.Height
        Location = New Point(l, t)
        Call init()
    End Sub
    Private Sub init()
        ' Equal minimum and maximum sizes fix the dialog at its designed size.
        MinimumSize = Size
        MaximumSize = Size
        Text = "Wijzigen WOZ gegevens"
        L_titel.Text = F_Woz.activum
        ' Grid columns are year, amount, own-use flag, then the row id used in the update.
        Txt_jaar.Text = F_Woz.wozdgv.CurrentRow.Cells(0).Value.ToString
        Txt_woz.Text = F_Woz.wozdgv.CurrentRow.Cells(1).Value
        ComboBox1.Text = F_Woz.wozdgv.CurrentRow.Cells(2).Value.ToString
    End Sub
    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Reuses the F1 handler, so the help address exists once.
        SendKeys.Send("{F1}")
    End Sub
    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        ' Cancel lets the caller tell a closed dialog from a saved one.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ' A non-numeric amount returns focus with the text selected and stops before the grid or
        ' database is touched.
        If Not IsNumeric(Txt_woz.Text) Then Txt_woz.Focus() : Txt_woz.SelectAll() : Exit Sub
        F_Woz.wozdgv.CurrentRow.Cells(1).Value = Txt_woz.Text
        F_Woz.wozdgv.CurrentRow.Cells(2).Value = UCase(ComboBox1.Text)
        ' CDbl parses with the current culture, but Str always writes a period, so "1234,5" under
        ' a comma culture becomes " 1234.5" in the SQL. Quotes in the flag are doubled so they
        ' stay inside the literal.
        ExecuteSQL("update Woz set woz = " & Str(CDbl(Txt_woz.Text)) & ", eigengebruik = '" & Replace(UCase(ComboBox1.Text), "'", "''") & "' " & " where id = " & F_Woz.wozdgv.CurrentRow.Cells(3).Value & "")
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Txt_woz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_woz.KeyPress
        ' A typed "." becomes "," only while duizendtal is True.
        If duizendtal = True Then
            If e.KeyChar = "." Then e.KeyChar = ","
        End If
    End Sub

    Private Sub Txt_woz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_woz.Leave
        ' Pulling focus back keeps the user in the field until the amount parses.
        If Not IsNumeric(Txt_woz.Text) Then
            Txt_woz.Focus()
            Txt_woz.SelectAll()
            Exit Sub
        End If
    End Sub
End Class
