''' <summary>
''' The depreciation run of F_activa ("Bereken afschrijvingen"): a disposal in the first year and
''' the VPB question asked during the run.
''' </summary>
Public Class AfschrijvingTests

    <Fact>
    Public Sub Desinvestering_InEersteJaar_SchrijftAfTotDeDesinvestering()
        FormTests.Register("2024", "2024")
        FormTests.Activum("0", "inventaris", "computer", "15-06-2024", 2400)
        ExecuteSQL("update activa set Dd_desinvest = '30-09-2024', Bedragdesinv = 1500")
        Dim fa = FormTests.OpenFActiva()
        fa.T_afsdatum.Text = "31-12-2024"
        MetAntwoord(Sub() fa.bt_ber_syrinex.PerformClick())
        ' 15-06 to 30-09 is 108 of 366 days of 20% of 2400, not the 200 days to 31-12.
        Assert.Equal("142", ExecuteSQLReturn("select syrinex from activa"))
        Assert.Equal("142", ExecuteSQLReturn("select syrinex_c from activa"))
        FormTests.Sluit(fa)
    End Sub

    <Fact>
    Public Sub VpbVraag_AntwoordJa_GeldtAlInDezeBerekening()
        FormTests.Register("2024", "2024")
        ExecuteSQL("update naw set vpb = NULL where id = 1")
        FormTests.Activum("1", "gebouwen", "pand", "01-01-2024", 250000)
        ExecuteSQL("insert into woz (middel, woz, jaar, eigengebruik, waarde_grond) values (1, 300000, '2024', 'J', 0)")
        Dim fa = FormTests.OpenFActiva()
        fa.T_afsdatum.Text = "31-12-2024"
        MetAntwoord(Sub() fa.bt_ber_syrinex.PerformClick(), DialogResult.OK,
                    Sub(f)
                        If TypeOf f IsNot vpb_plichtig Then Return
                        CType(f, vpb_plichtig).RBvpbJA.Checked = True
                        CType(f, vpb_plichtig).bt_ok.PerformClick()
                    End Sub)
        ' Answered Ja: the floor is the whole WOZ value of 300.000, above the cost, so the year's
        ' 50.000 goes to woz_cor (with the 50% floor of Nee it would be depreciated).
        Assert.Equal("0", ExecuteSQLReturn("select syrinex from activa"))
        Assert.Equal("50000", ExecuteSQLReturn("select woz_cor from activa"))
        FormTests.Sluit(fa)
    End Sub

    ''' <summary>
    ''' Closing book year 2006 (Open nieuw boekjaar): an asset bought after 2006 (filter 3) with an
    ''' empty disposal date gets book value 0 at 31-12-2006, and a type-3 asset in use for more than
    ''' ten years gets the new rate 0, not a negative one.
    ''' </summary>
    <Fact>
    Public Sub Boekjaar2006Afsluiten_LaterActivumBoekwaardeNul_EnGeenNegatiefNieuwPercentage()
        FormTests.Register("2006", "2006")
        FormTests.Activum("3", "gebouwen", "loods", "01-01-1995", 100000)
        FormTests.Activum("0", "inventaris", "kast", "15-01-2007", 800)
        ExecuteSQL("update activa set Dd_desinvest = ''")
        Dim fa = FormTests.OpenFActiva()
        MetAntwoord(Sub() fa.ME_OpenNieuwBoekjaar.PerformClick())
        Assert.Equal("2007", fa.T_jaar.Text)
        FormTests.Sluit(fa)
        ' loods: 100000 less the 20000 of 2006; twelve years in use, past the ten of type 3.
        Assert.Equal("80000", ExecuteSQLReturn("select bw31122006 from activa where middel = 'loods'"))
        Assert.Equal("0", ExecuteSQLReturn("select afsperc_nw from activa where middel = 'loods'"))
        Assert.Equal("0", ExecuteSQLReturn("select bw31122006 from activa where middel = 'kast'"))
    End Sub

    ''' <summary>
    ''' With VPB, own use in the 2019 WOZ row stays for a building in use on 1-1-2016 (first day of
    ''' the window 2016 to 2018), so half the WOZ value is the floor and the year is depreciated.
    ''' </summary>
    <Fact>
    Public Sub Woz2019_EigenGebruikBlijftBijIngebruikOp1Januari2016()
        FormTests.Register("2019", "2019")
        ExecuteSQL("update naw set vpb = 'J' where id = 1")
        FormTests.Activum("1", "gebouwen", "pand", "01-01-2016", 250000)
        ExecuteSQL("insert into woz (middel, woz, jaar, eigengebruik, waarde_grond) values (1, 300000, '2019', 'J', 0)")
        Dim fa = FormTests.OpenFActiva()
        fa.T_afsdatum.Text = "31-12-2019"
        Dim eigengebruik As String = ""
        MetAntwoord(Sub() fa.bt_ber_syrinex.PerformClick(), DialogResult.OK,
                    Sub(f)
                        If TypeOf f Is F_las_syrinex Then eigengebruik = ExecuteSQLReturn("select eigengebruik from woz")
                    End Sub)
        FormTests.Sluit(fa)
        ' Read when the report opens, after the calculation; floor 250000 - 150000 leaves room.
        Assert.Equal("J", eigengebruik)
        Assert.Equal("50000", ExecuteSQLReturn("select syrinex from activa"))
        Assert.Equal("0", ExecuteSQLReturn("select woz_cor from activa"))
    End Sub
End Class
