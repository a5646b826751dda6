Public Class F_Wijzig_item
    Friend cT_dd_invest, cT_dd_ingebr, cT_dd_ingebr_c As String

    Private Sub F_Wijzig_item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A6")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleer.PerformClick()
        End Select
    End Sub

    Private Sub F_Wijzig_item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        ' The caller has set wie_kiest = "wijzig_item"; with form_grid False F_k_groep would
        ' write into the asset grid itself.
        form_grid = True
        vulform()
    End Sub

    ''' <summary>
    ''' Shows the current asset of F_activa.adgv. The dates as shown are kept to see which ones
    ''' change.
    ''' </summary>
    Private Sub vulform()
        With F_activa.adgv.CurrentRow
            Label1.Text = Trim(.Cells(3).Value.ToString)
            T_gb_gw.Text = .Cells(1).Value.ToString
            Select Case T_gb_gw.Text
                Case "0" : T_gb_gw_omsch.Text = "0 - Overige"
                Case "1" : T_gb_gw_omsch.Text = "1 - Gebouw"
                Case "2" : T_gb_gw_omsch.Text = "2 - Behorend tot gebouw"
                Case "3" : T_gb_gw_omsch.Text = "3 - Goodwill"
                Case "4" : T_gb_gw_omsch.Text = "4 - Immateriële vaste activa"
                Case Else : T_gb_gw_omsch.Text = ""
            End Select
            T_groep.Text = .Cells(2).Value.ToString
            T_dd_invest.Text = .Cells(5).Value
            T_dd_ingebr.Text = .Cells(6).Value
            T_dd_ingebr_c.Text = .Cells(29).Value
            T_bedr_invest.Text = Format(.Cells(7).Value, "0.00")
            T_perc_syrinex.Text = Format(.Cells(8).Value, "0.000")
            T_perc_syrinex_c.Text = Format(.Cells(9).Value, "0.000")
            T_hir.Text = Format(.Cells(10).Value, "0.00")
            T_restwrd.Text = Format(.Cells(11).Value, "0.00")
            T_restwrd_c.Text = Format(.Cells(12).Value, "0.00")
            CB_fc.Checked = (.Cells(25).Value.ToString = "c")
            CB_wa.Checked = (Val(.Cells(27).Value.ToString) <> 0)
        End With
        cT_dd_invest = T_dd_invest.Text
        cT_dd_ingebr = T_dd_ingebr.Text
        cT_dd_ingebr_c = T_dd_ingebr_c.Text
        T_bedr_invest.Select()
    End Sub

    Private Sub K_gb_gw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_gb_gw.Click
        F_K_gb_gw.ShowDialog()
    End Sub

    Private Sub K_groep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_groep.Click
        F_k_groep.ShowDialog()
    End Sub

    Private Sub K_wa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_wa.Click
        WArekenhulp.ShowDialog()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' KeyPreview routes this F1 to the KeyDown handler.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        If controle() = False Then Exit Sub
        wijzig()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refuses the first wrong field with a message and puts the cursor in it. A date that was
    ''' changed must lie in the book year; dates left as they were are not checked against it.
    ''' </summary>
    Private Function controle() As Boolean
        For Each datum As MaskedTextBox In New MaskedTextBox() {T_dd_invest, T_dd_ingebr, T_dd_ingebr_c}
            If Not IsDate(datum.Text) Then
                Return weiger(datum, "Foutieve datum", "Geen of foutieve datum ingevoerd")
            End If
        Next
        For Each datum As MaskedTextBox In New MaskedTextBox() {T_dd_invest, T_dd_ingebr, T_dd_ingebr_c}
            Dim oud As String = cT_dd_ingebr_c
            If datum Is T_dd_invest Then oud = cT_dd_invest
            If datum Is T_dd_ingebr Then oud = cT_dd_ingebr
            If Convert.ToDateTime(datum.Text) <> Convert.ToDateTime(oud) And Convert.ToDateTime(datum.Text).Year <> Val(F_activa.T_jaar.Text) Then
                Return weiger(datum, "Foutieve datum", "Een gewijzigde datum moet in boekjaar " & F_activa.T_jaar.Text & " liggen")
            End If
        Next
        For Each datum As MaskedTextBox In New MaskedTextBox() {T_dd_ingebr, T_dd_ingebr_c}
            If Convert.ToDateTime(datum.Text) < Convert.ToDateTime(T_dd_invest.Text) Then
                Return weiger(datum, "Foutieve datum", "De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum")
            End If
        Next
        For Each bedrag As TextBox In New TextBox() {T_bedr_invest, T_hir, T_restwrd, T_restwrd_c}
            If Not IsNumeric(bedrag.Text) Then
                Return weiger(bedrag, "Foutieve invoer", "Geen of foutief bedrag ingevoerd")
            End If
        Next
        For Each perc As TextBox In New TextBox() {T_perc_syrinex, T_perc_syrinex_c}
            If Not IsNumeric(perc.Text) Then
                Return weiger(perc, "Foutieve invoer", "Geen of foutief percentage ingevoerd")
            End If
        Next
        Return True
    End Function

    Private Function weiger(ByVal veld As TextBoxBase, ByVal titel As String, ByVal tekst As String) As Boolean
        F_syrinex_dialog.Text = titel
        F_syrinex_dialog.label1.Text = tekst
        F_syrinex_dialog.TS_annuleren.Visible = False
        F_syrinex_dialog.TS_ok.Visible = True
        F_syrinex_dialog.ShowDialog()
        veld.Focus()
        veld.SelectAll()
        Return False
    End Function

    ''' <summary>
    ''' Writes into the bound current row; the caller saves it and reads cells 1 and 2 back. The
    ''' row is written through its DataRowView inside one edit, so that a changed group or date
    ''' (sort keys of the grid) does not move the grid's current row halfway; the caller's
    ''' update_database ends the edit.
    ''' </summary>
    Private Sub wijzig()
        Dim rij As DataRowView = F_activa.adgv.CurrentRow.DataBoundItem
        rij.BeginEdit()
        ' A component that no longer belongs to a building is linked to itself again.
        If rij.Item("gb_gw").ToString = "2" And T_gb_gw.Text <> "2" Then rij.Item("gebouw") = rij.Item("id")
        rij.Item("gb_gw") = T_gb_gw.Text
        rij.Item("Groep") = Trim(T_groep.Text)
        rij.Item("Investering") = Convert.ToDateTime(T_dd_invest.Text)
        rij.Item("Ingebruik") = Convert.ToDateTime(T_dd_ingebr.Text)
        rij.Item("ingebruik_c") = Convert.ToDateTime(T_dd_ingebr_c.Text)
        rij.Item("Aanschaf") = CDbl(T_bedr_invest.Text)
        rij.Item("Afschperc") = CDbl(T_perc_syrinex.Text)
        rij.Item("syrinex_p_c") = CDbl(T_perc_syrinex_c.Text)
        rij.Item("Herinvres") = CDbl(T_hir.Text)
        rij.Item("Restwrd") = CDbl(T_restwrd.Text)
        rij.Item("rw_c") = CDbl(T_restwrd_c.Text)
        If CB_fc.Checked Then rij.Item("fc") = "c" Else rij.Item("fc") = "f"
        If CB_wa.Checked Then rij.Item("ondergrond") = 1 Else rij.Item("ondergrond") = 0
    End Sub
End Class
