Imports System.Reflection

''' <summary>
''' The asset jobs of F_activa through their dialogs: add (F_Add_item), edit (F_Wijzig_item and, in
''' the first book year, editactiva with the log), dispose (F_desinvesteer), link (KoppelGebouw
''' from F_ctrl_toeb), find by number (zoeknr) and the key dialog (authorise).
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' A fresh register for book year jaar with first book year boekjaar1 (vpb answered, so no
    ''' question opens), with the globals set as amenu's open path sets them.
    ''' </summary>
    Friend Shared Sub Register(jaar As String, boekjaar1 As String)
        ' Each test starts from its own temp copy of the template, so rows from earlier tests
        ' never show; the globals set here are shared by all tests, which run one at a time.
        NieuwRegister("klant")
        ' The values are spliced into the SQL as text: Register("2024", "2023") gives jaar 2024,
        ' boekjaar1 2023 and afsdatum 31-12-2024, a book year that is not the first, while equal
        ' arguments make jaar the first book year.
        ExecuteSQL("update NAW set naam = 'klant', jaar = '" & jaar & "', boekjaar1 = '" & boekjaar1 & "', afsdatum = '31-12-" & jaar & "', methode = 'aw-rw', vpb = 'N' where id = 1")
        extensie = ".las"
        ' grondslag is read back from the methode the update just wrote, so this line must come
        ' after the update.
        grondslag = lees_nawveld(activapath, "methode")
    End Sub

    ''' <summary>An asset added by SQL; without gebouw it is linked to itself when F_activa loads.</summary>
    Friend Shared Sub Activum(gb_gw As String, groep As String, middel As String, datum As String, bedrag As Integer, Optional gebouw As String = "NULL")
        ' gebouw is put in unquoted, so the default text NULL stores a SQL null and a number such
        ' as "1" links the row to the asset with that id; the one date fills the investment and
        ' both in-use columns, and both percentages are 20.
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, gebouw, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, fc) " _
                   & "values ('" & gb_gw & "', '" & groep & "', '" & middel & "', " & gebouw & ", '" & datum & "', '" & datum & "', '" & datum & "', " & bedrag & ", 20, 20, 'f')")
    End Sub

    ''' <summary>
    ''' F_activa is shown modeless, so the test goes on at once with the form open; Sluit closes the
    ''' same default instance.
    ''' </summary>
    Friend Shared Function OpenFActiva() As F_activa
        Dim fa = Formulieren.F_activa
        fa.Show()
        Return fa
    End Function

    ''' <summary>
    ''' Clicks a button of an open dialog; a message it shows (F_syrinex_dialog) is noted and
    ''' answered with OK. Dialogs opened from within an answer need their own answerer.
    ''' </summary>
    Friend Shared Sub Klik(knop As Button, meldingen As List(Of String))
        ' Every modal form the click opens is closed with OK if it is still visible after the
        ' handler, not only F_syrinex_dialog; its label is read before that close.
        MetAntwoord(Sub() knop.PerformClick(), DialogResult.OK,
                    Sub(f)
                        If TypeOf f Is F_syrinex_dialog Then meldingen.Add(CType(f, F_syrinex_dialog).label1.Text)
                    End Sub)
    End Sub

    Friend Shared Sub Sluit(fa As F_activa)
        ' Any dialog that closing opens is answered with OK, so Close returns instead of waiting
        ' on it.
        MetAntwoord(Sub() fa.Close())
    End Sub

    <Fact>
    Public Sub Toevoegen_TweeActivaNaEenGeweigerdeZonderOmschrijving_EnAfschrijvingRekentZe()
        Register("2024", "2023")
        Dim fa = OpenFActiva()
        Dim meldingen As New List(Of String)
        Dim keer As Integer = 0
        ' The answerer drops forms that turned invisible from its seen set, so the same F_Add_item
        ' shown again is handled again and keer counts its showings; a form still open after the
        ' handler gets Cancel.
        MetAntwoord(Sub() fa.TB_activum_toev.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_Add_item Then Return
                        Dim a = CType(f, F_Add_item)
                        keer += 1
                        ' First showing: everything but the description, so the add is refused and
                        ' the message noted; then the description is filled in and the asset saved
                        ' through TB_volgende.
                        If keer = 1 Then
                            a.T_groep.Text = "inventaris"
                            a.T_dd_invest.Text = "01-03-2024"
                            a.T_bedr_invest.Text = "3660"
                            a.T_perc_syrinex.Text = "10"
                            a.T_perc_syrinex_c.Text = "10"
                            Klik(a.TB_toevoegen, meldingen)
                            a.T_middel.Text = "bureau"
                            ' "Add another": F_activa saves it and opens the form again.
                            a.TB_volgende.PerformClick()
                        ElseIf keer = 2 Then
                            ' The reopened form is filled in full again instead of relying on what
                            ' the first showing left in it.
                            a.T_groep.Text = "inventaris"
                            a.T_middel.Text = "kast"
                            a.T_dd_invest.Text = "01-07-2024"
                            a.T_bedr_invest.Text = "7320"
                            a.T_perc_syrinex.Text = "20"
                            a.T_perc_syrinex_c.Text = "20"
                            a.TB_toevoegen.PerformClick()
                        End If
                    End Sub)
        ' Exactly two showings mean TB_toevoegen on the second one did not open a third, and
        ' add_volgende is empty again afterwards.
        Assert.Equal(2, keer)
        Assert.Equal({"Geen omschrijving ingevoerd"}, meldingen)
        Assert.Equal(2, fa.adgv.RowCount)
        Assert.Equal("", fa.add_volgende)
        ' Each is linked to itself, and the in-use dates took the investment date.
        Assert.Equal("2", ExecuteSQLReturn("select count(*) from activa where gebouw = id and ingebruik = investering and ingebruik_c = investering"))

        ' Up to 31-12-2024: 306 of 366 days of 10% of 3660, and 184 days of 20% of 7320.
        fa.T_afsdatum.Text = "31-12-2024"
        ' Any message the calculation shows is answered with OK.
        MetAntwoord(Sub() fa.bt_ber_syrinex.PerformClick())
        ' 10% of 3660 is 366 a year, times 306/366 gives 306; 20% of 7320 is 1464, times 184/366
        ' gives 736.
        Assert.Equal("306", ExecuteSQLReturn("select syrinex from activa where middel = 'bureau'"))
        Assert.Equal("736", ExecuteSQLReturn("select syrinex_c from activa where middel = 'kast'"))
        Sluit(fa)
    End Sub

    <Fact>
    Public Sub Wijzigen_BedragEnGroepInRasterEnDatabase_GroepGaatMeeNaarOnderdelen()
        Register("2024", "2023")
        Activum("1", "gebouwen", "pand", "01-02-2020", 100000)
        ' pand is the first row inserted into the fresh register, so the test takes its id to be 1
        ' and links lift to it.
        Activum("2", "gebouwen", "lift", "01-02-2020", 20000, "1")
        Dim fa = OpenFActiva()
        ' Column 3 holds the description; the row reading pand becomes current, wherever the grid
        ' shows it.
        fa.adgv.CurrentCell = fa.adgv(3, fa.adgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value = "pand").Index)
        Dim titel As String = ""
        MetAntwoord(Sub() fa.TB_wijzig_activum.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_Wijzig_item Then Return
                        Dim w = CType(f, F_Wijzig_item)
                        ' The edit form's label is kept to check that it opened on the selected
                        ' asset.
                        titel = w.Label1.Text
                        w.T_bedr_invest.Text = "125000"
                        w.T_groep.Text = "bedrijfspanden"
                        w.TB_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal("pand", titel)
        Assert.Equal("125000", ExecuteSQLReturn("select aanschaf from activa where middel = 'pand'"))
        ' Two rows in the new group mean the linked lift moved along with pand.
        Assert.Equal("2", ExecuteSQLReturn("select count(*) from activa where groep = 'bedrijfspanden'"))
        Assert.Equal("pand", fa.adgv.CurrentRow.Cells(3).Value)
        ' After the edit the current row is still pand, with the amount in column 7 as a Double
        ' and the group in column 2.
        Assert.Equal(125000.0, fa.adgv.CurrentRow.Cells(7).Value)
        Assert.Equal("bedrijfspanden", fa.adgv.CurrentRow.Cells(2).Value)
        Sluit(fa)
    End Sub

    <Fact>
    Public Sub Desinvesteren_VultDatumEnBedrag_EnDatumGaatMeeNaarOnderdelen()
        Register("2024", "2023")
        Activum("1", "gebouwen", "pand", "01-02-2020", 100000)
        Activum("2", "gebouwen", "lift", "01-02-2020", 20000, "1")
        Dim fa = OpenFActiva()
        fa.adgv.CurrentCell = fa.adgv(3, fa.adgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value = "pand").Index)
        MetAntwoord(Sub() fa.TB_desinvesteren.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_desinvesteer Then Return
                        Dim d = CType(f, F_desinvesteer)
                        ' The date is typed without a leading zero and the amount with a decimal
                        ' comma; they are expected back as 30-09-2024 and 95000.5.
                        d.T_dd_desinv.Text = "30-9-2024"
                        d.T_bedr_desinv.Text = "95000,50"
                        d.TB_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal("30-09-2024", ExecuteSQLReturn("select Dd_desinvest from activa where middel = 'pand'"))
        ' The comma is replaced so the check holds whichever decimal separator the returned text
        ' uses.
        Assert.Equal("95000.5", ExecuteSQLReturn("select Bedragdesinv from activa where middel = 'pand'").Replace(",", "."))
        ' lift, linked to pand, gets the same disposal date.
        Assert.Equal("30-09-2024", ExecuteSQLReturn("select Dd_desinvest from activa where middel = 'lift'"))
        Sluit(fa)
    End Sub

    <Fact>
    Public Sub Koppelen_VanuitNietGekoppeld_KoppeltOnderdeelAanGebouw()
        Register("2024", "2023")
        Activum("1", "gebouwen", "pand", "01-02-2024", 100000)
        Activum("2", "installaties", "cv-ketel", "01-06-2024", 12000)
        Dim fa = OpenFActiva()
        Dim titel As String = ""
        MetAntwoord(Sub() fa.MEnietgekoppeld.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_ctrl_toeb Then Return
                        ' BTkoppel opens KoppelGebouw as a second modal form while the outer
                        ' handler is still running, so it needs its own answerer; the outer one
                        ' closes F_ctrl_toeb with Cancel afterwards.
                        MetAntwoord(Sub() CType(f, F_ctrl_toeb).BTkoppel.PerformClick(), DialogResult.Cancel,
                                    Sub(k)
                                        If TypeOf k IsNot KoppelGebouw Then Return
                                        titel = CType(k, KoppelGebouw).Label1.Text
                                        CType(k, KoppelGebouw).B_kies_gebouw.PerformClick()
                                    End Sub)
                    End Sub)
        Assert.Equal("Koppel cv-ketel aan:", titel)
        ' After linking, cv-ketel points at id 1 and its group changed from installaties to
        ' gebouwen, the group of the building.
        Assert.Equal("1", ExecuteSQLReturn("select gebouw from activa where middel = 'cv-ketel'"))
        Assert.Equal("gebouwen", ExecuteSQLReturn("select groep from activa where middel = 'cv-ketel'"))
        Sluit(fa)
    End Sub

    <Fact>
    Public Sub Zoeknummer_GetypteCijfersSelecterenHetActivum()
        Register("2024", "2023")
        For i = 1 To 12
            ' Twelve assets with amounts 101 to 112, so reaching the last one takes a two-digit
            ' number.
            Activum("0", "inventaris", "stoel " & i, "01-02-2024", 100 + i)
        Next
        Dim fa = OpenFActiva()
        ' OnKeyDown is protected, so it is called through reflection on the grid to act as a typed
        ' key 1; the dialog it opens should start at 1.
        Dim begin As Decimal = 0
        ' The user types 1 in the grid and then 2 in the dialog that opens with the 1.
        MetAntwoord(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(fa.adgv, {New KeyEventArgs(Keys.D1)}),
                    DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot zoeknr Then Return
                        Dim z = CType(f, zoeknr)
                        begin = z.NumericUpDown1.Value
                        z.NumericUpDown1.Text = "12"
                        z.TB_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal(1D, begin)
        ' stoel 12, the twelfth row inserted, is expected to be current after choosing 12.
        Assert.Equal("stoel 12", fa.adgv.CurrentRow.Cells(3).Value)
        Sluit(fa)
    End Sub

    <Fact>
    Public Sub Logboek_ToontWijzigingUitEditactivaInEersteBoekjaar()
        ' Equal years make 2024 the first book year, in which editing goes through editactiva.
        Register("2024", "2024")
        Activum("0", "inventaris", "bureau", "01-02-2024", 1200)
        Dim fa = OpenFActiva()
        MetAntwoord(Sub() fa.TB_wijzig_activum.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot editactiva Then Return
                        Dim e = CType(f, editactiva)
                        e.Txtaanschaf.Text = "1500"
                        e.TB_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal("1500", ExecuteSQLReturn("select aanschaf from activa"))
        ' The log menu item is expected to be available once an edit has been stored.
        Assert.True(fa.ME_log.Available)

        Dim regels As New List(Of String)
        MetAntwoord(Sub() fa.ME_log.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot log Then Return
                        ' Each log row is reduced to columns 1, 3, 4 and 6 joined by bars, giving
                        ' one line for the single change.
                        For Each r As DataGridViewRow In CType(f, log).DGV.Rows
                            regels.Add(String.Join("|", r.Cells(1).Value, r.Cells(3).Value, r.Cells(4).Value, r.Cells(6).Value))
                        Next
                    End Sub)
        Assert.Equal({"2024|bureau|bedrag investering|1500"}, regels)
        Sluit(fa)
    End Sub

    <Fact>
    Public Sub Sleutel_WeigertElkeSleutel()
        Register("2024", "2023")
        Dim fa = OpenFActiva()
        Dim meldingen As New List(Of String)
        Dim open As Boolean
        MetAntwoord(Sub() fa.TSMsleutel.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot authorise Then Return
                        Dim a = CType(f, authorise)
                        ' Any key is expected to be refused, so this one must leave the dialog
                        ' open and show a message.
                        a.T_sleutel.Text = "A1B2-C3D4-E5F6"
                        Klik(a.TB_toevoegen, meldingen)
                        ' Visible is read right after the click, before the outer answerer closes
                        ' the dialog with Cancel.
                        open = a.Visible
                    End Sub)
        Assert.True(open)
        Assert.Equal({"Ongeldige sleutel"}, meldingen)
        ' hisafs must stay False after the refused key.
        Assert.False(hisafs)
        Sluit(fa)
    End Sub

    ''' <summary>
    ''' Adding refuses an investment outside the book year (earlier years only in the first book
    ''' year) and a non-numeric amount; disposing refuses a date outside the book year. Nothing is
    ''' written until the input is right.
    ''' </summary>
    <Fact>
    Public Sub Weigeringen_DatumBuitenBoekjaarEnBedragZonderGetal()
        Register("2024", "2023")
        Activum("0", "inventaris", "bureau", "01-02-2024", 1200)
        Dim fa = OpenFActiva()
        Dim meldingen As New List(Of String)
        Dim toegevoegd As Boolean
        MetAntwoord(Sub() fa.TB_activum_toev.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_Add_item Then Return
                        Dim a = CType(f, F_Add_item)
                        a.T_middel.Text = "kast"
                        ' 31-12-2023 lies in boekjaar1, but 2024 is not the first book year, so
                        ' this earlier date is refused.
                        a.T_dd_invest.Text = "31-12-2023"
                        a.T_bedr_invest.Text = "800"
                        Klik(a.TB_toevoegen, meldingen)
                        ' A date after the book year is refused the same way.
                        a.T_dd_invest.Text = "01-01-2025"
                        Klik(a.TB_toevoegen, meldingen)
                        ' With a valid date, the non-numeric amount is the only thing left to
                        ' refuse.
                        a.T_dd_invest.Text = "01-01-2024"
                        a.T_bedr_invest.Text = "acht"
                        Klik(a.TB_toevoegen, meldingen)
                        ' The form still being visible after three clicks means nothing was added.
                        toegevoegd = Not a.Visible
                    End Sub)
        Assert.False(toegevoegd)
        ' Only the asset inserted by SQL is in the table.
        Assert.Equal("1", ExecuteSQLReturn("select count(*) from activa"))

        MetAntwoord(Sub() fa.TB_desinvesteren.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_desinvesteer Then Return
                        Dim d = CType(f, F_desinvesteer)
                        d.T_dd_desinv.Text = "31-12-2023"
                        ' A disposal dated in 2023 is refused, and no disposal date is written.
                        Klik(d.TB_toevoegen, meldingen)
                    End Sub)
        Assert.Equal("", ExecuteSQLReturn("select Dd_desinvest from activa"))
        ' Messages are collected in click order: two date refusals, the amount, then the disposal
        ' date.
        Assert.Equal({"De investeringsdatum moet in boekjaar 2024 liggen",
                      "De investeringsdatum moet in boekjaar 2024 liggen",
                      "Geen of foutief bedrag ingevoerd",
                      "De datum desinvestering moet in boekjaar 2024 liggen"}, meldingen)
        Sluit(fa)
    End Sub

    ''' <summary>
    ''' Deleting the asset in row 1 selects the asset above it, also after an edit of another
    ''' asset.
    ''' </summary>
    <Fact>
    Public Sub Verwijderen_TweedeRij_SelecteertRijErboven()
        Register("2024", "2023")
        Activum("0", "inventaris", "bureau", "01-02-2024", 1200)
        Activum("0", "inventaris", "kast", "01-03-2024", 800)
        Activum("0", "inventaris", "stoel", "01-04-2024", 300)
        Dim fa = OpenFActiva()
        ' Row index 2 is stoel; it is edited first so the delete is checked after an edit of
        ' another asset.
        fa.adgv.CurrentCell = fa.adgv(3, 2)
        MetAntwoord(Sub() fa.TB_wijzig_activum.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_Wijzig_item Then Return
                        CType(f, F_Wijzig_item).T_bedr_invest.Text = "350"
                        CType(f, F_Wijzig_item).TB_toevoegen.PerformClick()
                    End Sub)
        ' The top row's description is taken before kast in row 1 is deleted.
        Dim boven = fa.adgv(3, 0).Value
        fa.adgv.CurrentCell = fa.adgv(3, 1)
        ' Any dialog the delete opens is answered with OK.
        MetAntwoord(Sub() fa.N_verw_activa.PerformClick())
        Dim huidig = fa.adgv.CurrentRow.Cells(3).Value
        ' The form is closed before the checks run, so a failing assert does not leave it open for
        ' the next test.
        Sluit(fa)
        Assert.Equal("2", ExecuteSQLReturn("select count(*) from activa"))
        Assert.Equal(boven, huidig)
    End Sub

    ''' <summary>
    ''' A year filter of four characters with a period ("202.") adds no date range and keeps all
    ''' rows.
    ''' </summary>
    <Fact>
    Public Sub Jaarfilter_MetPunt_GeeftGeenFoutEnToontAlleRijen()
        Register("2024", "2023")
        Activum("0", "inventaris", "bureau", "01-02-2024", 1200)
        Activum("0", "inventaris", "kast", "01-03-2024", 800)
        Dim fa = OpenFActiva()
        ' Record.Exception catches anything the filter's text change throws; "202." has four
        ' characters but is not a number, so no date range should be added.
        Dim fout = Record.Exception(Sub() fa.invesah.Text = "202.")
        Dim rijen = fa.adgv.RowCount
        Sluit(fa)
        Assert.Null(fout)
        ' Both inserted rows are expected to stay in the grid.
        Assert.Equal(2, rijen)
    End Sub
End Class
