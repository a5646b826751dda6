''' <summary>
''' amenu's open path: a register picked in the data folder opens in F_activa.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub OpenAv_OpentRegisterInFActiva()
        ' NieuwRegister returns the register's path, which is used below for the backup file and
        ' the connection string.
        Dim pad = NieuwRegister("klant")
        ExecuteSQL("insert into activa (gb_gw, Groep, Middel, Investering, Ingebruik, ingebruik_c, Aanschaf, Afschperc, syrinex_p_c, fc) values ('0', 'inventaris', 'bureau', '01-03-2020', '01-03-2020', '01-03-2020', 1200, 20, 20, 'f')")
        ' Cleared so that the check on cnnString proves open_av set it to the opened register.
        cnnString = ""
        ' Stays -1 if F_activa never appears, which fails the row count.
        Dim rijen As Integer = -1
        Dim titel As String = ""
        MetAntwoord(Sub() Formulieren.amenu.open_av(), DialogResult.OK,
                    Sub(f)
                        If TypeOf f Is F_activa Then
                            rijen = Formulieren.F_activa.adgv.RowCount
                            titel = f.Text
                        End If
                    End Sub)
        Assert.Equal(1, rijen)
        Assert.Contains("klant", titel)
        Assert.Equal(".las", extensie)
        ' The backup is the register path with "bak" appended, so a path ending in klant.las has a
        ' copy ending in klant.lasbak.
        Assert.True(File.Exists(pad & "bak"))
        Assert.Contains(pad, cnnString)
    End Sub

    <Fact>
    Public Sub OpenAv_AfsluitenZonderOpslaanZetKopieTerug()
        Dim pad = NieuwRegister("klant")
        MetAntwoord(Sub() Formulieren.amenu.open_av(), DialogResult.Abort,
                    Sub(f)
                        ' The change is made while F_activa is open, and the form is answered with
                        ' Abort, so the check below shows whether the change survived.
                        If TypeOf f Is F_activa Then ExecuteSQL("update naw set naam = 'gewijzigd' where id = 1")
                    End Sub)
        Assert.NotEqual("gewijzigd", ExecuteSQLReturn("select naam from naw where id = 1"))
    End Sub

    ''' <summary>
    ''' Escape in the new-register dialog (nw_activa) cancels: the dialog closes without a register
    ''' file, even with every field filled in.
    ''' </summary>
    <Fact>
    Public Sub NieuweActivastaat_EscapeAnnuleert_MaaktGeenBestand()
        Dim map = Path.GetDirectoryName(NieuwRegister())
        ' datalokatie points at the test register's folder, the folder in which a saved nieuw.las
        ' is looked for below.
        mitaro.My.MySettings.Default.datalokatie = map
        Dim uitkomst As DialogResult
        MetAntwoord(Sub() uitkomst = Formulieren.nw_activa.ShowDialog(), DialogResult.OK,
                    Sub(f)
                        If Not TypeOf f Is nw_activa Then Return
                        Dim n = CType(f, nw_activa)
                        n.TXTnaam.Text = "Nieuwe klant"
                        n.TXTbestand.Text = "nieuw"
                        n.TXTboekjaar.Text = "2024"
                        ' OnKeyDown is protected, so reflection raises the Escape key; the inner
                        ' MetAntwoord answers anything shown meanwhile.
                        MetAntwoord(Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(n, {New KeyEventArgs(Keys.Escape)}))
                    End Sub)
        ' Cancel here shows that Escape set the result and not the outer OK answer.
        Assert.Equal(DialogResult.Cancel, uitkomst)
        Assert.False(File.Exists(Path.Combine(map, "nieuw.las")))
    End Sub
End Class
