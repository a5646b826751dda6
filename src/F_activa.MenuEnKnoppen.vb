' Connects the asset form's menu items and toolbar buttons to dialogs, reports and direct SQL on
' the activa, naw, woz, grtbk, opmerkingen and edoc tables. Most asset handlers follow one order:
' remember the current asset id in By_id, show a modal dialog, save pending grid edits with
' update_database, reload the grid with init_view and reselect the asset with findrow. The single
' NAW row in nawdgv mirrors the header text boxes through TextChanged handlers, so it already
' holds their text when update_database writes it. Report items only set the shared overzicht file
' name before opening ovz_invest. Shared fields such as By_id, wie_kiest and the saved filter
' texts carry values between this form and its dialogs.
Option Infer On

Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    Private Sub ME_CummulatieveAfschrijvingen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_CummulatieveAfschrijvingen.Click
        If F_cum_syrinex.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return
        ' Val reads the leading number, so a choice of "2020" sets the year to 2021 and the
        ' closing date below to 31-12-2021. A non-numeric choice gives Val 0, and the year becomes
        ' 1.
        T_jaar.Text = Val(F_cum_syrinex.TxtKeuze.Text) + 1
        T_jaar.Visible = True
        TXTboekjaar.Visible = True
        T_afsdatum.Text = "31-12-" + T_jaar.Text
        nawdgv.Rows(0).Cells(7).Value = T_jaar.Text
        ' The NAW row is saved before bereken_cum_syrinex runs so the calculation sees the new year. A
        ' save error is only shown, and the calculation still runs.
        Try
            NAWBindingSource.EndEdit()

            NAWTableAdapter.Update(LasDataSet.NAW)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
        ' After the calculation, update_database stores the recalculated activa rows and init_view
        ' reloads the grid from the database.
        bereken_cum_syrinex()
        update_database()
        init_view()
    End Sub

    Private Sub me_Desinvesteringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_Desinvesteringen.Click
        ' ovz_invest reads the report name from the shared overzicht field, so it must be set
        ' before the dialog opens. The other report items use the same order.
        overzicht = "des_investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler serves both the menu item and the toolbar item.
    ''' </summary>
    Private Sub me_factuur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_factuur.Click, FactuurTSM.Click
        factuurw()
    End Sub


    Private Sub ME_investeringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_investeringen.Click
        overzicht = "investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub ME_Kolommen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_Kolommen.Click
        F_kolom.ShowDialog()
    End Sub

    Private Sub Me_log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_log.Click
        log.ShowDialog()
    End Sub


    Private Sub ME_OpenNieuwBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_OpenNieuwBoekjaar.Click
        Me.Cursor = Cursors.AppStarting
        ' The grid stays hidden through both save-and-reload rounds. The first round makes
        ' open_boekjaar work on stored data. The second stores and shows the year it produced.
        adgv.Hide()
        update_database()
        init_view()
        open_boekjaar()
        update_database()
        init_view()
        Me.Cursor = Cursors.Default
        adgv.Show()
    End Sub

    Private Sub ME_sam_invest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_sam_invest.Click
        overzicht = "samenvatting_investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub ME_StandaardBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_StandaardBoekjaar.Click
        F_stand_bkjr.ShowDialog()
        ' The grid is reloaded whatever result the dialog returned.
        init_view()
    End Sub

    Private Sub ME_Verw_Desinvesteringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_Verw_Desinvesteringen.Click
        ' Pending edits are saved first because LasDataSet.Clear discards unsaved rows. init_view
        ' refills the dataset after the dialog closes.
        update_database()
        LasDataSet.Clear()
        F_verw_desinv.ShowDialog()
        init_view()
    End Sub

    Private Sub ME_VorigBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_VorigBoekjaar.Click
        ' The year being returned to comes from the syrinex_bak column header. A header of " 2019 "
        ' gives jaar 2019 and afsdatum 31-12-2019.
        T_afsdatum.Text = "31-12-" + Trim(syrinex_bak.HeaderText)
        T_jaar.Text = Trim(syrinex_bak.HeaderText)
        ' The rollback subtracts the booked-year depreciation from the cumulative totals,
        ' commercial and fiscal (_c), and zeroes it in the same statement. A repeated run
        ' therefore subtracts 0 and leaves cum_syrinex unchanged.
        ExecuteSQL("Update activa " _
                   & "set cum_syrinex = cum_syrinex - syrinex_bak, " _
                   & "syrinex_bak = 0, " _
                   & "cum_syrinex_c = cum_syrinex_c - syrinex_bak_c, " _
                   & "syrinex_bak_c = 0 " _
                   & "where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & Replace(selectiejaar, "'", "''") & "') OR (Dd_desinvest = '')")

        ' The statement has no where clause, so every naw row gets the new year and closing date.
        ' Single quotes are doubled so the values stay inside the SQL literals.
        ExecuteSQL("Update naw set vj_jaar = '0', jaar = '" & Replace(T_jaar.Text, "'", "''") & "', afsdatum = '" & Replace(T_afsdatum.Text, "'", "''") & "'")

        init_view()
    End Sub

    Private Sub ME_RaadpleegVorigBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_RaadpleegVorigBoekjaar.Click
        ' On OK this form closes first. open_av is posted to amenu with BeginInvoke, so it runs
        ' from the message loop after this handler has returned, using the activapath just taken
        ' from the dialog.
        If vorig_boekjaar.ShowDialog() = DialogResult.OK Then
            Close()
            activapath = vorig_boekjaar.Label2.Text
            amenu.BeginInvoke(New MethodInvoker(AddressOf amenu.open_av))
        End If
    End Sub

    ''' <summary>
    ''' The current row's group is compared before and after F_w_groep. A change renames that group
    ''' in every activa and grtbk row, not only for this asset. For example, renaming "A" to "B"
    ''' moves every asset in "A" to "B".
    ''' </summary>
    Private Sub me_WijzigGroep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_WijzigGroep.Click
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        Dim oldgroep As Object = adgv.CurrentRow.Cells(2).Value.ToString
        Dim newgroep As Object
        wie_kiest = "wijzig_groep"
        F_w_groep.ShowDialog()
        ' The dialog can change the current row, so the asset is found again by id before its new
        ' group is read.
        findrow(By_id)
        newgroep = adgv.CurrentRow.Cells(2).Value.ToString
        ' The comparison uses the raw names. The quotes are doubled only afterwards, for the SQL
        ' text.
        If Not oldgroep = newgroep Then
            oldgroep = Replace(oldgroep, "'", "''")
            newgroep = Replace(newgroep, "'", "''")
            ExecuteSQL("UPDATE activa SET groep = '" & newgroep & "' where groep = '" & oldgroep & "'")
            ExecuteSQL("UPDATE grtbk SET groep = '" & newgroep & "' where groep = '" & oldgroep & "'")
            init_view()
            findrow(By_id)
        End If
    End Sub


    Private Sub ME_WOZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_woz.Click
        overzicht = "woz_overz.rpt"
        ovz_invest.ShowDialog()
    End Sub


    Private Sub MEjournaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEjournaal.Click
        grootboek.ShowDialog()

    End Sub

    Private Sub MEnietgekoppeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEnietgekoppeld.Click
        F_ctrl_toeb.ShowDialog()
        init_view()
    End Sub

    Private Sub MEOntbrWOZG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEOntbrWOZG.Click
        ctrl_woz.ShowDialog()
    End Sub

    Private Sub MEovzaantekeningen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEovzaantekeningen.Click
        overzicht = "opmerkingen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub MEperiodiekeafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEperiodiekeafs.Click
        ' The link and WOZ checks run only for years above 2006. If either returns False, the
        ' dialog is skipped and the filters are left untouched.
        If Val(T_jaar.Text) > 2006 Then
            If controlekoppeling() = False Then Return
            If controlewoz() = False Then Return
        End If
        ' The filter boxes are emptied while periodeafs is open and are restored afterwards.
        filter_leeg()
        periodeafs.ShowDialog()
        filter_herstel()
    End Sub

    Private Sub N_verw_activa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_verw_activa.Click, VerwijderenActivumTsm.Click
        Dim dkeuze
        If adgv.RowCount = 0 Then Return
        F_syrinex_dialog.Text = "Verwijderen activum"
        F_syrinex_dialog.label1.Text = "Verwijderen  " + adgv.CurrentRow.Cells(3).Value.ToString
        F_syrinex_dialog.TS_annuleren.Visible = True
        F_syrinex_dialog.TS_ok.Visible = True
        ' dkeuze is an untyped Object holding a DialogResult. OK has the value 1, so under late
        ' binding the comparison with "1" is True only for OK.
        dkeuze = F_syrinex_dialog.ShowDialog()
        If dkeuze = "1" Then
            ' For a row whose column 1 is "1", its woz rows are deleted first. Rows pointing at it
            ' through gebouw are then made to point at themselves (gebouw = id), so none refer to
            ' the removed row.
            If adgv.CurrentRow.Cells(1).Value.ToString = "1" Then
                'verwijder de onderliggende componenten
                ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(0).Value & "")
                ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "") 'index = 4
            End If
            ' The id of the row above is kept so the selection lands there after the reload. For
            ' the first row By_id keeps its earlier value.
            If adgv.CurrentRow.Index > 0 Then
                By_id = adgv.Item(0, adgv.CurrentRow.Index - 1).Value
            End If
            ' Both deletes take the id from the grid's current row. The grid is reloaded only
            ' afterwards, so the row still holds the deleted asset.
            ExecuteSQL("delete from activa where id = " & adgv.CurrentRow.Cells(0).Value & "") 'index = 0
            ExecuteSQL("delete from edoc where activumnr = " & adgv.CurrentRow.Cells(0).Value & "") 'index = 0
            init_view()

            ' The row is reselected only when an id is known and the reloaded grid is not empty.
            If Val(By_id) > 0 And adgv.Rows.Count > 0 Then
                findrow(By_id)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The split dialog runs on the current asset. After saving, the highest activa id receives a
    ''' type 'S' note for the current year with the dialog's sysaant text, and that row's
    ''' aantekening is set to the year. The grid then selects that row.
    ''' </summary>
    Private Sub splitsActiva()
        If adgv.RowCount = 0 Then Return
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        If splits.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return
        update_database()

        Dim sysaantnr As Integer = 0

        sysaantnr = ExecuteSQLReturn("select max(id) from activa")

        ExecuteSQL("insert into opmerkingen (activaid, jaar, opm, soort)" _
                   & " values (" & sysaantnr & " , '" & Replace(T_jaar.Text, "'", "''") & "' , '" & Replace(splits.sysaant, "'", "''") & "', 'S')")

        ExecuteSQL("update activa set aantekening = '" & Replace(T_jaar.Text, "'", "''") & "' where id = " & sysaantnr & "")

        init_view()
        findrow(sysaantnr)
    End Sub


    ''' <summary>
    ''' Each header box writes into row 0 of nawdgv: clientnr to cell 1, volgnr 2, naam 3, adres 4,
    ''' pc 5, wpl 6 and jaar 7. afsdatum is written by column name.
    ''' </summary>
    Private Sub T_adres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_adres.TextChanged
        nawdgv.Rows(0).Cells(4).Value = T_adres.Text
    End Sub

    Private Sub T_afsdatum_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_afsdatum.DoubleClick
        ' A year of " 2021" gives "31-12-2021". The calculation button is then clicked in code so
        ' the depreciation follows the new date.
        T_afsdatum.Text = "31-12-" + Trim(T_jaar.Text)
        bt_ber_syrinex.PerformClick()
    End Sub

    Private Sub T_afsdatum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_afsdatum.TextChanged
        nawdgv.Rows(0).Cells("afsdatum").Value = T_afsdatum.Text
    End Sub

    Private Sub T_clientnr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_clientnr.TextChanged
        ' An empty or non-numeric entry stores 0 and selects the text for correction. Clearing the
        ' box therefore stores 0 at once.
        If IsNumeric(T_clientnr.Text) Then
            nawdgv.Rows(0).Cells(1).Value = T_clientnr.Text
        Else
            nawdgv.Rows(0).Cells(1).Value = 0
            T_clientnr.SelectAll()
            T_clientnr.Focus()
        End If
    End Sub

    Private Sub T_jaar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_jaar.TextChanged
        nawdgv.Rows(0).Cells(7).Value = T_jaar.Text
    End Sub

    Private Sub T_naam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_naam.TextChanged
        nawdgv.Rows(0).Cells(3).Value = T_naam.Text
    End Sub

    Private Sub T_pc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_pc.TextChanged
        nawdgv.Rows(0).Cells(5).Value = T_pc.Text
    End Sub

    Private Sub T_volgnr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_volgnr.TextChanged
        ' Same rule as the client number: non-numeric text stores 0 and keeps focus in the box.
        If IsNumeric(T_volgnr.Text) Then
            nawdgv.Rows(0).Cells(2).Value = T_volgnr.Text
        Else
            nawdgv.Rows(0).Cells(2).Value = 0
            T_volgnr.SelectAll()
            T_volgnr.Focus()
        End If

    End Sub

    Private Sub T_wpl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_wpl.TextChanged
        nawdgv.Rows(0).Cells(6).Value = T_wpl.Text
    End Sub

    Private Sub TB_activum_toev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_activum_toev.Click, ToevoegenActivumTsm.Click
        ' Without a usable year (empty text or Val 0), the standard booking-year dialog runs
        ' instead of adding an asset.
        If String.IsNullOrEmpty(T_jaar.Text) Or Val(T_jaar.Text) = 0 Then
            F_stand_bkjr.ShowDialog()
            update_database()
        Else

            If adgv.RowCount > 0 Then
                By_id = adgv.CurrentRow.Cells(0).Value.ToString
            End If
            wie_kiest = "add_item"
            If F_Add_item.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
            update_database()
            init_view()
            ' The newly added asset is assumed to have the highest id, and that row is selected.
            findrow(Val(ExecuteSQLReturn("select max(id) from activa")))
        End If
        ' When add_volgende is "1", the handler clicks itself again, so each save opens the next
        ' add dialog as a nested call. Cancel returns before this test and ends the chain.
        If add_volgende = "1" Then
            Call TB_activum_toev.PerformClick()
        End If

    End Sub

    Private Sub TB_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_com.Click
        com_kolom()
    End Sub

    Private Sub TB_desinvesteren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_desinvesteren.Click, DesinvesterenActivumTsm.Click
        If adgv.RowCount = 0 Then Return
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        If F_desinvesteer.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return
        update_database()
        ' For a building row (column 1 equal to 1), the disinvestment date in column 13 is copied
        ' to every asset whose gebouw equals the building's column 4 value.
        If adgv.CurrentRow.Cells(1).Value = 1 Then
            ExecuteSQL("UPDATE activa SET Dd_desinvest = '" & Replace(adgv.CurrentRow.Cells(13).Value.ToString, "'", "''") & "' " _
                    & "where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
        End If

        init_view()
        findrow(By_id)
    End Sub


    Private Sub TB_fisc_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_fisc_com.Click
        fisc_com_kolom()
    End Sub

    Private Sub TB_fiscaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_fiscaal.Click
        fisc_kolom()
    End Sub

    Private Sub TB_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_help.Click
        ' Any failure to start the page in the default browser is reported as a missing internet
        ' connection.
        Try
            Me.Cursor = Cursors.AppStarting
            Process.Start("http://www.helpsite.example/drupal/Faq/A10")
            Me.Cursor = Cursors.Default
        Catch
            MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
        End Try
    End Sub

    Private Sub TB_koppeling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_koppeling.Click, KoppelActivumTsm.Click
        ' When no row has gb_gw '1', the sum is 0 and there is nothing to link to. Only OK is
        ' shown in that message.
        If Val(ExecuteSQLReturn("select sum(gb_gw) from activa where gb_gw = '1'")) = 0 Then
            F_syrinex_dialog.Text = "Koppelen activum"
            F_syrinex_dialog.label1.Text = "Er zijn nog geen objecten waaraan gekoppeld kan worden"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
        Else

            By_id = adgv.CurrentRow.Cells(0).Value.ToString

            F_K_gebouw.ShowDialog()
            update_database()
            init_view()
            findrow(By_id)
        End If
    End Sub


    Private Sub TB_ovz_kop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ovz_kop.Click, overzichtkoppelingenTsm.Click
        F_overz_gebouw.ShowDialog()
    End Sub

    Private Sub TB_wijzig_activum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_wijzig_activum.Click, WijzigenActivumTsm.Click
        ' When naw's boekjaar1 and jaar values are equal, the asset is edited through
        ' wijzig_hisafs. Otherwise WijzActivum is used.
        If ExecuteSQLReturn("Select boekjaar1 from naw") = ExecuteSQLReturn("Select jaar from naw") Then
            wijzig_hisafs()
        Else
            WijzActivum()
        End If
    End Sub

    Private Sub TB_woz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_woz.Click, WOZWwaardeInvoerenTsm.Click
        If adgv.RowCount = 0 Then Return
        F_Woz.activa_id = adgv.CurrentRow.Cells(0).Value.ToString
        F_Woz.activum = adgv.CurrentRow.Cells(3).Value.ToString
        ' Column 5 must hold a Date. Its Year is read by late binding.
        F_Woz.investeringsjaar = adgv.CurrentRow.Cells(5).Value.Year
        F_Woz.ShowDialog()
    End Sub

    Private Sub TB_zoek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_zoek.Click, ZoekenTsm.Click
        zoekstring()
    End Sub


    Private Sub TBaantekening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBaantekening.Click, AantekeningTS.Click
        aantekening()
    End Sub


    Private Sub TBnietopslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBnietopslaan.Click

        F_syrinex_dialog.Text = "Afsluiten"
        F_syrinex_dialog.label1.Text = "Afsluiten zonder opslaan ? "
        F_syrinex_dialog.TS_annuleren.Visible = True
        F_syrinex_dialog.TS_ok.Visible = True
        ' Setting the form's DialogResult to Abort closes it when it was shown with ShowDialog.
        ' update_database is not called here, so pending edits are not saved.
        If F_syrinex_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DialogResult = Windows.Forms.DialogResult.Abort
        End If
    End Sub

    Private Sub TBsplits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBsplits.Click, SplitsRegelTSM.Click
        splitsActiva()
    End Sub

    Public Sub update_database()

        ' Validate first commits the value still in the active editing control. NAW and activa are
        ' saved in separate Try blocks, so a failed NAW save does not stop the activa save. Errors
        ' are only shown, and callers go on to reload.
        Validate()
        Try
            NAWBindingSource.EndEdit()

            NAWTableAdapter.Update(LasDataSet.NAW)
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fout")
        End Try


        Try
            ActivaBindingSource.EndEdit()
            ActivaTableAdapter.Update(LasDataSet.activa)
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fout")
        End Try
    End Sub


    ''' <summary>
    ''' Old group, gebouw and gb_gw values are captured before the dialog so changes can be detected
    ''' after the reload. Column 7 decides the dialog: non-zero opens F_Wijzig_item, and zero opens
    ''' BijzAfw_edit with no follow-up updates.
    ''' </summary>
    Private Sub WijzActivum()
        If adgv.RowCount = 0 Then Return
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        Dim oldgroep As Object = adgv.CurrentRow.Cells(2).Value.ToString
        Dim oldgebouw As Object = adgv.CurrentRow.Cells(4).Value.ToString
        Dim oldgb_gw As Object = adgv.CurrentRow.Cells(1).Value.ToString
        Dim newgroep As Object
        Dim newgb_gw As Object
        wie_kiest = "wijzig_item"

        If adgv.CurrentRow.Cells(7).Value <> 0 Then
            If F_Wijzig_item.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
            update_database()
            findrow(By_id)
            newgb_gw = adgv.CurrentRow.Cells(1).Value.ToString
            ' A row whose flag changes from "1" to anything else stops being a building. Linked
            ' assets point back to themselves, and its woz rows are removed.
            If oldgb_gw = "1" And oldgb_gw <> newgb_gw Then
                'verwijzing naar zichzelf
                ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "") 'index = 4
                'verwijder de onderliggende componenten
                ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(4).Value & "") 'index = 4
            End If
            newgroep = adgv.CurrentRow.Cells(2).Value.ToString
            ' A changed group is pushed to every asset sharing the old gebouw value, so linked
            ' assets keep the building's group.
            If Not oldgroep = newgroep Then
                Dim newgr As Object = newgroep
                newgr = Replace(newgr, "'", "''")
                ExecuteSQL("UPDATE activa SET groep = '" & newgr & "' where gebouw = " & oldgebouw & "")

            End If
            init_view()
            findrow(By_id)
        Else
            If BijzAfw_edit.ShowDialog = Windows.Forms.DialogResult.OK Then
                update_database()
                init_view()
                findrow(By_id)
            End If
        End If
    End Sub


    Private Sub zoeknummer(ByVal zoekid As String)
        ' Every row is scanned with no early exit. With duplicate ids the last match becomes
        ' current, and with no match the selection stays as it was.
        Dim arownr As Integer = 0
        For arownr = 0 To adgv.Rows.Count - 1

            If adgv.Item(0, arownr).Value = Val(zoekid) Then
                adgv.CurrentCell = adgv.Item(3, arownr)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the same flag and group follow-up as WijzActivum, but always through editactiva and
    ''' only when it returns OK.
    ''' </summary>
    Private Sub wijzig_hisafs()
        If adgv.RowCount = 0 Then Return
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        Dim oldgroep As Object = adgv.CurrentRow.Cells(2).Value.ToString
        Dim oldgebouw As Object = adgv.CurrentRow.Cells(4).Value.ToString
        Dim oldgb_gw As Object = adgv.CurrentRow.Cells(1).Value.ToString
        Dim newgroep As Object
        Dim newgb_gw As Object
        wie_kiest = "wijzig_item"
        If editactiva.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' editactiva writes by SQL: reload, so the edited asset's row shows what it wrote.
            init_view()
            findrow(By_id)
            newgb_gw = adgv.CurrentRow.Cells(1).Value.ToString
            If oldgb_gw = "1" And oldgb_gw <> newgb_gw Then
                'verwijzing naar zichzelf
                ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "") 'index = 4
                'verwijder de onderliggende componenten
                ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(4).Value & "") 'index = 4
            End If
            newgroep = adgv.CurrentRow.Cells(2).Value.ToString
            If Not oldgroep = newgroep Then
                Dim newgr As Object = newgroep
                newgr = Replace(newgr, "'", "''")
                ExecuteSQL("UPDATE activa SET groep = '" & newgr & "' where gebouw = " & oldgebouw & "")

            End If
            init_view()
            findrow(By_id)
        End If
    End Sub
    Private Sub ME_hisafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_hisafs.Click
        wijzig_hisafs()
    End Sub

    Private Sub filter_leeg()
        ' The three filter texts are kept in shared fields and then cleared. filter_herstel writes
        ' them back, so the two calls must be made as a pair around the dialog.
        groepfilter = groepah.Text
        jaarfilter = invesah.Text
        middelfilter = Middelah.Text
        groepah.Text = ""
        invesah.Text = ""
        Middelah.Text = ""

    End Sub
    Private Sub filter_herstel()
        groepah.Text = groepfilter
        invesah.Text = jaarfilter
        Middelah.Text = middelfilter

    End Sub

    Private Sub HistafsWijzigenTSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistafsWijzigenTSM.Click
        wijzig_hisafs()
    End Sub

    Private Sub TSMsleutel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMsleutel.Click
        authorise.ShowDialog()

    End Sub

    ''' <summary>
    ''' Both characteristic menu items open the same description dialog.
    ''' </summary>
    Private Sub ME_kenmerk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_kenmerk1.Click, ME_kenmerk2.Click
        kenmerk_oms.ShowDialog()
    End Sub
    Private Sub wijzkenmerk1()
        If adgv.RowCount = 0 Then Return
        ' Column 32 is read before and after the kenmerk1 dialog. Only a changed value is written
        ' straight to the activa row of the current id, with quotes doubled.
        Dim oldkn As String = adgv.CurrentRow.Cells(32).Value.ToString
        kenmerk1.ShowDialog()
        If Not oldkn = adgv.CurrentRow.Cells(32).Value.ToString Then
            ExecuteSQL("update activa set kenmerk1 = '" & Replace(adgv.CurrentRow.Cells(32).Value.ToString, "'", "''") & "' where id = " & adgv.CurrentRow.Cells(0).Value & "")
        End If
    End Sub
End Class
