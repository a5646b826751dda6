''' <summary>
''' Edits the disposal date and amount of the asset on the current row of F_activa.adgv. Load copies
''' cells 13 and 14 into the two text boxes. TB_toevoegen checks them and writes them back into that
''' same row, closing with OK. Escape or TB_annuleer close with Cancel and leave the row unchanged.
''' weiger reports each refusal through F_syrinex_dialog and returns focus to the faulty field.
''' </summary>
Public Class F_desinvesteer

    Private Sub F_desinvesteer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A9")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleer.PerformClick()
        End Select
    End Sub

    Private Sub F_desinvesteer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes keep the form from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        ' Shows the current asset of F_activa.adgv with its disposal so far, if any.
        Label1.Text = "Desinvesteren " & Trim(F_activa.adgv.CurrentRow.Cells(3).Value.ToString)
        T_dd_desinv.Text = F_activa.adgv.CurrentRow.Cells(13).Value.ToString
        ' A non-numeric cell, such as DBNull for an asset not yet disposed, shows 0.
        If IsNumeric(F_activa.adgv.CurrentRow.Cells(14).Value) Then
            T_bedr_desinv.Text = Format(F_activa.adgv.CurrentRow.Cells(14).Value, "0.00")
        Else
            T_bedr_desinv.Text = "0"
        End If
        T_dd_desinv.Select()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' KeyPreview routes this F1 to the KeyDown handler.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The disposal date must lie in the book year. It is stored as day-first text ending in
    ''' the year (31-03-2024), because the code compares its last four characters with a year.
    ''' An empty amount counts as 0.
    ''' </summary>
    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        If Not IsDate(T_dd_desinv.Text) Then
            weiger(T_dd_desinv, "Foutieve datum", "Geen of foutieve datum desinvestering ingevoerd")
            Exit Sub
        End If
        ' Val reads the book year from F_activa.T_jaar, so with year 2024 a date in 2023 is
        ' refused.
        If Convert.ToDateTime(T_dd_desinv.Text).Year <> Val(F_activa.T_jaar.Text) Then
            weiger(T_dd_desinv, "Foutieve datum", "De datum desinvestering moet in boekjaar " & F_activa.T_jaar.Text & " liggen")
            Exit Sub
        End If
        ' Blank or whitespace-only input becomes 0 before the numeric check, so it passes.
        If String.IsNullOrEmpty(Trim(T_bedr_desinv.Text)) Then T_bedr_desinv.Text = "0"
        If Not IsNumeric(T_bedr_desinv.Text) Then
            weiger(T_bedr_desinv, "Foutieve invoer", "Geen of foutief bedrag ingevoerd")
            Exit Sub
        End If
        ' Whatever date form was typed is rewritten as dd-MM-yyyy before it goes into the row.
        F_activa.adgv.CurrentRow.Cells(13).Value = Format(Convert.ToDateTime(T_dd_desinv.Text), "dd-MM-yyyy")
        ' The amount is stored as a Double rather than as the typed text.
        F_activa.adgv.CurrentRow.Cells(14).Value = CDbl(T_bedr_desinv.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub weiger(ByVal veld As TextBoxBase, ByVal titel As String, ByVal tekst As String)
        F_syrinex_dialog.Text = titel
        F_syrinex_dialog.label1.Text = tekst
        F_syrinex_dialog.TS_annuleren.Visible = False
        F_syrinex_dialog.TS_ok.Visible = True
        ' ShowDialog blocks until the message is closed; only then are focus and selection
        ' returned to the field.
        F_syrinex_dialog.ShowDialog()
        veld.Focus()
        veld.SelectAll()
    End Sub
End Class
