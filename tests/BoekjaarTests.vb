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
End Class
