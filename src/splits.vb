''' <summary>
''' Splits one asset row of the grid on F_activa into two parts by a percentage strictly between 0
''' and 100. On load, init reads the current grid row and shows its description, investment and
''' purchase amount, and bereken shows the split-off and remaining parts. The add button runs
''' bereken and then voegtoe, which scales the other amount columns by the same percentage, inserts
''' a new activa row through the shared data set and, only if the save succeeds, lowers the original
''' row by those amounts and logs a remark. The S-prefixed fields carry the split-off amounts from
''' bereken and voegtoe to the new row and to the grid write-back.
''' </summary>
Public Class splits
    Public sysaant As String
    ''' <summary>
    ''' Grid row index of the asset being split, set once in init and used as the row in every grid
    ''' access.
    ''' </summary>
    Public rij
    ''' <summary>
    ''' Every splitsbedrag call reads this, so bereken must run before voegtoe.
    ''' </summary>
    Friend splitsperc As Double
    Friend Saanschaf As Double
    Friend Sherinv As Double
    Friend Srwf As Double
    Friend Srwc As Double
    Friend Scumafsfisc As Double
    Friend Scumafscom As Double
    Friend Safsfisc As Double
    Friend Safscom As Double
    Friend Safsfiscbak As Double
    Friend Safscombak As Double
    Friend Sbw31122006 As Double

    Private Sub bereken()
        ' The comma becomes a dot because Val only reads a dot as the decimal separator, so "12,5"
        ' becomes 12.5 instead of stopping at 12.
        splitsperc = Val(Replace(TXTsplits.Text, ",", "."))
        Tsplitsact.Text = Math.Round(splitsperc, 2, MidpointRounding.AwayFromZero) & "% " & F_activa.adgv.Item(3, rij).Value.ToString
        Tsplitsinv.Text = F_activa.adgv.Item(5, rij).Value
        Tsplitsbedrag.Text = tekstgetal(splitsbedrag(F_activa.adgv.Item(7, rij).Value.ToString))
        ' Computed the same way as the amount shown on the line above, so the saved purchase
        ' amount matches the displayed one.
        Saanschaf = splitsbedrag(F_activa.adgv.Item(7, rij).Value.ToString)
        T_actouddeel.Text = (100 - Math.Round(splitsperc, 2, MidpointRounding.AwayFromZero)) & "% " & F_activa.adgv.Item(3, rij).Value.ToString
        Tinvouddeel.Text = F_activa.adgv.Item(5, rij).Value
        ' The remainder is the difference of the two text boxes, converted implicitly: a purchase
        ' of 1000 at 25% shows 250 split off and 750 remaining.
        Tbedragouddeel.Text = tekstgetal(Tbedrag.Text - Tsplitsbedrag.Text)
    End Sub

    Private Sub BT_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_toevoegen.Click
        ' Rejects non-numeric text and any percentage of 0 or less or of 100 or more, so each part
        ' keeps a nonzero share.
        If Not IsNumeric(TXTsplits.Text) Or Val(Replace(TXTsplits.Text, ",", ".")) <= 0 Or Val(Replace(TXTsplits.Text, ",", ".")) >= 100 Then
            F_syrinex_dialog.Text = "Foutieve invoer"
            F_syrinex_dialog.label1.Text = "Geen of foutief percentage ingevoerd"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            TXTsplits.Focus()
            TXTsplits.SelectAll()
            Exit Sub
        End If
        bereken()
        voegtoe()
        ' voegtoe sets Cancel when the save fails, so OK is only returned after a successful save.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same validation as the add button, but this button only previews the split and saves
    ''' nothing.
    ''' </summary>
    Private Sub BTsplits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTsplits.Click
        If Not IsNumeric(TXTsplits.Text) Or Val(Replace(TXTsplits.Text, ",", ".")) <= 0 Or Val(Replace(TXTsplits.Text, ",", ".")) >= 100 Then
            F_syrinex_dialog.Text = "Foutieve invoer"
            F_syrinex_dialog.label1.Text = "Geen of foutief percentage ingevoerd"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            TXTsplits.Focus()
            TXTsplits.SelectAll()
            Exit Sub
        End If
        bereken()
    End Sub

   
    Private Sub init()
        sysaant = ""
        T_activum.Text = ""
        T_actouddeel.Text = ""
        Tbedrag.Text = ""
        Tbedragouddeel.Text = ""
        Tinvestering.Text = ""
        Tinvouddeel.Text = ""
        Tsplitsact.Text = ""
        Tsplitsbedrag.Text = ""
        Tsplitsinv.Text = ""
        TXTsplits.Text = ""
        splitsperc = 0
        ' The row is taken from the grid's current cell, so the grid must have a current row when
        ' the form loads.
        rij = F_activa.adgv.CurrentCell.RowIndex.ToString
        F_activa.adgv.CurrentCell = F_activa.adgv.Item(2, rij)
        Tbedrag.Text = tekstgetal(F_activa.adgv.Item(7, rij).Value.ToString)
        T_activum.Text = F_activa.adgv.Item(3, rij).Value.ToString
        Tinvestering.Text = F_activa.adgv.Item(5, rij).Value
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends an F1 keystroke, the key that splits_KeyDown handles by opening the help page.
        SendKeys.Send("{F1}")
    End Sub


    Private Sub splits_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TXTsplits.Focus()
    End Sub

    Private Sub splits_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A37")
                Catch
                    ' Any failure to start the browser is reported as a probable missing internet
                    ' connection.
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "website niet gevonden")
                End Try
            Case Keys.Escape
                ' Escape reuses the cancel button's handler, so it closes with Cancel as well.
                TB_annuleer.PerformClick()
        End Select
    End Sub

    Private Sub splits_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting the minimum and maximum to the design size keeps the form from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        init()
    End Sub

    ''' <summary>
    ''' Rounds the percentage share to two decimals, half away from zero: 50% of 0.05 is 0.025,
    ''' which becomes 0.03.
    ''' </summary>
    Private Function splitsbedrag(ByVal origineel)
        Return Math.Round((splitsperc * origineel) / 100, 2, MidpointRounding.AwayFromZero)
    End Function

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

  
    ''' <summary>
    ''' Pads a numeric string to two decimals by comparing its length with that of its integer part,
    ''' so the result depends only on the number of trailing characters.
    ''' </summary>
    Function tekstgetal(ByVal tekst As String)
        Dim lengte As Integer
        Dim tekstoriginal As String : tekstoriginal = tekst

        Dim uitkomst As String
        Dim verschil As Integer


        ' Fix truncates toward zero, so for "12.5" the integer part is 12 and the difference is 2,
        ' giving "12.50"; "1250" differs by 0 and becomes "1250,00"; "12.55" differs by 3 and
        ' stays unchanged.
        lengte = Fix(Val(tekst))
        verschil = Len(tekstoriginal) - Len(lengte.ToString)
        Select Case verschil
            Case 0
                uitkomst = tekst & ",00"
            Case 1
                uitkomst = tekst
            Case 2
                uitkomst = tekst & "0"
            Case Else
                uitkomst = tekst
        End Select
        Return uitkomst
    End Function
    Private Sub voegtoe()
        ' All amount columns are scaled once here, so the new row and the reduction of the
        ' original use the same rounded values.
        Sherinv = splitsbedrag(F_activa.adgv.Item(10, rij).Value)
        Srwf = splitsbedrag(F_activa.adgv.Item(11, rij).Value)
        Srwc = splitsbedrag(F_activa.adgv.Item(12, rij).Value)
        Scumafsfisc = splitsbedrag(F_activa.adgv.Item(16, rij).Value)
        Scumafscom = splitsbedrag(F_activa.adgv.Item(17, rij).Value)
        Safsfisc = splitsbedrag(F_activa.adgv.Item(18, rij).Value)
        Safscom = splitsbedrag(F_activa.adgv.Item(19, rij).Value)
        Safsfiscbak = splitsbedrag(F_activa.adgv.Item(20, rij).Value)
        Safscombak = splitsbedrag(F_activa.adgv.Item(21, rij).Value)
        Sbw31122006 = splitsbedrag(F_activa.adgv.Item(23, rij).Value)
        Dim dr As DataRow

        dr = LasDataSet.Tables("activa").NewRow
        dr = LasDataSet.activa.NewactivaRow
        ' A value of 1 in column 1 is stored as 2 in the new row; any other value is copied
        ' unchanged.
        If F_activa.adgv.Item(1, rij).Value = 1 Then
            dr.Item("gb_gw") = 2
        Else
            dr.Item("gb_gw") = F_activa.adgv.Item(1, rij).Value
        End If
        dr.Item("Groep") = F_activa.adgv.Item(2, rij).Value
        ' The asterisk marks the split-off part; the original's description in column 3 gets the
        ' same prefix after the save.
        dr.Item("Middel") = "*" & F_activa.adgv.Item("middel", rij).Value.ToString
        dr.Item("gebouw") = F_activa.adgv.Item(4, rij).Value
        dr.Item("Investering") = F_activa.adgv.Item(5, rij).Value
        dr.Item("Ingebruik") = F_activa.adgv.Item(6, rij).Value
        dr.Item("Ingebruik_c") = F_activa.adgv.Item(29, rij).Value
        dr.Item("Aanschaf") = Saanschaf
        dr.Item("Afschperc") = F_activa.adgv.Item(8, rij).Value
        dr.Item("syrinex_p_c") = F_activa.adgv.Item(9, rij).Value
        dr.Item("Herinvres") = Sherinv
        dr.Item("Restwrd") = Srwf
        dr.Item("rw_c") = Srwc
        dr.Item("Dd_desinvest") = F_activa.adgv.Item(13, rij).Value
        dr.Item("Bedragdesinv") = F_activa.adgv.Item(14, rij).Value
        dr.Item("cum_syrinex") = Scumafsfisc
        dr.Item("cum_syrinex_c") = Scumafscom
        dr.Item("syrinex") = Safsfisc
        dr.Item("syrinex_c") = Safscom
        dr.Item("syrinex_bak") = Safsfiscbak
        dr.Item("syrinex_bak_c") = Safscombak
        dr.Item("afsperc_nw") = F_activa.adgv.Item(22, rij).Value
        dr.Item("bw31122006") = Sbw31122006
        dr.Item("fc") = F_activa.adgv.Item(25, rij).Value
        dr.Item("ondergrond") = F_activa.adgv.Item(27, rij).Value
        dr.Item(29) = F_activa.adgv.Item(29, rij).Value
        LasDataSet.Tables("activa").Rows.Add(dr)

        ' Commits the binding source's pending edit so it is included in the table adapter update
        ' below.
        F_activa.ActivaBindingSource.EndEdit()

        ' On an update failure the new row is dropped and the dialog ends as Cancel, so the
        ' original's amounts are not lowered.
        Try
            F_activa.ActivaTableAdapter.Update(LasDataSet.activa)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' RejectChanges undoes every uncommitted change in the activa table, including the row
            ' added above.
            LasDataSet.activa.RejectChanges()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End Try
        F_activa.LasDataSet.AcceptChanges()

        F_activa.adgv.Item(3, rij).Value = "*" & F_activa.adgv.Item(3, rij).Value.ToString
        ' Each original amount is lowered by the split-off amount, so the two rows still add up to
        ' the old totals: a purchase of 1000 split at 25% leaves 750 here.
        F_activa.adgv.Item(7, rij).Value -= Saanschaf             'aanschaf
        F_activa.adgv.Item(10, rij).Value -= Sherinv                 'henv
        F_activa.adgv.Item(11, rij).Value -= Srwf                    'Restwaarde fisc
        F_activa.adgv.Item(12, rij).Value -= Srwc                    'Restwaarde comm
        F_activa.adgv.Item(16, rij).Value -= Scumafsfisc             'cum_syrinex
        F_activa.adgv.Item(17, rij).Value -= Scumafscom              'cum_syrinex_c
        F_activa.adgv.Item(18, rij).Value -= Safsfisc                'syrinex
        F_activa.adgv.Item(19, rij).Value -= Safscom                 'syrinex_c
        F_activa.adgv.Item(20, rij).Value -= Safsfiscbak             'Bak
        F_activa.adgv.Item(21, rij).Value -= Safscombak             'Bak_c
        F_activa.adgv.Item(23, rij).Value -= Sbw31122006             'BW  31 12 2006
        ' The remark lists the original, the reduced original and the split-off part on three
        ' lines separated by vbCr.
        sysaant = "Origineel : nr " & Trim(F_activa.adgv.Item(0, rij).Value.ToString) & "  " & Trim(T_activum.Text) & "  " & Tinvestering.Text & "   " & Tbedrag.Text _
                  & vbCr & "nw origineel : " & Trim(T_actouddeel.Text) & "  " & Tinvouddeel.Text & "   " & Tbedragouddeel.Text _
                  & vbCr & "afgesplitst :    " & Trim(Tsplitsact.Text) & "  " & Tsplitsinv.Text & "   " & Tsplitsbedrag.Text
        ' Single quotes in the year and the remark are doubled so they stay inside the SQL string
        ' literals; the remark is logged for the original's id with kind 'S'.
        ExecuteSQL("insert into opmerkingen (activaid, jaar, opm, soort) values (" & F_activa.adgv.CurrentRow.Cells(0).Value & " , '" & Replace(F_activa.T_jaar.Text, "'", "''") & "' , '" & Replace(sysaant, "'", "''") & "', 'S'" & ")")
        ' Stores the year in the original asset's aantekening column.
        ExecuteSQL("update activa set aantekening = '" & Replace(F_activa.T_jaar.Text, "'", "''") & "' where id = " & F_activa.adgv.CurrentRow.Cells(0).Value & "")
    End Sub

End Class
