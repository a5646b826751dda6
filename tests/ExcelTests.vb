''' <summary>
''' The jobs that go through Excel: the import of a register from a workbook (excelimport) and the
''' period journal that periodeafs writes into a workbook, read back from the Excel window.
''' </summary>
Public Class ExcelTests

    ''' <summary>The cells of one sheet as the Excel window shows them, (row, column) from 1.</summary>
    Private Shared Function Blad(naam As String) As Object(,)
        Application.DoEvents()
        Dim venster = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Namespace = "Microsoft.Office.Interop.Excel")
        Dim pagina = CType(venster.Controls(0), TabControl).TabPages.Cast(Of TabPage)().Single(Function(p) p.Text = naam)
        Dim grid = CType(pagina.Controls(0), DataGridView)
        Dim cellen(grid.RowCount, grid.ColumnCount) As Object
        For r = 1 To grid.RowCount
            For k = 1 To grid.ColumnCount
                cellen(r, k) = grid.Rows(r - 1).Cells(k - 1).Value
            Next
        Next
        Return cellen
    End Function

    Private Shared Sub SluitExcel()
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(v) v.GetType().Namespace = "Microsoft.Office.Interop.Excel").ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub Excelimport_OpslaanMaaktNieuwRegisterMetDeRijen()
        Dim map = Path.GetDirectoryName(NieuwRegister())
        mitaro.My.MySettings.Default.datalokatie = map
        excelpath = Path.Combine(map, "import.xls")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "import.xls"), excelpath)
        sheetname = "import$"
        Dim gelezen = -1
        Dim uitkomst As DialogResult
        ' Every click that opens a dialog gets its own MetAntwoord: the outer one waits for it.
        MetAntwoord(Sub() uitkomst = Formulieren.excelimport.ShowDialog(), DialogResult.OK,
                    Sub(f)
                        If Not TypeOf f Is excelimport Then Return
                        gelezen = Formulieren.excelimport.DGV.RowCount
                        MetAntwoord(Sub() Formulieren.excelimport.BTopslaan.PerformClick(), DialogResult.OK,
                                    Sub(g)
                                        If Not TypeOf g Is nw_activa Then Return
                                        Formulieren.nw_activa.TXTnaam.Text = "Geimporteerd"
                                        Formulieren.nw_activa.TXTbestand.Text = "geimporteerd"
                                        Formulieren.nw_activa.TXTboekjaar.Text = "2019"
                                        MetAntwoord(Sub() Formulieren.nw_activa.TB_aanmaken.PerformClick())
                                    End Sub)
                    End Sub)
        Assert.Equal(DialogResult.OK, uitkomst)
        Assert.Equal(3, gelezen)
        Assert.Equal(Path.Combine(map, "geimporteerd.las"), activapath.Replace("\", "/"))
        Assert.Equal("3", ExecuteSQLReturn("select count(*) from activa"))
        ' Gebouw numbers the rows in the order of their investment date.
        Assert.Equal("1,2,3", ExecuteSQLReturn("select group_concat(gebouw) from (select gebouw from activa order by investering)"))
        ' A disposal date is stored as its date text alone, without the time part.
        Assert.Equal("30-9-2021", ExecuteSQLReturn("select dd_desinvest from activa where groep = 'Vervoermiddelen'"))
        ' In import mode the year entered is the last one booked: the register starts a year later.
        Assert.Equal("2020", ExecuteSQLReturn("select jaar from NAW where id = 1"))
        Assert.Equal("2019", ExecuteSQLReturn("select importjaar from NAW where id = 1"))
    End Sub

    <Fact>
    Public Sub Periodeafs_ExcelToontDeBerekendeJournaalbladen()
        NieuwRegister("klant")
        ExecuteSQL("update NAW set naam = 'klant', jaar = '2020', boekjaar1 = '2020', afsdatum = '31-12-2020', methode = 'aw-rw', vpb = 'N' where id = 1")
        ' The car is written off fiscally only (0% commercial) and has no ledger accounts.
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, fc) " _
                   & "values ('0', 'inventaris', 'bureau', '01-01-2020', '01-01-2020', '01-01-2020', 1200, 20, 20, 'f')")
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, fc) " _
                   & "values ('0', 'auto', 'bestelauto', '01-01-2020', '01-01-2020', '01-01-2020', 20000, 20, 0, 'f')")
        ExecuteSQL("insert into grtbk (groep, vw, vwoms, bal, baloms) values ('inventaris', '4000', 'afschr. inventaris', '0200', 'inventaris')")
        extensie = ".las"
        grondslag = lees_nawveld(activapath, "methode")
        Formulieren.F_activa.Show()
        Dim fisc As Object(,) = Nothing, com As Object(,) = Nothing
        Dim berekend As New List(Of per_syrinex)
        Try
            Formulieren.periodeafs.Show()
            Formulieren.periodeafs.DTPv.Value = New Date(2020, 4, 1)
            Formulieren.periodeafs.DTPt.Value = New Date(2020, 6, 30)
            ' Start tells that without a licence printing is off: that message is answered.
            MetAntwoord(Sub() Formulieren.periodeafs.BTberekening.PerformClick())
            Formulieren.periodeafs.BTexcel.PerformClick()
            berekend.AddRange(Formulieren.periodeafs.a.Cast(Of per_syrinex))
            fisc = Blad("Per_syrinex_fiscaal")
            com = Blad("Per_syrinex_commercieel")
        Finally
            SluitExcel()
            Formulieren.periodeafs.Close()
            MetAntwoord(Sub() Formulieren.F_activa.Close())
        End Try

        Dim auto = berekend.Single(Function(p) p.groep = "auto"), inv = berekend.Single(Function(p) p.groep = "inventaris")
        Assert.True(inv.saldo > 0 AndAlso auto.saldo > 0 AndAlso inv.saldoc > 0)
        Assert.Equal(0.0, auto.saldoc)

        ' Fiscal: both groups, totals a blank row lower, then the journal, two lines a group.
        Assert.Equal("klant", fisc(1, 1))
        Assert.Equal("2020  (fiscaal)", fisc(2, 1))
        Assert.Equal({"auto", auto.periode1, auto.periode2, auto.saldo}, Rij(fisc, 8))
        Assert.Equal({"inventaris", inv.periode1, inv.periode2, inv.saldo}, Rij(fisc, 9))
        Assert.Equal({"Totalen", auto.periode1 + inv.periode1, auto.periode2 + inv.periode2, auto.saldo + inv.saldo}, Rij(fisc, 11))
        Assert.Equal("Journaalpost", fisc(14, 1))
        Assert.Equal({"4000 afschr. inventaris", inv.saldo}, {fisc(19, 1), fisc(19, 2)})
        Assert.Equal({"aan 0200 inventaris", inv.saldo}, {fisc(20, 1), fisc(20, 3)})

        ' Commercial: the car has no period amount, so it has no line.
        Assert.Equal("2020  (commerciëel)", com(2, 1))
        Assert.Equal({"inventaris", inv.periode1c, inv.periode2c, inv.saldoc}, Rij(com, 8))
        Assert.Equal({"Totalen", inv.periode1c, inv.periode2c, inv.saldoc}, Rij(com, 10))
        Assert.Equal({"4000 afschr. inventaris", inv.saldoc}, {com(15, 1), com(15, 2)})
        Assert.Null(com(17, 1))
    End Sub

    Private Shared Function Rij(blad As Object(,), r As Integer) As Object()
        Return {blad(r, 1), blad(r, 2), blad(r, 3), blad(r, 4)}
    End Function
End Class
