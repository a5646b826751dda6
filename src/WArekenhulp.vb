''' <summary>
''' Form that works out a combined depreciation percentage for one asset. It fills its inputs from
''' either the add or the edit item form, chosen by general.wie_kiest. It adds a WA amount (capped
''' at 50%) to an afs amount (capped at 20%). The afs amount is prorated by the days the asset is in
''' use in the year from F_activa.T_jaar. The result is written back to the same source form when
''' confirmed.
''' </summary>
Public Class WArekenhulp

    Friend grondslag As Double
    Friend jaardagen As Double
    Friend deeldagen As Double

    Friend aanschaf As String
    Friend rw As String
    Friend hir As String


    Private Sub WArekenhulp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.F1
                Try

                    'Geef de volledige url op
                    Process.Start("http://www.helpsite.example/drupal/Faq/A48")

                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
        End Select
    End Sub

    Private Sub WArekenhulp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
    End Sub
    Private Sub init()

        ' An unmatched wie_kiest leaves the input boxes as they were; the outputs are still reset
        ' to "0".
        Select Case general.wie_kiest
            Case "add_item"
                Me.Label5.Text = F_Add_item.T_middel.Text
                Me.TXTinvestering.Text = F_Add_item.T_bedr_invest.Text
                Me.TXTingebruik.Text = F_Add_item.T_dd_ingebr.Text
                Me.TXTrw.Text = F_Add_item.T_restwrd.Text
                Me.TXThir.Text = F_Add_item.T_hir.Text
            Case "wijzig_item"
                Me.Label5.Text = F_Wijzig_item.Label1.Text
                Me.TXTinvestering.Text = F_Wijzig_item.T_bedr_invest.Text
                Me.TXTingebruik.Text = F_Wijzig_item.T_dd_ingebr.Text
                Me.TXTrw.Text = F_Wijzig_item.T_restwrd.Text
                Me.TXThir.Text = F_Wijzig_item.T_hir.Text
        End Select
        Me.TXTafsbedrag.Text = "0"
        Me.TXTwabedrag.Text = "0"
        Me.TXTtotaal.Text = "0"
        Me.TXTberekendperc.Text = "0"
        If IsNumeric(Me.TXTwa.Text) And Val(Me.TXTwa.Text) <= 50 Then
            Me.BTbereken.Enabled = True
        Else
            Me.BTbereken.Enabled = False
        End If
    End Sub

    Private Sub TXTwa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTwa.KeyPress

        ' With general.duizendtal set, a typed period becomes a comma, keeping the decimal
        ' separator consistent with the amount parsing in berekening.
        If general.duizendtal = True Then
            If e.KeyChar = "." Then e.KeyChar = ","c
        End If
    End Sub

    ''' <summary>
    ''' Handles both boxes, so the button is enabled only when both checks pass; the second check
    ''' reuses the first result through BTbereken.Enabled.
    ''' </summary>
    Private Sub TXTwa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTafs.TextChanged, TXTwa.TextChanged
        If IsNumeric(Me.TXTwa.Text) And Val(Me.TXTwa.Text) <= 50 Then
            Me.BTbereken.Enabled = True
        Else
            Me.BTbereken.Enabled = False
        End If
        If IsNumeric(Me.TXTafs.Text) And Val(Me.TXTafs.Text) <= 20 And Me.BTbereken.Enabled Then
            Me.BTbereken.Enabled = True
        Else
            Me.BTbereken.Enabled = False
        End If
    End Sub

    Private Sub BTbereken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTbereken.Click
        ' Only the WA value is rechecked here; an invalid one is reset to 50 and selected instead
        ' of being computed.
        If IsNumeric(Me.TXTwa.Text) = False Or Val(Me.TXTwa.Text) > 50 Then
            Me.TXTwa.Text = "50"
            Me.TXTwa.SelectAll()
            Me.TXTwa.Focus()
        Else
            berekening()
        End If
    End Sub

    Private Sub berekening()
        ' Reloads the inputs from the source form first, so results always use its current values.
        Call init()
        '####### format goed maken van bedragen #######
        aanschaf = Replace(Me.TXTinvestering.Text, ".", "")
        ' Val only reads a period as decimal point, so thousands periods are dropped and the comma
        ' swapped: "1.250,50" becomes "1250.50", giving 1250.5.
        aanschaf = Replace(aanschaf, ",", ".")
        hir = Replace(Me.TXThir.Text, ".", "")
        hir = Replace(hir, ",", ".")
        rw = Replace(Me.TXTrw.Text, ".", "")
        rw = Replace(rw, ",", ".")
        '######### Bereken ##########
        grondslag = Val(aanschaf) - Val(rw) - Val(hir)
        Me.TXTwabedrag.Text = (grondslag * Val(Replace(Me.TXTwa.Text, ",", "."))) / 100

        ' Day count of the year, 365 or 366.
        jaardagen = Convert.ToDateTime("31-12-" & F_activa.T_jaar.Text).Subtract(Convert.ToDateTime("1-1-" & F_activa.T_jaar.Text)).Days + 1
        ' Inclusive days from the in-use date to year end: 1 July in a 365-day year gives 183 + 1
        ' = 184.
        deeldagen = Convert.ToDateTime("31-12-" & F_activa.T_jaar.Text).Subtract(Convert.ToDateTime(Me.TXTingebruik.Text)).Days + 1

        Me.TXTafsbedrag.Text = grondslag * deeldagen / jaardagen * Val(Me.TXTafs.Text) / 100
        ' Example: grondslag 10000, WA 10, afs 20, 184/365 days gives 1000 + 1008.22 = 2008.22.
        Me.TXTtotaal.Text = ((grondslag * Val(Replace(Me.TXTwa.Text, ",", "."))) / 100) + grondslag * deeldagen / jaardagen * Val(Me.TXTafs.Text) / 100
        ' The total is reparsed from its display text with a comma swap, because the Double was
        ' formatted with the culture's separator; the example gives 20.08.
        Me.TXTberekendperc.Text = (Val(Replace(Me.TXTtotaal.Text, ",", ".")) * 100) / grondslag
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ' The percentage is copied back only when the afs value is numeric; the form closes either
        ' way.
        If IsNumeric(Me.TXTafs.Text) Then
            Select Case general.wie_kiest
                Case "add_item"
                    F_Add_item.T_perc_syrinex.Text = Me.TXTberekendperc.Text
                Case "wijzig_item"
                    F_Wijzig_item.T_perc_syrinex.Text = Me.TXTberekendperc.Text
            End Select
        End If
        Me.Close()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends an F1 keystroke, aimed at the KeyDown handler that opens the help page.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
End Class
