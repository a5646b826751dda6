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
End Class
