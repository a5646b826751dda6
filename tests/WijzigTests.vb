''' <summary>
''' Asset edits whose result lands on other rows or columns than the edited cells: a building's
''' group change in a later book year (F_Wijzig_item), the log and disposal date of editactiva, and
''' the split of an asset.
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
    ''' it changed: ticked and unticked again is no change; ticked logs old value f. A save refused
    ''' for its date order logs nothing, and a cleared disposal date is stored as NULL.
    ''' </summary>
    <Fact>
    Public Sub Editactiva_AlleenOpgeslagenWijzigingGelogdMetOudeWaarde_GeleegdeDesinvesteringsdatumIsNull()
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

        Dim meldingen As New List(Of String)
        Dim wijzig = Sub(invullen As Action(Of editactiva))
                         MetAntwoord(Sub() fa.TB_wijzig_activum.PerformClick(), DialogResult.Cancel,
                                     Sub(f)
                                         If TypeOf f IsNot editactiva Then Return
                                         invullen(CType(f, editactiva))
                                         FormTests.Klik(CType(f, editactiva).TB_toevoegen, meldingen)
                                     End Sub)
                     End Sub
        wijzig(Sub(e)
                   e.Txtavs.Text = "3"
                   e.Txtdatinvest.Text = "01-03-2024"
               End Sub)
        Assert.Equal({"De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum"}, meldingen)
        Assert.Equal("1", ExecuteSQLReturn("select count(*) from log"))
        wijzig(Sub(e) e.Txtdatdes.Text = "30-09-2024")
        wijzig(Sub(e) e.Txtdatdes.Text = "")
        Assert.Equal("1", ExecuteSQLReturn("select count(*) from activa where Dd_desinvest is null"))
        FormTests.Sluit(fa)
    End Sub

    ''' <summary>
    ''' Splitting: the note year that splits writes by SQL into the original asset stays when
    ''' F_activa then saves the original's lowered amount. A percentage with a decimal comma splits
    ''' by that percentage, and a failed save of the new row changes nothing.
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
                        s.TXTsplits.Text = "37,5"
                        s.BT_toevoegen.PerformClick()
                    End Sub)
        Assert.Equal("1500", ExecuteSQLReturn("select aanschaf from activa where id = 1"))
        Assert.Equal("2025", ExecuteSQLReturn("select aantekening from activa where id = 1"))

        ' When the split-off row cannot be saved, the original keeps its amount and gets no note.
        ExecuteSQL("create trigger vol before insert on activa begin select raise(abort, 'vol'); end")
        fa.adgv.CurrentCell = fa.adgv(3, fa.adgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = 1).Index)
        MetAntwoord(Sub() fa.TBsplits.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot splits Then Return
                        CType(f, splits).TXTsplits.Text = "50"
                        MetAntwoord(Sub() CType(f, splits).BT_toevoegen.PerformClick())
                    End Sub)
        FormTests.Sluit(fa)
        Assert.Equal("1500", ExecuteSQLReturn("select aanschaf from activa where id = 1"))
        Assert.Equal("2", ExecuteSQLReturn("select count(*) from opmerkingen"))
    End Sub
End Class
