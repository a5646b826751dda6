Imports CrystalDecisions.Windows.Forms

''' <summary>
''' Reports as the program shows them: the statement after a calculation (F_las_syrinex) and the
''' overviews of ovz_invest with the selection formulas it builds, on a register from las.template.
''' </summary>
Public Class ReportTests

    ''' <summary>The values of one column of the viewer's grid, in the order shown.</summary>
    Private Shared Function Kolom(viewer As CrystalReportViewer, kop As String) As String
        ' First throws when no grid column has this header text, so a renamed or missing column
        ' fails the test with an exception instead of giving an empty string.
        Dim k = viewer.Raster.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = kop).Index
        ' Cell values are joined with ";" in row order, and CStr turns an empty cell into "", so a
        ' grid without rows gives "" and one with rows bureau and kast gives "bureau;kast".
        Return String.Join(";", viewer.Raster.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(k).Value)))
    End Function

    <Fact>
    Public Sub FLasSyrinex_ToontStaatNaBerekeningPerKnop()
        ' The register is named klant, which is why the third report text checked at the end must
        ' end in "klant.las".
        NieuwRegister("klant")
        ExecuteSQL("update NAW set naam = 'klant', jaar = '2020', boekjaar1 = '2020', afsdatum = '31-12-2020', methode = 'aw-rw', vpb = 'N' where id = 1")
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, fc) " _
                   & "values ('0', 'inventaris', 'bureau', '01-03-2020', '01-03-2020', '01-03-2020', 1200, 20, 20, 'f')")
        ' Written off before 2020: its book value is its residual value.
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, cum_syrinex, cum_syrinex_c, fc) " _
                   & "values ('0', 'inventaris', 'kast', '01-01-2010', '01-01-2010', '01-01-2010', 500, 20, 20, 500, 500, 'f')")
        extensie = ".las"
        ' grondslag is read back from the NAW row updated above, so it holds 'aw-rw'.
        grondslag = lees_nawveld(activapath, "methode")
        Dim fa = Formulieren.F_activa
        fa.Show()
        ' The form's closing date box gets the same date as afsdatum in NAW.
        fa.T_afsdatum.Text = "31-12-2020"

        Dim gezien As New List(Of String)
        Dim staat As New Dictionary(Of String, String)
        Dim teksten As New List(Of String)
        Dim knoppen As Boolean = True
        Dim fout As Exception = Nothing
        ' The callback logs the name of each form it is given, in order, in gezien; only
        ' F_las_syrinex is inspected, and the answer is OK.
        MetAntwoord(Sub() fa.bt_ber_syrinex.PerformClick(), DialogResult.OK,
                    Sub(f)
                        gezien.Add(f.Name)
                        Dim fl = TryCast(f, F_las_syrinex)
                        If fl Is Nothing Then Return
                        ' A failure inside the viewer is caught and kept in fout instead of
                        ' leaving the callback, so F_activa is still closed before the failure is
                        ' rethrown.
                        Try
                        Dim v = fl.CRviewer
                        ' knoppen starts True and is only set here, so if F_las_syrinex never
                        ' appears the assertion that it is False fails too.
                        knoppen = v.ShowPrintButton Or v.ShowExportButton
                        For Each naam In {"licentiestatus", "productnaam", "bestandsnaam_activastaat"}
                            ' Three named text objects of the report definition (licence notice,
                            ' product name, register file name) are read in that order and checked
                            ' by index below.
                            teksten.Add(fl.las_syrinex_rd.ReportDefinition.ReportObjects(naam).Text)
                        Next
                        ' Three columns joined by spaces: descriptions, then this year's
                        ' write-off, then book values, so two rows read "bureau;kast 201,00;0,00
                        ' 999,00;0,00".
                        staat("fisc") = Kolom(v, "Omschrijving") & " " & Kolom(v, "Afschr. boekjaar") & " " & Kolom(v, "Boekwaarde")
                        ' Each radio button is clicked in turn, the same viewer is read again, and
                        ' the result is stored under the button's name.
                        For Each rb In {fl.RB2, fl.RB3, fl.RB_fa, fl.RB_ca}
                            rb.PerformClick()
                            ' When the viewer shows no rows, both columns give "", so the stored
                            ' value is a single space, as RB3 expects.
                            staat(rb.Name) = Kolom(v, "Omschrijving") & " " & Kolom(v, "Boekwaarde")
                        Next
                        Catch ex As Exception
                            fout = ex
                        End Try
                    End Sub)
        fa.Close()
        ' Rethrown only after F_activa is closed, wrapped with the form name so the failing step
        ' can be told apart.
        If fout IsNot Nothing Then Throw New Exception("F_las_syrinex", fout)

        ' Without a licence the notice comes first and the viewer offers no print or export.
        Assert.Equal("F_syrinex_dialog", gezien(gezien.IndexOf("F_las_syrinex") - 1))
        Assert.False(knoppen)
        Assert.Equal("Geen licentie aanwezig", teksten(0))
        Assert.Equal("www.support.example", teksten(1))
        Assert.EndsWith("klant.las", teksten(2))
        ' 306 of 366 days of 20% of 1200; the written-off asset stays at 0.
        Assert.Equal("bureau;kast 201,00;0,00 999,00;0,00", staat("fisc"))
        ' The book value 999,00 for bureau is its 1200 minus the 201,00 written off in 2020; kast
        ' stays at 0,00.
        Assert.Equal("bureau;kast 999,00;0,00", staat("RB2"))
        Assert.Equal(" ", staat("RB3"))
        ' Only kast, the asset written off before 2020, appears under RB_fa and RB_ca.
        Assert.Equal("kast 0,00", staat("RB_fa"))
        Assert.Equal("kast 0,00", staat("RB_ca"))
    End Sub

    ''' <summary>
    ''' Five assets: 1 and 2 inventaris (2018, 2020), 3 vervoer (2019, disposed 15-06-2020),
    ''' 4 a building with WOZ values 2018-2020, 5 a building disposed 31-12-2018 (filter 3) with a
    ''' WOZ value for 2017; notes on 1 (2018, 2020) and on 5 (2019).
    ''' </summary>
    <Theory>
    <InlineData("investeringen", "", "", "Nr", "5;4;1;3;2")>
    <InlineData("investeringen", "01-01-2019", "31-12-2019", "Nr", "3")>
    <InlineData("investeringen", "", "15-06-2018", "Nr", "5;4;1")>
    <InlineData("samenvatting_investeringen", "", "", "Groep", "gebouwen;inventaris;vervoer")>
    <InlineData("samenvatting_investeringen", "01-01-2018", "", "Aanschaf", "2.200,00;20.000,00")>
    <InlineData("des_investeringen", "", "", "Nr", "3;5")>
    <InlineData("des_investeringen", "01-01-2019", "", "Nr", "3")>
    <InlineData("des_investeringen", "", "31-12-2019", "Nr", "5")>
    <InlineData("woz_overz", "", "", "Jaar", "2018;2019;2020")>
    <InlineData("woz_overz", "2019", "2019", "Jaar", "2019")>
    <InlineData("opmerkingen", "", "", "Jaar", "2018;2020")>
    <InlineData("opmerkingen", "2019", "", "Jaar", "2020")>
    Public Sub OvzInvest_SelectieKiestRijen(rapport As String, vanaf As String, tm As String, kop As String, verwacht As String)
        ' The five assets below are expected to get ids 1 to 5 in insert order, the ids that the
        ' Woz and opmerkingen rows refer to.
        NieuwRegister("klant")
        For Each a In {"'0', 'inventaris', 'kast', '15-06-2018', 1000, '0', ''",
                       "'0', 'inventaris', 'bureau', '01-03-2020', 1200, '1', ''",
                       "'0', 'vervoer', 'auto', '10-10-2019', 20000, '2', '15-06-2020'",
                       "'1', 'gebouwen', 'pand', '01-01-2010', 300000, '0', ''",
                       "'1', 'gebouwen', 'schuur', '01-01-2005', 50000, '3', '31-12-2018'"}
            ' The values are gb_gw, Groep, Middel, Investering, Aanschaf, filter and Dd_desinvest;
            ' an empty Dd_desinvest marks an asset that is not disposed.
            ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Aanschaf, filter, Dd_desinvest) values (" & a & ")")
        Next
        ' Middel here holds the asset id: three years for building 4 and one for the disposed
        ' building 5.
        For Each w In {"4, '2018'", "4, '2019'", "4, '2020'", "5, '2017'"}
            ExecuteSQL("insert into Woz (Middel, jaar, woz, eigengebruik) values (" & w & ", 100000, 'J')")
        Next
        ' activaid links the notes to assets 1 and 5; no expected list includes asset 5's 2019
        ' note.
        For Each o In {"1, '2018'", "1, '2020'", "5, '2019'"}
            ExecuteSQL("insert into opmerkingen (activaid, jaar, opm, soort) values (" & o & ", 'notitie', 'U')")
        Next
        Dim ovz = Formulieren.ovz_invest
        ' The report file name, the rapport name plus ".rpt", is set on F_activa before the dialog
        ' opens.
        Formulieren.F_activa.overzicht = rapport & ".rpt"

        Dim getoond As String = Nothing
        Dim kopregels As String = Nothing
        Dim fout As Exception = Nothing
        MetAntwoord(Sub() ovz.ShowDialog(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot ovz_invest Then Return
                        Try
                        ' jaar decides which pair of boxes takes the selection; the woz_overz and
                        ' opmerkingen cases pass years, the others day-first dates.
                        If ovz.jaar Then
                            ovz.MaskedTextBox1.Text = vanaf
                            ovz.MaskedTextBox2.Text = tm
                        Else
                            ovz.txt_vanaf.Text = vanaf
                            ovz.txt_tm.Text = tm
                        End If
                        ' The viewer is read straight after the click, so the rows and heading are
                        ' those of this selection.
                        ovz.BTstart.PerformClick()
                        getoond = Kolom(ovz.CrViewer, kop)
                        kopregels = ovz.CrViewer.Koptekst.Text
                        Catch ex As Exception
                            fout = ex
                        End Try
                    End Sub)
        ' As in the statement test, a failure inside the callback surfaces here with the form
        ' name.
        If fout IsNot Nothing Then Throw New Exception("ovz_invest", fout)

        Assert.Equal(verwacht, getoond)
        ' The text object overzicht carries the selection as the code described it.
        Assert.Contains("Overzicht", kopregels)
        ' An empty start is not checked in the heading; any other start must appear there after
        ' "vanaf".
        If vanaf <> "" Then Assert.Contains("vanaf " & vanaf, kopregels)
    End Sub
End Class
