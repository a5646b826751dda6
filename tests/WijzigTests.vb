''' <summary>
''' Asset edits whose result lands on other rows or columns than the edited cells: a building's
''' group change in a later book year (F_Wijzig_item), the herwaardering flag in editactiva, and
''' the note year of a split asset.
''' </summary>
Public Class WijzigTests

    ''' <summary>
    ''' A building's new group moves its row in the sorted grid; its component still takes the
    ''' group and stays linked, and the building's WOZ row stays.
    ''' </summary>
    <Fact>
    Public Sub Wijzigen_GroepVanGebouwVerschuiftRij_OnderdeelGaatMeeEnWozBlijft()
        FormTests.Register("2025", "2024")
        FormTests.Activum("1", "gebouwen", "pand", "01-02-2024", 100000)
        FormTests.Activum("2", "gebouwen", "lift", "01-03-2024", 20000, "1")
        ExecuteSQL("insert into woz (middel, woz, jaar, eigengebruik, waarde_grond) values (1, 300000, '2025', 'N', 0)")
        Dim fa = FormTests.OpenFActiva()
        fa.adgv.CurrentCell = fa.adgv(3, fa.adgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value = "pand").Index)
        MetAntwoord(Sub() fa.TB_wijzig_activum.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_Wijzig_item Then Return
                        Dim w = CType(f, F_Wijzig_item)
                        w.T_groep.Text = "panden"
                        w.TB_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal("1", ExecuteSQLReturn("select gebouw from activa where middel = 'lift'"))
        Assert.Equal("panden", ExecuteSQLReturn("select groep from activa where middel = 'lift'"))
        Assert.Equal("1", ExecuteSQLReturn("select count(*) from woz"))
        FormTests.Sluit(fa)
    End Sub

    ''' <summary>
    ''' In the first book year (editactiva) the herwaardering flag is written and logged only when
    ''' it changed: ticked and unticked again is no change; ticked logs old value f.
    ''' </summary>
    <Fact>
    Public Sub Editactiva_Herwaardering_AlleenGewijzigdGelogdMetOudeWaarde()
        FormTests.Register("2024", "2024")
        FormTests.Activum("0", "inventaris", "bureau", "01-02-2024", 1200)
        Dim fa = FormTests.OpenFActiva()
        For Each vinkjes As Boolean() In {New Boolean() {True, False}, New Boolean() {True}}
            MetAntwoord(Sub() fa.TB_wijzig_activum.PerformClick(), DialogResult.Cancel,
                        Sub(f)
                            If TypeOf f IsNot editactiva Then Return
                            Dim e = CType(f, editactiva)
                            For Each v In vinkjes
                                e.Cbherw.Checked = v
                            Next
                            e.TB_toevoegen.PerformClick()
                        End Sub)
        Next
        Assert.Equal("c", ExecuteSQLReturn("select fc from activa"))
        Assert.Equal("1", ExecuteSQLReturn("select count(*) from log"))
        Assert.Equal("f", ExecuteSQLReturn("select oud from log where veld = 'herwaardering'"))
        FormTests.Sluit(fa)
    End Sub

    ''' <summary>
    ''' Splitting: the note year that splits writes by SQL into the original asset stays when
    ''' F_activa then saves the original's lowered amount.
    ''' </summary>
    <Fact>
    Public Sub Splitsen_OrigineelHoudtAantekeningsjaar()
        FormTests.Register("2025", "2024")
        FormTests.Activum("0", "inventaris", "computer", "15-06-2024", 2400)
        Dim fa = FormTests.OpenFActiva()
        fa.adgv.CurrentCell = fa.adgv(3, 0)
        MetAntwoord(Sub() fa.TBsplits.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot splits Then Return
                        Dim s = CType(f, splits)
                        s.TXTsplits.Text = "25"
                        s.BT_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal("1800", ExecuteSQLReturn("select aanschaf from activa where id = 1"))
        Assert.Equal("2025", ExecuteSQLReturn("select aantekening from activa where id = 1"))
        FormTests.Sluit(fa)
    End Sub
End Class
