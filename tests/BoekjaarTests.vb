''' <summary>
''' Other book years (vorig_boekjaar) and the settings of Extra > Instellingen (F_kolom).
''' </summary>
Public Class BoekjaarTests

    ''' <summary>
    ''' The archived year picked in vorig_boekjaar comes back as a path to that file (the folder
    ''' put before the listed name), which open_av then opens.
    ''' </summary>
    <Fact>
    Public Sub VorigBoekjaar_GekozenArchief_GeeftPadVanHetBestand()
        Dim pad = NieuwRegister("klant")
        File.Copy(pad, pad & "2024")
        Dim vj = Formulieren.vorig_boekjaar
        Dim antwoord As DialogResult
        MetAntwoord(Sub() antwoord = vj.ShowDialog(), DialogResult.Cancel,
                    Sub(f)
                        If f IsNot vj Then Return
                        vj.ListBox1.SelectedIndex = 0
                        vj.BT_ok.PerformClick()
                    End Sub)
        Assert.Equal(DialogResult.OK, antwoord)
        Assert.True(File.Exists(vj.Label2.Text), vj.Label2.Text)
    End Sub

    ''' <summary>
    ''' Opening Instellingen (F_kolom) shows the four stored column switches and keeps them, with
    ''' their columns in F_activa.
    ''' </summary>
    <Fact>
    Public Sub Instellingen_Openen_HoudtDeVierKolomInstellingen()
        FormTests.Register("2024", "2023")
        Dim ins = Global.mitaro.My.MySettings.Default
        ins.aantekening = True
        ins.document = True
        ins.kenmerk1 = True
        ins.kenmerk2 = True
        Dim fa = FormTests.OpenFActiva()
        Dim kolom = Formulieren.F_kolom
        Try
            MetAntwoord(Sub() kolom.ShowDialog(), DialogResult.Cancel)
            Assert.True(kolom.CBdocumenten.Checked And kolom.CBkenmerk1.Checked And kolom.CBkenmerk2.Checked)
            Assert.Equal({True, True, True, True}, {ins.aantekening, ins.document, ins.kenmerk1, ins.kenmerk2})
            Assert.True(fa.colfactuur.Visible And fa.colkenmerk1.Visible And fa.colkenmerk2.Visible)
        Finally
            kolom.Dispose()
            ins.aantekening = False
            ins.document = False
            ins.kenmerk1 = False
            ins.kenmerk2 = False
            FormTests.Sluit(fa)
        End Try
    End Sub

    ''' <summary>
    ''' An archived year (klant.las2024) opens read-only: the cumulative depreciation menu is off
    ''' (checked with no assets, where no row's CellEnter can turn it off), and an asset of the
    ''' shown year cannot be deleted.
    ''' </summary>
    <Fact>
    Public Sub Archief_AlleenLezen_GeenCumulatieveAfschrijvingenEnGeenVerwijderen()
        FormTests.Register("2024", "2023")
        File.Copy(activapath, activapath & "2024")
        activapath &= "2024"
        cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath & ""
        extensie = ".las2024"
        Try
            Dim fa = FormTests.OpenFActiva()
            Assert.False(fa.ME_CummulatieveAfschrijvingen.Enabled)
            FormTests.Sluit(fa)

            FormTests.Activum("0", "inventaris", "bureau", "01-03-2024", 1200)
            fa = FormTests.OpenFActiva()
            fa.adgv.CurrentCell = fa.adgv(3, 0)
            Assert.Equal("bureau", fa.adgv.CurrentRow.Cells(3).Value)
            Assert.False(fa.N_verw_activa.Enabled)
            FormTests.Sluit(fa)
        Finally
            extensie = ".las"
        End Try
    End Sub
End Class
