' Computes per-asset depreciation percentages, book values and cumulative amounts in the adgv
' grid, switches which grid columns are shown for the fiscal, commercial or combined view, loads
' the client record and asset rows on startup, and saves and disposes everything on close.
' init_view reads the book year from the first nawdgv row, derives selectiejaar and fills the
' activa and Woz tables. filterinit resets stored columns in the database, reloads activa and
' writes a status code "0" to "3" into cell 15 of each row, which bereken_afsperc_nw and
' bereken_cum_syrinex test to decide whether a row is calculated. Every grid access goes by column
' index, so the grid's column order must match these indices.
Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each row acquired on or before 31-12-2006 whose status is not "3", writes a yearly
    ''' percentage to cell 22 from the days left of a fixed span: 1826.25 days (5 × 365.25) when
    ''' cell 1 is "0" and cell 8 exceeds 20, or 3652.5 days (10 × 365.25) when cell 1 is "3" and
    ''' cell 8 exceeds 10. Every other row keeps the 0 written at the top of the loop.
    ''' </summary>
    Private Sub bereken_afsperc_nw()
        Dim syrinex_12, syrinex_36, i, dagen, dagena As Object
        Dim datum As Date

        syrinex_12 = 1826.25
        syrinex_36 = 3652.5

        dagena = 0
        dagen = 0
        ' The string is converted to a Date using the current culture, so "31-12-2006" is read as
        ' day-month-year only under a day-first culture.
        datum = "31-12-" & "2006"

        For i = 0 To adgv.Rows.Count - 1
            adgv.Rows(i).Cells(22).Value = 0

            If adgv.Rows(i).Cells(6).Value <= datum Then
                Select Case adgv.Rows(i).Cells(1).Value.ToString
                    Case Is = "0"
                        If adgv.Rows(i).Cells(15).Value <> "3" Then
                            If adgv.Rows(i).Cells(8).Value > 20 Then
                                dagena = datum.Subtract(adgv.Rows(i).Cells(6).Value).totaldays
                                If dagena < 0 Then
                                    dagena = 0
                                End If
                                dagen = syrinex_12 - dagena
                                ' Example: cell 6 is 31-12-2004, so dagena is 730 and dagen is
                                ' 1826.25 − 730 = 1096.25, which is 3.0014 years, giving about
                                ' 33.32 percent.
                                adgv.Rows(i).Cells(22).Value = 100 / (dagen / 365.25)

                                ' voor het geval er in 1 jaar wordt aangeschaft, ervap en geinvesteerd
                                If (adgv.Rows(i).Cells(10).Value + (adgv.Rows(i).Cells(11).Value)) = adgv.Rows(i).Cells(23).Value Then
                                    adgv.Rows(i).Cells(22).Value = 0
                                End If

                                ' A negative percentage appears when more days have passed than
                                ' the span holds, which makes dagen negative; it is clamped to 0.
                                If adgv.Rows(i).Cells(22).Value < 0 Then
                                    adgv.Rows(i).Cells(22).Value = 0
                                End If

                                ' geheel desinvesteren
                                If adgv.Rows(i).Cells(27).Value = 1 Then  'desinvestering
                                    adgv.Rows(i).Cells(22).Value = 0
                                End If
                            End If
                        End If
                    Case Is = "3"
                        If adgv.Rows(i).Cells(15).Value <> "3" Then
                            If adgv.Rows(i).Cells(8).Value > 10 Then
                                dagena = datum.Subtract(adgv.Rows(i).Cells(6).Value).totaldays
                                If dagena < 0 Then
                                    dagena = 0
                                End If
                                dagen = syrinex_36 - dagena
                                ' Example: cell 6 is 31-12-2001, so dagena is 1826 and dagen is
                                ' 3652.5 − 1826 = 1826.5, which is 5.0007 years, giving about
                                ' 20.00 percent.
                                adgv.Rows(i).Cells(22).Value = 100 / (dagen / 365.25)

                                ' voor het geval er in 1 jaar wordt aangeschaft, ervap en geinvesteerd
                                If (adgv.Rows(i).Cells(10).Value + (adgv.Rows(i).Cells(11).Value)) = adgv.Rows(i).Cells(23).Value Then
                                    adgv.Rows(i).Cells(22).Value = 0
                                End If

                                If adgv.Rows(i).Cells(22).Value < 0 Then
                                    adgv.Rows(i).Cells(22).Value = 0
                                End If
                            End If
                        End If
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' For rows acquired by 31-12-2006 whose cell 23 is still 0, stores the book value from
    ''' boekwaarde, using the day count from bereken_dagen. Rows that already hold a value are left
    ''' alone. bereken_afsperc_nw compares against cell 23, so this has to run before it for that
    ''' comparison to see these values.
    ''' </summary>
    Private Sub bereken_bw31122006()
        Dim datum As Date
        Dim dagen, restwaarde, i As Object

        datum = "31-12-" & "2006"
        dagen = 0
        For i = 0 To Me.adgv.Rows.Count - 1
            If adgv.Rows(i).Cells(6).Value <= datum And adgv.Rows(i).Cells(23).Value = 0 Then
                dagen = bereken_dagen(dagen, i, datum)
                restwaarde = boekwaarde(dagen, i)
                adgv.Rows(i).Cells(23).Value = restwaarde
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the year typed in F_cum_syrinex as the cut-off 31-12-year. For each row it clears
    ''' cells 22 and 23, then writes cell 16 as cell 7 − cell 10 − boekwaarde and cell 17 as cell 7
    ''' − boekwaarde_c, or 0 for the excluded cases tested below.
    ''' </summary>
    Private Sub bereken_cum_syrinex()
        Dim dagen, cum, restwaarde, i As Object
        Dim datum As Date
        Dim factor As Integer
        datum = "31-12-" & Trim(F_cum_syrinex.TxtKeuze.Text)
        dagen = 0
        factor = 1
        ' filterinit must come first, because it reloads the rows this loop reads and sets the
        ' cell 15 status that the tests below use.
        filterinit(datum)

        For i = 0 To Me.adgv.Rows.Count - 1
            ' factor carries the sign of cell 7, so negative amounts are flipped before
            ' subtracting and flipped back afterwards.
            If adgv.Rows(i).Cells(7).Value < 0 Then
                factor = -1
            Else
                factor = 1
            End If
            adgv.Rows(i).Cells(22).Value = 0
            adgv.Rows(i).Cells(23).Value = 0
            dagen = bereken_dagen(dagen, i, datum)
            restwaarde = boekwaarde(dagen, i)
            cum = boekwaarde_c(dagen, i)
            If adgv.Rows(i).Cells(15).Value.ToString = "3" Or adgv.Rows(i).Cells(8).Value.ToString = "0" Or adgv.Rows(i).Cells(25).Value.ToString = "c" Then
                adgv.Rows(i).Cells(16).Value = 0
            Else
                adgv.Rows(i).Cells(16).Value = (adgv.Rows(i).Cells(7).Value * factor) - ((adgv.Rows(i).Cells(10).Value) * factor) - (restwaarde * factor)
                ' Because factor × factor is 1, the result equals cell 7 − cell 10 − restwaarde.
                ' Example: −1000, −200 and −300 give (1000 − 200 − 300) × −1 = −500.
                adgv.Rows(i).Cells(16).Value = adgv.Rows(i).Cells(16).Value * factor
            End If

            If adgv.Rows(i).Cells(15).Value.ToString = "3" Or adgv.Rows(i).Cells(9).Value.ToString = "0" Then
                adgv.Rows(i).Cells(17).Value = 0
            Else
                adgv.Rows(i).Cells(17).Value = (adgv.Rows(i).Cells(7).Value * factor) - (cum * factor)
                adgv.Rows(i).Cells(17).Value = adgv.Rows(i).Cells(17).Value * factor
            End If
        Next

    End Sub

    ''' <summary>
    ''' Commercial view: shows only the _c columns, bolds TB_com and records "c" in
    ''' My.Settings.fiscom. It hides syrinex and syrinex_bak but leaves syrinex_c as it is.
    ''' </summary>
    Private Sub com_kolom()
        TB_fisc_com.Font = New Font(TB_fisc_com.Font, FontStyle.Regular)
        TB_fiscaal.Font = New Font(TB_fiscaal.Font, FontStyle.Regular)
        TB_com.Font = New Font(TB_com.Font, FontStyle.Bold)
        afschper.Visible = False
        syrinex_p_c.Visible = True
        herinvres.Visible = False
        restwrd.Visible = False
        rw_c.Visible = True
        cum_syrinex.Visible = False
        cum_syrinex_c.Visible = True
        syrinex.Visible = False
        syrinex_bak.Visible = False
        ingebruik.Visible = False
        ingebruik_c.Visible = True
        My.Settings.fiscom = "c"

    End Sub

    ''' <summary>
    ''' Returns False after showing F_ctrl_toeb and reloading through init_view when any activa row
    ''' has gb_gw '2', has id equal to its own gebouw and was not disposed before the year in
    ''' T_jaar. Otherwise it returns True.
    ''' </summary>
    Function controlekoppeling()
        ' The four-digit year is compared as text with RIGHT(Dd_desinvest, 4). For example,
        ' "15-03-2008" gives "2008", which is >= "2007".
        If Val(general.ExecuteSQLReturn("select count(id) from activa where id = gebouw and gb_gw = '2' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(T_jaar.Text) & "')")) > 0 Then
            F_ctrl_toeb.ShowDialog()
            init_view()
            Me.Cursor = Cursors.Default
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Looks for gb_gw '1' rows that are still held and were invested by the year in T_jaar but
    ''' have no woz row for that year. When Val of the returned value is nonzero it shows ctrl_woz
    ''' and returns False.
    ''' </summary>
    Function controlewoz()
        If Val(general.ExecuteSQLReturn("select activa.id, activa.gb_gw, activa.middel, activa.investering, activa.aanschaf from activa where activa.gb_gw = '1' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(T_jaar.Text) & "')and RIGHT(Investering, 4) <= '" & Val(T_jaar.Text) & "' and activa.id not in ( select middel from woz where jaar = '" & Val(T_jaar.Text) & "')")) <> 0 Then

            Me.Cursor = Cursors.Default
            ctrl_woz.ShowDialog()
            Return False
        End If
        Return True
    End Function
    Private Sub F_activa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        sluiten()
    End Sub
    ''' <summary>
    ''' Validate pushes the current cell edit into the binding sources before EndEdit. NAW and
    ''' activa are saved in separate Try blocks, so an error saving one is shown and the other is
    ''' still attempted. Afterwards the grids are released, the dataset is cleared, and F_k_groep
    ''' and the form are disposed.
    ''' </summary>
    Private Sub sluiten()

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.AppStarting
        Me.Validate()
        Try
            Me.NAWBindingSource.EndEdit()
            Me.NAWTableAdapter.Update(Me.LasDataSet.NAW)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fout")
        End Try
        Try
            Me.ActivaBindingSource.EndEdit()
            Me.ActivaTableAdapter.Update(Me.LasDataSet.activa)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fout")

        End Try
        LasDataSet.AcceptChanges()

        adgv = Nothing
        wozdgv = Nothing
        nawdgv = Nothing
        LasDataSet.Clear()
        F_k_groep.Dispose()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Opens Factuur only when the grid has at least one row.
    ''' </summary>
    Private Sub factuurw()
        If adgv.RowCount <> 0 Then
            Factuur.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Stores the cut-off in syrinex_datum and, for rows not disposed before selectiejaar, zeroes
    ''' syrinex, syrinex_c, woz_cor and wozwaarde and blanks belegging. It then reloads activa with
    ''' the same filter as init_view. The later status tests override the earlier ones, so a
    ''' disposal date decides over the acquisition date.
    ''' </summary>
    Private Sub filterinit(ByVal afsdatum)
        syrinex_datum = afsdatum

        ExecuteSQL("UPDATE activa set syrinex = 0, syrinex_c = 0, woz_cor = 0, wozwaarde = 0, belegging = '' where ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')) and  gb_gw < '4' ")

        ExecuteSQL("UPDATE activa set syrinex = 0, syrinex_c = 0, woz_cor = 0, wozwaarde = 0, belegging = '' where ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')) and (gb_gw = '0' or gb_gw = '1' or gb_gw = '2' or gb_gw = '3') ")

        ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"

        ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")

        For i As Integer = 0 To Me.adgv.Rows.Count - 1
            If adgv.Rows(i).Cells(5).Value.ToString <= syrinex_datum Then
                If adgv.Rows(i).Cells(5).Value.year.ToString = syrinex_datum.Year.ToString Then
                    Me.adgv.Rows(i).Cells(15).Value = "1"
                Else
                    adgv.Rows(i).Cells(15).Value = "0"
                End If
            Else
                adgv.Rows(i).Cells(15).Value = "3"
            End If
            ' wanneer er in het onderzoeksjaar gedesinvesteerd wordt heeft de status 2(= te berekenen in vorig jaar)
            ' gedesinvesteerde worden in het bedrag van de totale afschrijving meegenomen maar niet verder geademd
            If adgv.Rows(i).Cells(13).Value.ToString <> "" Then
                If adgv.Rows(i).Cells(13).Value.ToString <= syrinex_datum And Convert.ToDateTime(adgv.Rows(i).Cells(13).Value.ToString).Year = syrinex_datum.Year Then
                    Me.adgv.Rows(i).Cells(15).Value = "2"
                End If
            End If
            If adgv.Rows(i).Cells(13).Value.ToString <> "" Then
                ' Example with cut-off 31-12-2007: a disposal on 10-05-2006 yields status "3",
                ' while one on 10-05-2007 keeps the "2" set above.
                If Convert.ToDateTime(adgv.Rows(i).Cells(13).Value.ToString).Year < syrinex_datum.Year Then
                    adgv.Rows(i).Cells(15).Value = "3"
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Combined view: shows the fiscal and _c columns together, bolds TB_fisc_com and records "fc".
    ''' </summary>
    Private Sub fisc_com_kolom()
        TB_fiscaal.Font = New Font(TB_fiscaal.Font, FontStyle.Regular)
        TB_com.Font = New Font(TB_com.Font, FontStyle.Regular)
        TB_fisc_com.Font = New Font(TB_fisc_com.Font, FontStyle.Bold)
        afschper.Visible = True
        syrinex_p_c.Visible = True
        herinvres.Visible = True
        restwrd.Visible = True
        rw_c.Visible = True
        cum_syrinex.Visible = True
        cum_syrinex_c.Visible = True
        ingebruik.Visible = True
        ingebruik_c.Visible = True
        ' Does not touch syrinex, syrinex_c or their backup columns, so those keep whatever visibility the
        ' previous view gave them.
        My.Settings.fiscom = "fc"
    End Sub

    ''' <summary>
    ''' Fiscal view: hides every _c column, including syrinex_c and syrinex_bak_c, bolds TB_fiscaal
    ''' and records "f". It does not make syrinex or syrinex_bak visible.
    ''' </summary>
    Private Sub fisc_kolom()
        TB_fiscaal.Font = New Font(TB_fiscaal.Font, FontStyle.Bold)
        TB_com.Font = New Font(TB_com.Font, FontStyle.Regular)
        TB_fisc_com.Font = New Font(TB_fisc_com.Font, FontStyle.Regular)
        afschper.Visible = True
        syrinex_p_c.Visible = False
        herinvres.Visible = True
        restwrd.Visible = True
        rw_c.Visible = False
        cum_syrinex.Visible = True
        cum_syrinex_c.Visible = False
        syrinex_c.Visible = False
        syrinex_bak_c.Visible = False
        ingebruik.Visible = True
        ingebruik_c.Visible = False
        My.Settings.fiscom = "f"
    End Sub

    ''' <summary>
    ''' Loads the NAW row and the assets for the book year, copies the client fields into the text
    ''' boxes and sets menu availability. Only the ".las" extension leaves the editing commands
    ''' enabled. controlekoppeling calls this to refresh the form after F_ctrl_toeb closes.
    ''' </summary>
    Sub init_view()
        Me.NAWTableAdapter.Fill(LasDataSet.NAW)
        If String.IsNullOrEmpty(nawdgv.Rows(0).Cells(7).Value.ToString) Then
            ' With the default 1900, selectiejaar becomes 1899.
            nawdgv.Rows(0).Cells(7).Value = 1900
        End If
        ' One year back, so assets disposed in the previous year still load. Example: year 2007
        ' gives selectiejaar 2006, and syrinex_bak is headed 2006.
        selectiejaar = nawdgv.Rows(0).Cells(7).Value - 1
        initactiva()

        ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"

        ' With selectiejaar 2006, an asset disposed on "01-06-2006" loads, but one disposed on
        ' "01-06-2005" does not.
        ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")

        Me.WozTableAdapter.Fill(LasDataSet.Woz)
        wozdgv.Visible = False

        If String.IsNullOrEmpty(nawdgv.Rows(0).Cells(1).Value.ToString) Then
            T_clientnr.Text = "0"
        Else : T_clientnr.Text = nawdgv.Rows(0).Cells(1).Value.ToString
        End If
        If String.IsNullOrEmpty(nawdgv.Rows(0).Cells(2).Value.ToString) Then
            T_volgnr.Text = "0"
        Else : T_volgnr.Text = nawdgv.Rows(0).Cells(2).Value.ToString
        End If
        T_naam.Text = nawdgv.Rows(0).Cells(3).Value.ToString
        T_adres.Text = nawdgv.Rows(0).Cells(4).Value.ToString
        T_pc.Text = nawdgv.Rows(0).Cells(5).Value.ToString
        T_wpl.Text = nawdgv.Rows(0).Cells(6).Value.ToString
        T_jaar.Text = nawdgv.Rows(0).Cells(7).Value.ToString
        syrinex_bak.HeaderText = Val(T_jaar.Text) - 1
        syrinex_bak_c.HeaderText = Val(T_jaar.Text) - 1 & "_com"
        If String.IsNullOrEmpty(nawdgv.Rows(0).Cells("commercieel").Value.ToString) Then
            nawdgv.Rows(0).Cells("commercieel").Value = "f"
        End If
        ' The previous-year menu is enabled only when cell 9 holds a nonzero number.
        If String.IsNullOrEmpty(nawdgv.Rows(0).Cells(9).Value.ToString) Or Val(nawdgv.Rows(0).Cells(9).Value.ToString) = 0 Then
            ME_VorigBoekjaar.Enabled = False
        Else : ME_VorigBoekjaar.Enabled = True
        End If

        'opstartinstellingen voor de openings tot en met afschrijvings lijst
        If extensie = ".las" Then
            ME_OpenNieuwBoekjaar.Enabled = True
        Else
            ME_OpenNieuwBoekjaar.Enabled = False
            ME_VorigBoekjaar.Enabled = False
            cm_activa.Enabled = False
            TB_activum_toev.Enabled = False
            TB_desinvesteren.Enabled = False
            TB_wijzig_activum.Enabled = False
            TB_koppeling.Enabled = False
            TB_woz.Enabled = False
            TBaantekening.Enabled = False
            me_factuur.Enabled = False
            ME_hisafs.Enabled = False
            me_WijzigGroep.Enabled = False
            ME_cumafs2006.Enabled = False
            ME_CummulatieveAfschrijvingen.Enabled = False
        End If
        'factuur datum is leeg dus datum vullen
        T_afsdatum.Text = nawdgv.Rows(0).Cells(8).Value.ToString
        ' Today's date serves as the cut-off until filterinit replaces it.
        syrinex_datum = Date.Today
        'opstartinstelling voor het standaard boekjaar
        If adgv.Rows.Count = 0 Then
            ' A standard book year can be chosen only while no assets are loaded.
            ME_StandaardBoekjaar.Enabled = True
        Else : ME_StandaardBoekjaar.Enabled = False
        End If
        ME_CummulatieveAfschrijvingen.Enabled = (extensie = ".las")

        ' The 2006 cumulative menu is offered only for a ".las" file whose book year is exactly
        ' 2007.
        If extensie = ".las" AndAlso nawdgv.Rows(0).Cells(7).Value.ToString = "2007" Then
            ME_cumafs2006.Enabled = True
        Else : ME_cumafs2006.Enabled = False
        End If
        'opstartinstelling boekjaar kleiner dan 2007
        If Val(nawdgv.Rows(0).Cells(7).Value.ToString) >= 2007 Then
            MEOntbrWOZG.Enabled = True
        Else : MEOntbrWOZG.Enabled = False
        End If
        ' Sorting by groep, then gebouw, then investering keeps each group's rows together in the
        ' grid.
        ActivaBindingSource.Sort = "groep ASC, gebouw ASC, investering ASC"
    End Sub

    ''' <summary>
    ''' Lets through only digits, backspace and a period. Any other key has its character replaced
    ''' by Chr(0).
    ''' </summary>
    Private Sub invesah_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles invesah.KeyPress

        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", Convert.ToChar(Keys.Back), "."
                e.KeyChar.ToString()
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub filter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles invesah.TextChanged, Middelah.TextChanged, groepah.TextChanged

        Dim filteredit As String
        ' The year filter applies only at exactly 4 characters without a period, so a half-typed
        ' year adds no date range.
        If Len(invesah.Text) = 4 AndAlso Not invesah.Text.Contains(".") Then
            filteredit = " and investering >= #1/1/" & invesah.Text & "# and investering <= #12/31/" & invesah.Text & "# "
        Else : filteredit = ""
        End If
        ' Runs on every change in any of the three boxes. Single quotes are doubled because filter
        ' expressions delimit text with them, so typing kast's becomes 'kast''s'. LIKE with % on
        ' both sides matches text anywhere in the field. Example: invesah "2005" adds investering
        ' between #1/1/2005# and #12/31/2005#.
        ActivaBindingSource.Filter = "Middel like '%" & Middelah.Text.Replace("'", "''") & "%' and groep like '%" & groepah.Text.Replace("'", "''") & "%'" & filteredit

    End Sub

    Private Sub ME_cumafs2006_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ME_cumafs2006.Click
        ' Shown modally, so the form waits until the dialog closes.
        F_cum_syrinex_2007.ShowDialog()
    End Sub


End Class
