Public Class F_Add_item

    Private Sub F_Add_item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A3")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleer.PerformClick()
        End Select
    End Sub

    Private Sub F_Add_item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        ' The caller has set wie_kiest = "add_item", so F_K_gb_gw, F_k_groep and WArekenhulp
        ' fill this form. With form_grid False F_k_groep would write into the asset grid.
        form_grid = True
        F_activa.add_volgende = ""
        init()
    End Sub

    ''' <summary>
    ''' Every showing starts empty: type 0, no group, zero percentages, residual values and HIR.
    ''' </summary>
    Private Sub init()
        T_gb_gw.Text = "0"
        T_gb_gw_omsch.Text = "0 - Overige"
        T_groep.Text = ""
        T_middel.Text = ""
        T_dd_invest.Text = ""
        T_dd_ingebr.Text = ""
        T_dd_ingebr_c.Text = ""
        T_bedr_invest.Text = ""
        T_hir.Text = "0"
        T_perc_syrinex.Text = "0"
        T_perc_syrinex_c.Text = "0"
        T_restwrd.Text = "0"
        T_restwrd_c.Text = "0"
        CB_wa.Checked = False
        CB_fc.Checked = False
        T_middel.Select()
    End Sub

    Private Sub K_gb_gw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_gb_gw.Click
        F_K_gb_gw.ShowDialog()
    End Sub

    Private Sub K_groep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_groep.Click
        F_k_groep.ShowDialog()
    End Sub

    Private Sub K_wa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_wa.Click
        ' WArekenhulp reckons from the in-use date: an empty one takes the investment date, as on Ok.
        If String.IsNullOrEmpty(Trim(T_dd_ingebr.Text)) Then T_dd_ingebr.Text = T_dd_invest.Text
        If Not IsDate(T_dd_ingebr.Text) Then
            weiger(T_dd_ingebr, "Foutieve datum", "Geen of foutieve ingebruikdatum ingevoerd")
            Return
        End If
        WArekenhulp.ShowDialog()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' KeyPreview routes this F1 to the KeyDown handler.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        F_activa.add_volgende = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        If controle() = False Then Exit Sub
        voegtoe()
        F_activa.add_volgende = ""
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub TB_volgende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_volgende.Click
        If controle() = False Then Exit Sub
        voegtoe()
        ' F_activa opens this form again after saving while add_volgende is "1".
        F_activa.add_volgende = "1"
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refuses the first wrong field with a message and puts the cursor in it. Empty in-use dates
    ''' take the investment date.
    ''' </summary>
    Private Function controle() As Boolean
        If String.IsNullOrEmpty(Trim(T_middel.Text)) Then
            Return weiger(T_middel, "Foutieve invoer", "Geen omschrijving ingevoerd")
        End If
        If Not IsDate(T_dd_invest.Text) Then
            Return weiger(T_dd_invest, "Foutieve datum", "Geen of foutieve investeringsdatum ingevoerd")
        End If
        ' An investment lies in the book year. Only the first book year also takes earlier
        ' years, for the assets a register starts with.
        Dim jaar As Integer = Convert.ToDateTime(T_dd_invest.Text).Year
        If jaar > Val(F_activa.T_jaar.Text) Or (jaar < Val(F_activa.T_jaar.Text) And F_activa.T_jaar.Text <> F_activa.boekjaar1) Then
            Return weiger(T_dd_invest, "Foutieve datum", "De investeringsdatum moet in boekjaar " & F_activa.T_jaar.Text & " liggen")
        End If
        If String.IsNullOrEmpty(Trim(T_dd_ingebr.Text)) Then T_dd_ingebr.Text = T_dd_invest.Text
        If String.IsNullOrEmpty(Trim(T_dd_ingebr_c.Text)) Then T_dd_ingebr_c.Text = T_dd_ingebr.Text
        For Each datum As MaskedTextBox In New MaskedTextBox() {T_dd_ingebr, T_dd_ingebr_c}
            If Not IsDate(datum.Text) Then
                Return weiger(datum, "Foutieve datum", "Geen of foutieve ingebruikdatum ingevoerd")
            End If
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
    ''' Adds the asset to F_activa's bound data and saves it at once, as splits does: an asset
    ''' is linked to itself (gebouw = its own id), and only the database gives the id. The grid
    ''' reads gebouw when it paints the row, so the row has it before it is painted. The totals
    ''' that the grid and the depreciation run read on every row start at 0.
    ''' </summary>
    Private Sub voegtoe()
        Dim dr As DataRow = F_activa.LasDataSet.activa.NewactivaRow
        dr.Item("gb_gw") = T_gb_gw.Text
        dr.Item("Groep") = Trim(T_groep.Text)
        dr.Item("Middel") = Trim(T_middel.Text)
        dr.Item("Investering") = Convert.ToDateTime(T_dd_invest.Text)
        dr.Item("Ingebruik") = Convert.ToDateTime(T_dd_ingebr.Text)
        dr.Item("ingebruik_c") = Convert.ToDateTime(T_dd_ingebr_c.Text)
        dr.Item("Aanschaf") = CDbl(T_bedr_invest.Text)
        dr.Item("Afschperc") = CDbl(T_perc_syrinex.Text)
        dr.Item("syrinex_p_c") = CDbl(T_perc_syrinex_c.Text)
        dr.Item("Herinvres") = CDbl(T_hir.Text)
        dr.Item("Restwrd") = CDbl(T_restwrd.Text)
        dr.Item("rw_c") = CDbl(T_restwrd_c.Text)
        ' fc "c": only on the commercial statement; ondergrond 1: arbitrary depreciation.
        If CB_fc.Checked Then dr.Item("fc") = "c" Else dr.Item("fc") = "f"
        If CB_wa.Checked Then dr.Item("ondergrond") = 1 Else dr.Item("ondergrond") = 0
        dr.Item("filter") = "0"
        For Each veld As String In New String() {"Bedragdesinv", "cum_syrinex", "cum_syrinex_c", "syrinex", "syrinex_c", "syrinex_bak", "syrinex_bak_c", "afsperc_nw", "bw31122006", "woz_cor", "wozwaarde"}
            dr.Item(veld) = 0
        Next
        F_activa.LasDataSet.activa.Rows.Add(dr)
        F_activa.ActivaBindingSource.EndEdit()
        Try
            F_activa.ActivaTableAdapter.Update(F_activa.LasDataSet.activa)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ExecuteSQL("update activa set gebouw = id where gebouw IS NULL")
        ' The newest asset has the highest id, as F_activa assumes after adding.
        dr.Item("gebouw") = Val(ExecuteSQLReturn("select max(id) from activa"))
        dr.AcceptChanges()
    End Sub
End Class
