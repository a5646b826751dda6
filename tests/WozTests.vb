''' <summary>
''' The WOZ values of a building through F_Woz and its dialogs F_woz_add and F_woz_edit.
''' </summary>
Public Class WozTests

    ''' <summary>
    ''' Amounts are stored as the Dutch culture reads them ("310000,50", "340.000", "350.000");
    ''' edit refuses "abc" and stays open.
    ''' </summary>
    <Fact>
    Public Sub Woz_BedragenZoalsGetypt_EnWijzigenWeigertTekst()
        FormTests.Register("2024", "2023")
        FormTests.Activum("1", "gebouwen", "pand", "01-02-2020", 100000)
        Dim fa = FormTests.OpenFActiva()
        Dim na_toevoegen As String = ""
        Dim open As Boolean
        MetAntwoord(Sub() fa.TB_woz.PerformClick(), DialogResult.Cancel,
                    Sub(f)
                        If TypeOf f IsNot F_Woz Then Return
                        Dim w = CType(f, F_Woz)
                        ' Each amount goes through its own F_woz_add; the checks below find the
                        ' first in 2024 and the second in 2025.
                        For Each bedrag In {"310000,50", "340.000"}
                            MetAntwoord(Sub() w.TS_addwoz.PerformClick(), DialogResult.Cancel,
                                        Sub(a)
                                            If TypeOf a IsNot F_woz_add Then Return
                                            CType(a, F_woz_add).Txt_woz.Text = bedrag
                                            CType(a, F_woz_add).ComboBox1.Text = "J"
                                            CType(a, F_woz_add).TB_toevoegen.PerformClick()
                                        End Sub)
                        Next
                        ' Read before the edit, so this shows how "340.000" was stored on adding:
                        ' the dot is read as the Dutch thousands separator, giving 340000.
                        na_toevoegen = ExecuteSQLReturn("select woz from woz where jaar = '2025'")
                        ' Row 0 is the latest year, 2025.
                        w.wozdgv.CurrentCell = w.wozdgv(0, 0)
                        MetAntwoord(Sub() w.TS_editwoz.PerformClick(), DialogResult.Cancel,
                                    Sub(e)
                                        If TypeOf e IsNot F_woz_edit Then Return
                                        Dim ed = CType(e, F_woz_edit)
                                        ed.Txt_woz.Text = "abc"
                                        ' First attempt with text that is no amount.
                                        ed.TB_toevoegen.PerformClick()
                                        ' Refused: nothing has told the dialog to close.
                                        open = ed.Visible And ed.DialogResult = DialogResult.None
                                        ' A valid amount then saves, replacing 340000 in 2025 with
                                        ' 350000.
                                        ed.Txt_woz.Text = "350.000"
                                        ed.TB_toevoegen.PerformClick()
                                    End Sub)
                    End Sub)
        Assert.Equal("340000", na_toevoegen)
        Assert.True(open)
        ' "310000,50" keeps its decimal comma and reads back without the trailing zero, as
        ' "310000,5".
        Assert.Equal("310000,5", ExecuteSQLReturn("select woz from woz where jaar = '2024'"))
        Assert.Equal("350000", ExecuteSQLReturn("select woz from woz where jaar = '2025'"))
        FormTests.Sluit(fa)
    End Sub
End Class
