''' <summary>
''' The depreciation run of F_activa ("Bereken afschrijvingen").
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
End Class
