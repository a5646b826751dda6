''' <summary>
''' The register through lasDataSet and its table adapters, on a copy of las.template, as F_activa
''' and F_verw_desinv use them.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' A fresh register for book year 2020 (vpb answered, so no question opens) holding one asset
    ''' added by SQL, with the globals set as amenu's open path sets them.
    ''' </summary>
    Private Shared Sub RegisterMetActivum()
        NieuwRegister("klant")
        ExecuteSQL("update NAW set naam = 'klant', jaar = '2020', boekjaar1 = '2020', afsdatum = '31-12-2020', methode = 'aw-rw', vpb = 'N' where id = 1")
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, fc) " _
                   & "values ('0', 'inventaris', 'bureau', '01-03-2020', '01-03-2020', '01-03-2020', 1200, 20, 20, 'f')")
        extensie = ".las"
        grondslag = lees_nawveld(activapath, "methode")
    End Sub

    <Fact>
    Public Sub FActiva_BewaartBijSluitenOpIdNaWijzigingDoorSQL()
        RegisterMetActivum()
        Dim fa = Formulieren.F_activa
        fa.Show()
        Assert.Equal(New Date(2020, 3, 1), fa.adgv.Rows(0).Cells(29).Value)

        ' A column changed by SQL and mirrored into the row (as Factuur does) leaves the row's
        ' original values behind the database; closing still saves the edit, found by id.
        ExecuteSQL("update activa set factuur = '1'")
        fa.adgv.Rows(0).Cells("factuur").Value = "1"
        fa.adgv.Rows(0).Cells(3).Value = "bureaustoel"
        MetAntwoord(Sub() fa.Close())
        Assert.Equal("bureaustoel", ExecuteSQLReturn("select middel from activa"))
        Assert.Equal("1", ExecuteSQLReturn("select factuur from activa"))
    End Sub

    <Fact>
    Public Sub FVerwDesinv_BiedtDesinvesteringenTotVorigJaarEnVerwijdert()
        RegisterMetActivum()
        For Each datum In {"31-12-2018", "15-06-2019", "01-01-2020", ""}
            ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, Aanschaf, Dd_desinvest) " _
                       & "values ('0', 'inventaris', 'weg " & datum & "', '01-01-2015', '01-01-2015', 100, '" & datum & "')")
        Next

        ' Book year 2020: disposals of 2019 and before are offered, not those of 2020 or none.
        Dim fv = Formulieren.F_verw_desinv
        fv.Show()
        Dim getoond = fv.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString).ToList()
        Assert.Equal({"weg 15-06-2019", "weg 31-12-2018"}, getoond.OrderBy(Function(m) m))

        ' Removing one and closing deletes that asset alone.
        fv.DataGridView2.ClearSelection()
        fv.DataGridView2.Rows(getoond.IndexOf("weg 31-12-2018")).Selected = True
        fv.Bt_verw_regel.PerformClick()
        MetAntwoord(Sub() fv.Close())
        Assert.Equal("0", ExecuteSQLReturn("select count(*) from activa where middel = 'weg 31-12-2018'"))
        Assert.Equal("4", ExecuteSQLReturn("select count(*) from activa"))
    End Sub
End Class
