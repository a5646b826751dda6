''' <summary>
''' Checks building assets against a value limit and adjusts their depreciation when the form loads.
''' On load, a database count of buildings still held in the year of F_activa.T_jaar decides whether
''' to go on. If so, the form is hidden or maximized depending on F_kolom.Berekening_gebouw, and
''' then vul_gebouwen runs. vul_gebouwen reads rows of F_activa.adgv and WOZ data from
''' F_activa.wozdgv, copies them into DGV_bdmw and totals them per building in gb. It then caps or
''' moves the column 18 amounts in F_activa.adgv into column 24. Missing WOZ data is reported, and
''' Bt_controle.Text is set to "1".
''' </summary>
Public Class F_toets_bdmwaarde
    Private Sub vul_gebouwen()

        If syrinex_datum.Year < 2007 Then
            MsgBox("geen beperking")
            Me.Close()
        End If
        Dim gb_gw, gb_rd, gb_waarde, gb_id, check, reminderrij As Object
        Dim bedrag As Object
        Dim arr(0) As Object
        Dim gb_mdl As Object = 0
        Dim gb_syrinex As Object = 0
        Dim w As Object = 0
        Dim waarde_grond As Object = 0
        Dim WOZ_waarde As Object = 0
        Dim bwz As Object = 0
        Dim gb_afsvj As Object = 0
        ' jaar keeps its value from row to row, so a row with check "2" reports the year set by
        ' the last check "1" row, or 2007 if there was none.
        Dim jaar As Object = 2007
        Dim hr As Object = ""
        Dim datum As Date = "1-1-1900"
        Dim jaar_tec As Object = syrinex_datum.Year
        Dim y, aj, a As Integer
        Dim w_syrinex, w_afsvj, ber, j, akoop As Object
        Dim ir As Integer
        Dim nieuwe_rij As String()
        ' Ids from column 0 of rows whose column 1 is "1" and whose column 15 is not 3 go into arr
        ' from index 1, and y counts them; for example, two such rows give y = 2 and fill arr(1)
        ' and arr(2).
        For i = 0 To F_activa.adgv.Rows.Count - 1
            If F_activa.adgv.Rows(i).Cells(1).Value.ToString = "1" And F_activa.adgv.Rows(i).Cells(15).Value <> 3 Then
                y = y + 1
                ReDim Preserve arr(y)
                arr(y) = F_activa.adgv.Rows(i).Cells(0).Value.ToString
            End If
        Next
        'heeft dit object al redelijke waarde methodiek, dan niet meer berekenen'
        If y = 0 Then
            Bt_controle.Text = "0"
            Me.Close()
        End If
        ' Each grid row whose column 4 holds a collected id is grouped under that id, unless
        ' column 15 is "3" or column 25 is "c".
        For o = 1 To y
            For i = 0 To F_activa.adgv.Rows.Count - 1
                'bepalen of object hoofdgebouwengrond is en wel in Waardenverloop staat vermeld'
                If arr(o) = F_activa.adgv.Rows(i).Cells(4).Value.ToString _
                AndAlso F_activa.adgv.Rows(i).Cells(15).Value.ToString <> "3" And F_activa.adgv.Rows(i).Cells(25).Value.ToString <> "c" Then
                    gb_id = F_activa.adgv.Rows(i).Cells(0).Value.ToString
                    gb_rd = F_activa.adgv.Rows(i).Cells(3).Value.ToString
                    gb_gw = F_activa.adgv.Rows(i).Cells(7).Value.ToString
                    ' gb_syrinex is column 18 plus column 16 and gb_afsvj is column 16 alone, so
                    ' their difference later equals column 18.
                    gb_syrinex = (F_activa.adgv.Rows(i).Cells(18).Value + F_activa.adgv.Rows(i).Cells(16).Value)
                    gb_afsvj = F_activa.adgv.Rows(i).Cells(16).Value
                    gb_waarde = F_activa.adgv.Rows(i).Cells(4).Value.ToString
                    check = F_activa.adgv.Rows(i).Cells(1).Value.ToString
                    gb_mdl = F_activa.adgv.Rows(i).Cells(10).Value.ToString
                    reminderrij = i
                    If check = "1" Then
                        'bepalen of er voor het bouwjaar bekend is, en welke jaren aan de voorwaarden voldoen'
                        datum = F_activa.adgv.Rows(i).Cells(6).Value
                        ' The date in column 6 picks the restriction year: after 1-1-2004 up to
                        ' 1-1-2005 gives 2008, the next year 2009, the rest of 2006 gives 2010,
                        ' and 2007 or later, or before 2004, gives 2007; for example, 15-3-2005
                        ' gives 2009, while exactly 1-1-2004 meets no test and keeps the previous
                        ' jaar.
                        If datum > "1-1-2004" And datum <= "1-1-2005" Then
                            jaar = 2008
                        End If
                        If datum > "1-1-2005" And datum <= "1-1-2006" Then
                            jaar = 2009
                        End If
                        If datum > "1-1-2006" And datum < "1-1-2007" Then
                            jaar = 2010
                        End If
                        If datum >= "1-1-2007" Then
                            jaar = 2007
                        End If
                        If datum < "1-1-2004" Then
                            jaar = 2007 'gaat pas in vanaf 2004
                        End If
                        bwz = 0
                        WOZ_waarde = 0
                        hr = ""
                        'bepalen van WOZ_waarde en WOZ-waarde Grond'
                        F_activa.adgv.CurrentCell = F_activa.adgv(3, reminderrij)
                        ' The WOZ row must match both the id in W_middel and the syrinex year; if
                        ' several match, the last one wins, and if none match, bwz and WOZ_waarde
                        ' stay 0; with eigengebruik "J" only half the woz counts, so 300000 gives
                        ' 150000.
                        For aj = 0 To F_activa.wozdgv.Rows.Count - 1
                            If arr(o) = F_activa.wozdgv.Rows(aj).Cells("W_middel").Value.ToString _
                            And jaar_tec = F_activa.wozdgv.Rows(aj).Cells("jaar").Value.ToString Then
                                WOZ_waarde = jaar_tec
                                waarde_grond = F_activa.wozdgv.Rows(aj).Cells("Waarde_grond").Value.ToString
                                hr = F_activa.wozdgv.Rows(aj).Cells("eigengebruik").Value.ToString
                                If F_activa.wozdgv.Rows(aj).Cells("eigengebruik").Value.ToString = "J" Then
                                    bwz = (F_activa.wozdgv.Rows(aj).Cells("woz").Value * 0.5)
                                Else
                                    bwz = (F_activa.wozdgv.Rows(aj).Cells("woz").Value)
                                End If
                            End If
                        Next
                    End If
                    ' The values fill the cells of DGV_bdmw by position, and reminderrij becomes
                    ' the B_rij row index that the later steps use to write back into
                    ' F_activa.adgv.
                    If check = "1" Or check = "2" Then
                        nieuwe_rij = New String() {check, gb_id, gb_rd, gb_gw, gb_syrinex, gb_afsvj, reminderrij, w, waarde_grond, WOZ_waarde, bwz, gb_waarde, jaar, hr, gb_mdl}
                        DGV_bdmw.Rows.Add(nieuwe_rij)
                    End If
                End If
            Next i
        Next

        ' Columns per building: 1 id, 2 syrinex total, 3 prior-year total, 4 land value, 5 WOZ year, 6
        ' WOZ base, 7 row, 8 cost total, 9 restriction year, 10 hir total; row 0 is unused, like
        ' arr(0).
        Dim gb(y, 10) As Object
        Dim ber1 As Object = 0
        Dim aj2 As Object = 0
        Dim aj3 As Object = 0
        Dim eg As Object = 0
        Dim bj2 As Object = 0
        ' For building p, the syrinex, afsvj, aanschaf and hir amounts are summed over its rows;
        ' land, year and WOZ come from the last matching row, and row and restriction year come
        ' from the row whose B_avs is "1".
        For p = 1 To y
            'bepalen van samengestelde hoofdgebouwen'
            For a = 0 To DGV_bdmw.Rows.Count - 1
                If arr(p) = DGV_bdmw.Rows(a).Cells("B_gebouw").Value.ToString Then
                    gb(p, 1) = DGV_bdmw.Rows(a).Cells("B_gebouw").Value.ToString
                    gb(p, 2) = Val(gb(p, 2)) + DGV_bdmw.Rows(a).Cells("B_syrinex").Value
                    gb(p, 3) = Val(gb(p, 3)) + DGV_bdmw.Rows(a).Cells("B_afsvj").Value
                    gb(p, 4) = DGV_bdmw.Rows(a).Cells("B_grond").Value
                    gb(p, 5) = DGV_bdmw.Rows(a).Cells("B_jaar").Value.ToString
                    gb(p, 6) = DGV_bdmw.Rows(a).Cells("B_woz").Value
                    If DGV_bdmw.Rows(a).Cells("B_avs").Value.ToString = "1" Then
                        gb(p, 7) = DGV_bdmw.Rows(a).Cells("B_rij").Value
                        gb(p, 9) = DGV_bdmw.Rows(a).Cells("B_beperkingsjaar").Value
                    End If
                    gb(p, 8) = Val(gb(p, 8)) + DGV_bdmw.Rows(a).Cells("B_aanschaf").Value
                    gb(p, 10) = Val(gb(p, 10)) + DGV_bdmw.Rows(a).Cells("B_hir").Value
                End If
            Next
            w_syrinex = Val(gb(p, 2))
            w_afsvj = Val(gb(p, 3))
            aj2 = w_syrinex - w_afsvj
            j = Val(gb(p, 8))
            ber = j - (w_afsvj) - Val(gb(p, 10))
            ' bedrag is the cost plus land minus the WOZ base and hir, with afsvj as its floor;
            ' for example, aanschaf 400000, grond 50000, woz 200000 and hir 20000 give 230000,
            ' which stays above an afsvj of 200000.
            bedrag = j + Val(gb(p, 4)) - Val(gb(p, 6)) - Val(gb(p, 10))
            If bedrag < w_afsvj Then bedrag = w_afsvj
            If w_syrinex > bedrag Then
                If w_afsvj > 0 Then
                    If w_syrinex < w_afsvj Then
                        w_syrinex = w_afsvj
                    Else
                        w_syrinex = bedrag
                    End If
                Else
                    w_syrinex = bedrag
                End If
            Else
                w_syrinex = w_syrinex
            End If

            'bepalen van 20% beperking en samenstelling bijbehorend bedrag'
            'hierbij gekeken naar cumulatieve halveringsregel'
            'bijbehorende waardeverminderingen leegtrekken'
            If gb(p, 9) <= syrinex_datum.Year Then
                eg = 0
                bj2 = 0
                ' aj3 works out to bedrag minus the afsvj total, which is the room left for this
                ' year's depreciation; the floor on bedrag keeps it at zero or above.
                ber1 = bedrag - (Val(gb(p, 2)))
                aj3 = aj2 + ber1
                ' bj2 0 (no depreciation this year, or eg of 100 or more) changes nothing, 1 (no
                ' room left) moves all of column 18 into column 24, and 2 (partial room) scales
                ' column 18 down.
                If aj2 = 0 Then
                    bj2 = 0
                Else
                    If aj3 = 0 Then
                        bj2 = 1
                    Else
                        ' eg is the allowed share of this year's depreciation, in percent; afsvj
                        ' 200000, syrinex 260000 and bedrag 230000 give aj2 60000, aj3 30000 and eg
                        ' 50.
                        eg = (aj3) / (aj2 / 100)
                        If eg < 100 Then
                            bj2 = 2
                        End If
                    End If
                End If
                ' The WOZ base and eigengebruik are written back only to rows of this building
                ' whose gb_gw cell is "1".
                For o = 0 To DGV_bdmw.Rows.Count - 1
                    If arr(p) = DGV_bdmw.Rows(o).Cells("B_gebouw").Value.ToString AndAlso F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells("gb_gw").Value.ToString = "1" Then
                        F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells("wozwaarde").Value = DGV_bdmw.Rows(o).Cells("B_woz").Value
                        F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells("belegging").Value = DGV_bdmw.Rows(o).Cells("B_eigengebruik").Value
                    End If
                Next

                Select Case bj2

                    Case 0
                    Case 1
                        For o = 0 To DGV_bdmw.Rows.Count - 1
                            If arr(p) = DGV_bdmw.Rows(o).Cells("B_gebouw").Value.ToString Then
                                ' The full amount in column 18 goes to column 24 before column 18
                                ' is zeroed; swapping these two lines would lose the amount.
                                F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(24).Value = F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value
                                F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value = 0
                            End If
                        Next
                    Case 2
                        akoop = 0
                        For o = 0 To DGV_bdmw.Rows.Count - 1
                            If arr(p) = DGV_bdmw.Rows(o).Cells("B_gebouw").Value.ToString Then
                                ' Empty column 18 cells are skipped, so the multiplication never
                                ' sees an empty value.
                                If Not String.IsNullOrEmpty(F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value.ToString) Then

                                    ' akoop keeps the old column 18 amount so that the part cut
                                    ' off can go to column 24; for example, 12000 with eg 50
                                    ' leaves 6000 in 18 and puts 6000 in 24, rounded to two
                                    ' decimals.
                                    akoop = F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value
                                    F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value = Decimal.Round(CDec((F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value * eg) / 100), 2)
                                    F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(24).Value = akoop - F_activa.adgv.Rows(DGV_bdmw.Rows(o).Cells("B_rij").Value).Cells(18).Value
                                End If
                            End If
                        Next
                End Select
            End If
        Next p
        ' A building with a zero WOZ year, or a WOZ base stored as "0", gets a message naming the
        ' year and the id, and Bt_controle.Text becomes "1".
        For i = 1 To y
            If (Val(gb(i, 5)) = 0) Or (gb(i, 6) = "0") Then
                MsgBox("woz regel ontbreekt of is incompleet" & vbCrLf & "jaar: " & jaar_tec & vbCrLf & "middel: " & gb(i, 1))
                Bt_controle.Text = "1"
            End If
        Next
        ' With the checkbox off, the form has been hidden since load, so it clears its rows and
        ' closes; with it on, the grid stays on screen.
        If F_kolom.Berekening_gebouw.Checked = False Then
            For ir = 0 To DGV_bdmw.Rows.Count
                DGV_bdmw.Rows.Clear()
            Next
            Me.Close()
        End If
    End Sub
    Private Sub F_toets_bdmwaarde_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing on close means each load of the form starts with an empty DGV_bdmw.
        For i = 0 To DGV_bdmw.Rows.Count
            DGV_bdmw.Rows.Clear()
        Next
    End Sub

    Private Sub F_toets_bdmwaarde_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Bt_controle.Text = "0"
        ' The count takes gb_gw '1' rows whose Dd_desinvest is empty, null, or ends in a
        ' four-character year at or after T_jaar; the four-character years compare as text in the
        ' same order as numbers, and a count of zero closes the form before vul_gebouwen runs.
        If Val(ExecuteSQLReturn("select count(id) from activa where gb_gw = '1' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(F_activa.T_jaar.Text) & "')")) = 0 Then Me.Close() : Exit Sub
        If F_kolom.Berekening_gebouw.Checked = False Then
            ' With the checkbox off, hiding and minimizing let the check run without the form
            ' being seen.
            Me.Hide()
            Me.Visible = False
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.Show()
            Me.Visible = True
            Me.WindowState = FormWindowState.Maximized
        End If
        vul_gebouwen()
    End Sub

    Private Sub Bt_close_Click(sender As System.Object, e As System.EventArgs) Handles Bt_close.Click
        ' Dispose follows Close, so the form's controls are released as well.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
