''' <summary>
''' The Jet SQL that the code sends, as the Jet stand-in answers it on a register copied from
''' las.template, through general.vb's own functions; and a workbook read as excelimport reads it.
''' </summary>
Public Class JetTests

    ''' <summary>A register with three assets: disposed in 2017, in 2019, and not disposed.</summary>
    Private Shared Sub RegisterMetDrieActiva()
        NieuwRegister()
        For Each w In {"'2015', '01-07-2015', '01-07-2015', '15-03-2017'", "'2019', '31-12-2019', '31-12-2019', '31-12-2019'",
                       "'2020', '1-2-2020', '1-2-2020', ''"}
            ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, Dd_desinvest) values ('0', 'Inventaris', " & w & ")")
        Next
    End Sub

    <Fact>
    Public Sub Right_OpTekstEnOpDatumEnTegenKaalGetal()
        RegisterMetDrieActiva()
        ' Text against text (F_toets_bdmwaarde, F_activa.BerekeningenEnWeergave): '2019' >= '2018',
        ' '' and '2017' not.
        Assert.Equal("1", ExecuteSQLReturn("select count(id) from activa where RIGHT(Dd_desinvest, 4) >= '2018'"))
        ' Against a bare number Jet compares numbers (F_activa.Afschrijvingen's FillByWhere); as
        ' text any value would be greater.
        Assert.Equal("2", ExecuteSQLReturn("select count(id) from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= 2018) OR (Dd_desinvest = '')"))
        Assert.Equal("0", ExecuteSQLReturn("select count(id) from activa where RIGHT(Dd_desinvest, 4) > 2019"))
        ' On a DATETIME column Jet takes the right of the day-first date text (ctrl_woz).
        Assert.Equal("2019", ExecuteSQLReturn("select RIGHT(Investering, 4) from activa where middel = '2019'"))
        Assert.Equal("2", ExecuteSQLReturn("select count(id) from activa where RIGHT(Investering, 4) <= '2019'"))
    End Sub

    <Fact>
    Public Sub DagEerstDatum_DoorSqlGeschreven_LeestTerugAlsDiezelfdeDatum()
        RegisterMetDrieActiva()
        ' Editactiva writes the text of its date boxes into the DATETIME columns.
        ExecuteSQL("update activa set investering = '28-02-2018', ingebruik_c = '1-3-2018' where middel = '2019'")
        Dim dt = CreateDataTable("select Investering, Ingebruik, ingebruik_c, Dd_desinvest from activa order by id")
        Assert.Equal(GetType(Date), dt.Columns("Investering").DataType)
        Assert.Equal(GetType(String), dt.Columns("Dd_desinvest").DataType)
        Assert.Equal({New Date(2015, 7, 1), New Date(2018, 2, 28), New Date(2020, 2, 1)}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("Investering")))
        Assert.Equal(New Date(2019, 12, 31), dt.Rows(1)("Ingebruik"))
        Assert.Equal(New Date(2018, 3, 1), dt.Rows(1)("ingebruik_c"))
        Assert.Equal("31-12-2019", dt.Rows(1)("Dd_desinvest"))
    End Sub

    <Fact>
    Public Sub Top1_GeeftKolommenOokZonderRijen()
        NieuwRegister()
        ' DateFieldExist reads the column list with "Select TOP 1 *" from an empty table, adds
        ' the missing column and then finds it.
        Assert.False(DateFieldExist("opmerkingen", "datum", activapath))
        Assert.True(DateFieldExist("opmerkingen", "datum", activapath))
        Assert.True(existTable("edoc"))
        Assert.False(existTable("bestaatniet"))
    End Sub

    <Fact>
    Public Sub Werkmap_LeestBladMetKoppenAlsKolommen()
        Dim pad = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "import.xls")
        Dim import As New excelimport()
        Assert.Equal(pad, import.lees_excel(pad, "import$"))
        Dim dt As DataTable = import.DGV.DataSource
        Assert.Equal(3, dt.Rows.Count)
        Assert.Equal(17, dt.Columns.Count)
        Assert.Equal("Groep", dt.Columns(3).ColumnName)
        Assert.Equal(New Date(2017, 3, 15), dt.Rows(1)(5))
        Assert.Equal(32000.5, dt.Rows(2)(7))
        Assert.True(IsDBNull(dt.Rows(0)(15)))
        ' A sheet that is not there: lees_excel shows the error and answers "fout".
        MetAntwoord(Sub() Assert.Equal("fout", import.lees_excel(pad, "bestaatniet$")))
        import.Dispose()
    End Sub
End Class
