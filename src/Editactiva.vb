''' <summary>
''' Edits one row of the activa table: the row that is current in F_activa.adgv. On load, vulform
''' copies that row's cells into the controls and saves each shown text in a matching c-prefixed
''' field as a snapshot. On confirm, the Validating handlers run first. Then bepaal_wijzigingen
''' compares each control with its snapshot, logs every changed field and gathers ", column = value"
''' fragments in str. TB_toevoegen_Click joins those fragments into one UPDATE for the row's id. The
''' grid's current row must stay on the same record while the form is open, because every step
''' rereads it.
''' </summary>
Public Class editactiva
    ''' <summary>
    ''' Holds the two checkbox states as stored codes: cCBherw is "c" or "f", and cCBwa is "1" or
    ''' "0". The CheckedChanged handlers overwrite them, unlike the other snapshots. For that reason
    ''' bepaal_wijzigingen compares them with grid columns 25 and 27 rather than with a saved copy.
    ''' </summary>
    Friend cCBherw, cCBwa As String
    Friend wa As Integer
    ''' <summary>
    ''' Snapshots of the control texts as vulform left them. A field counts as changed whenever the
    ''' control text differs from its snapshot as a string, so "10.00" against "10" is treated as a
    ''' change.
    ''' </summary>
    Friend cTxtaanschaf, cTxtavs, cTxtbedragdes, cTxtcomingebr, ctxtcumcom, ctxtcumfisc As String
    Friend cTxtdatdes, cTxtdatingebr, cTxtdatinvest, ctxthir, cTxtkoppeling, cTxtperccom, cTxtpercfisc, ctxtrwcom, ctxtrwfisc As String
    Friend cT_groep, cTXTomschrijving As String
    ''' <summary>
    ''' str collects the SET fragments from bepaal_wijzigingen. Each fragment starts with ", ", and
    ''' TB_toevoegen_Click removes the first comma before use.
    ''' </summary>
    Friend str, rij As String
    Friend wijzigingen As Boolean

    '##################################################################################################
    Private Sub bepaal_wijzigingen()
        ' Builds the SET list and logs each changed field through logfile as it goes. When the
        ' kind in Txtavs changes, it also runs separate gebouw updates directly, so those run
        ' before the main UPDATE and apart from it. Example: if only the description and the
        ' amount changed, str ends as ", middel = <DBText of the text>, aanschaf = 1500.00".
        str = ""
        If cTxtavs <> Txtavs.Text Then 'activasoort
            str = str & ", gb_gw = '" & Txtavs.Text & "'"
            logfile("AvS", cTxtavs, Txtavs.Text)
            ' Leaving kind "1" resets every row whose gebouw equals the old koppeling value, so
            ' each of those rows points at itself (gebouw = id).
            If cTxtavs = "1" And Txtavs.Text <> cTxtavs Then
                ExecuteSQL("update activa set gebouw = id where gebouw = " & cTxtkoppeling & "")
            End If
            If Txtavs.Text <> cTxtavs And cTxtavs = "2" Then
                ' Leaving kind "2" sets the edited row's gebouw to its own id. The koppeling block
                ' further down may then set gebouw again in the main UPDATE.
                ExecuteSQL("update activa set gebouw = id where id = " & F_activa.adgv.CurrentRow.Cells(0).Value.ToString() & "")
            End If
        End If
        If cTxtdatinvest <> Txtdatinvest.Text Then 'cTxtdatinvest
            ' Dates are written quoted, exactly as typed; the Validating handlers only check that
            ' IsDate accepts them.
            str = str & ", investering = '" & Txtdatinvest.Text & "'"
            logfile("datum investering", cTxtdatinvest, Txtdatinvest.Text)
        End If
        If cTxtdatingebr <> Txtdatingebr.Text Then 'cTxtdatingebr
            str = str & ", ingebruik = '" & Txtdatingebr.Text & "'"
            logfile("fiscaal ingebruik", cTxtdatingebr, Txtdatingebr.Text)
        End If
        If cTxtcomingebr <> Txtcomingebr.Text Then 'cTxtcomingebr
            str = str & ", ingebruik_c = '" & Txtcomingebr.Text & "'"
            logfile("com. ingebruik", cTxtcomingebr, Txtcomingebr.Text)
        End If
        If cTXTomschrijving <> TXTomschrijving.Text Then 'cTXTomschrijving
            ' The description is cut to 50 characters before it is stored and logged, and the cut
            ' text is written back into the box.
            If Len(TXTomschrijving.Text) > 50 Then
                TXTomschrijving.Text = Microsoft.VisualBasic.Left(TXTomschrijving.Text, 50)

            End If
            str = str & ", middel = " & DBText(TXTomschrijving.Text) & ""
            logfile("activum", cTXTomschrijving, TXTomschrijving.Text)
        End If
        If cTxtaanschaf <> Txtaanschaf.Text Then 'cTxtaanschaf
            ' Decimal commas become points only after the change test. "1500,00" against a
            ' snapshot of "1500,00" is no change. A real change such as "1500,00" to "1750,50" is
            ' stored as aanschaf = 1750.50 and logged with points on both sides. The number goes
            ' in unquoted.
            cTxtaanschaf = Replace(cTxtaanschaf, ",", ".")
            Txtaanschaf.Text = Replace(Txtaanschaf.Text, ",", ".")
            str = str & ", aanschaf = " & Txtaanschaf.Text & ""
            logfile("bedrag investering", cTxtaanschaf, Txtaanschaf.Text)
        End If
        If ctxthir <> txthir.Text Then 'ctxthir
            txthir.Text = Replace(txthir.Text, ",", ".")
            ctxthir = Replace(ctxthir, ",", ".")
            str = str & ", Herinvres = " & txthir.Text & ""
            logfile("HIR", ctxthir, txthir.Text)
        End If
        If cTxtpercfisc <> Txtpercfisc.Text Then 'cTxtpercfisc
            cTxtpercfisc = Replace(cTxtpercfisc, ",", ".")
            Txtpercfisc.Text = Replace(Txtpercfisc.Text, ",", ".")
            str = str & ", afschperc = " & Txtpercfisc.Text & ""
            logfile("syrinex fisc", cTxtpercfisc, Txtpercfisc.Text)
        End If
        If cTxtperccom <> Txtperccom.Text Then 'cTxtperccom
            Txtperccom.Text = Replace(Txtperccom.Text, ",", ".")
            cTxtperccom = Replace(cTxtperccom, ",", ".")
            str = str & ", syrinex_p_c = " & Txtperccom.Text & ""
            logfile("syrinex com", cTxtperccom, Txtperccom.Text)
        End If
        If ctxtcumfisc <> txtcumfisc.Text Then 'ctxtcumfisc
            ctxtcumfisc = Replace(ctxtcumfisc, ",", ".")
            txtcumfisc.Text = Replace(txtcumfisc.Text, ",", ".")
            str = str & ", cum_syrinex = " & txtcumfisc.Text & ""
            logfile("cum syrinex fisc", ctxtcumfisc, txtcumfisc.Text)
        End If
        If ctxtcumcom <> txtcumcom.Text Then 'ctxtcumcom
            ctxtcumcom = Replace(ctxtcumcom, ",", ".")
            txtcumcom.Text = Replace(txtcumcom.Text, ",", ".")
            str = str & ", cum_syrinex_c = " & txtcumcom.Text & ""
            logfile("cum syrinex com", ctxtcumcom, txtcumcom.Text)
        End If
        If ctxtrwfisc <> txtrwfisc.Text Then 'ctxtrwfisc
            ctxtrwfisc = Replace(ctxtrwfisc, ",", ".")
            txtrwfisc.Text = Replace(txtrwfisc.Text, ",", ".")
            str = str & ", Restwrd = " & txtrwfisc.Text & ""
            logfile("restwaarde fisc", ctxtrwfisc, txtrwfisc.Text)
        End If
        If ctxtrwcom <> txtrwcom.Text Then 'ctxtrwcom
            ctxtrwcom = Replace(ctxtrwcom, ",", ".")
            txtrwcom.Text = Replace(txtrwcom.Text, ",", ".")
            str = str & ", rw_c = " & txtrwcom.Text & ""
            logfile("restwaarde com", ctxtrwcom, txtrwcom.Text)
        End If
        If cT_groep <> T_groep.Text Then 'cT_groep
            str = str & ", groep = " & DBText(T_groep.Text) & ""
            logfile("groep", cT_groep, T_groep.Text)
        End If
        ' cCBwa is compared with grid column 27, not with a saved copy. Val turns "1" or "0" into
        ' a bare number for ondergrond. The grid value is passed to logfile as the old value.
        If cCBwa <> F_activa.adgv.CurrentRow.Cells(27).Value.ToString Then 'cCBwa
            str = str & ", ondergrond = " & Val(cCBwa) & ""
            logfile("willekeurige syrinex", F_activa.adgv.CurrentRow.Cells(27).Value.ToString, cCBwa)
        End If
        If cCBherw <> F_activa.adgv.CurrentRow.Cells(25).Value.ToString Then 'cCBherw
            ' fc is written quoted, as "c" or "f", the codes set by Cbherw_CheckedChanged.
            str = str & ", fc = '" & cCBherw & "'"
            logfile("herwaardering", F_activa.adgv.CurrentRow.Cells(25).Value.ToString, cCBherw)
        End If
        If cTxtkoppeling <> Txtkoppeling.Text Then 'cTxtkoppeling
            ' A link to another row is written only when the kind is "2" and Txtkoppeling has an
            ' id. In every other case the row is linked to its own id. Example: kind "0" with
            ' koppeling changed from "17" to "" stores gebouw = the row's own id.
            If Txtavs.Text = "2" And Not (String.IsNullOrEmpty(Txtkoppeling.Text)) Then
                str = str & ", gebouw = " & Txtkoppeling.Text & ""
                logfile("gekoppeld aan", cTxtkoppeling, Txtkoppeling.Text)
            Else : str = str & ", gebouw = " & F_activa.adgv.CurrentRow.Cells(0).Value.ToString
                logfile("gekoppeld aan", cTxtkoppeling, F_activa.adgv.CurrentRow.Cells(0).Value.ToString)
            End If
        End If
        If cTxtdatdes <> Txtdatdes.Text Then 'cTxtdatdes
            ' An emptied date is stored as an unquoted NULL; any other text is quoted like the
            ' other dates.
            str = str & ", Dd_desinvest = " & IIf(String.IsNullOrEmpty(Txtdatdes.Text), "NULL", "'" & Txtdatdes.Text & "'")
            logfile("datum desinvestering", cTxtdatdes, Txtdatdes.Text)
        End If
        If cTxtbedragdes <> Txtbedragdes.Text Then 'cTxtbedragdes
            cTxtbedragdes = Replace(cTxtbedragdes, ",", ".")
            Txtbedragdes.Text = Replace(Txtbedragdes.Text, ",", ".")
            str = str & ", Bedragdesinv = " & Txtbedragdes.Text & ""
            logfile("bedrag desinvestering", cTxtbedragdes, Txtbedragdes.Text)
        End If
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        ' Closes without setting DialogResult, so the caller does not receive OK.
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Saves the edits. After validation and the date-order check, it closes without writing when
    ''' nothing changed. Otherwise it sends one UPDATE for the grid row's id and returns OK.
    ''' </summary>
    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ' bepaal_wijzigingen writes the log and the building links itself, so it runs only once
        ' every field and the date order are valid.
        If Me.ValidateChildren = True Then
            ' Convert.ToDateTime parses with the current culture. Equal dates pass; only an
            ' investment date later than the in-use date stops the save, before anything is logged
            ' or written.
            If Convert.ToDateTime(Txtdatinvest.Text) > Convert.ToDateTime(Txtdatingebr.Text) Then
                F_syrinex_dialog.Text = "Foutieve datum"
                F_syrinex_dialog.label1.Text = "De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum"
                F_syrinex_dialog.TS_annuleren.Visible = False
                F_syrinex_dialog.TS_ok.Visible = True
                F_syrinex_dialog.ShowDialog()
                Exit Sub
            End If
            Call bepaal_wijzigingen()
            ' Trim, then Right(str, Len - 1), drops the leading comma: ", middel = 'x', groep =
            ' 'y'" becomes " middel = 'x', groep = 'y'", ready to follow "set".
            str = Trim(str)
            ' An empty str means no control differed from its snapshot. In that case
            ' bepaal_wijzigingen ran no SQL either, because the gebouw updates only run when
            ' Txtavs changed, and that also adds to str.
            If String.IsNullOrEmpty(str) Then
                Me.Close()
                Me.Dispose()
            Else
                str = "update activa set " & Microsoft.VisualBasic.Right(str, Len(str) - 1)
                ExecuteSQL(str & " where id = " & F_activa.adgv.CurrentRow.Cells(0).Value.ToString() & "")
                ' Only this path reports OK to the caller.
                Me.DialogResult = DialogResult.OK
                Me.Close()
                Me.Dispose()
            End If
        End If
    End Sub
    '########################################################################################################
    Private Sub Cbherw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbherw.CheckedChanged
        ' Checked maps to "c" and unchecked to "f"; these are the values written to fc.
        If Cbherw.Checked = True Then
            cCBherw = "c"
        Else
            cCBherw = "f"
        End If
    End Sub
    Private Sub Cbwa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbwa.CheckedChanged
        ' Checked maps to "1" and unchecked to "0"; bepaal_wijzigingen passes the code through
        ' Val.
        If Cbwa.Checked = True Then
            cCBwa = "1"
        Else
            cCBwa = "0"
        End If
    End Sub
    Private Sub editactiva_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form like TB_annuleer_Click does, but without its explicit Dispose.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub editactiva_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets two values shared outside this form; wie_kiest is given this form's name.
        form_grid = True
        wie_kiest = "editactiva"
        ' rij keeps the grid row index as it was at load time, while the rest of the form reads
        ' CurrentRow directly.
        rij = (F_activa.adgv.CurrentCell.RowIndex.ToString)
        Label1.Text = F_activa.adgv.CurrentRow.Cells("id").Value.ToString & ".  " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString()
        vulform()
    End Sub
    Private Sub K_avs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_avs.Click
        ' F_K_gb_gw is shown modally, and nothing here reads a result back after it closes.
        F_K_gb_gw.ShowDialog()
    End Sub
    Private Sub K_kop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_kop.Click
        ' Passes F_activa.By_id to KoppelGebouw before showing it.
        KoppelGebouw.activa_id = F_activa.By_id
        KoppelGebouw.ShowDialog()
        ' After the dialog closes, the id under its grid's current row is read whether or not a
        ' row was picked. Two queries fetch middel and id of that record, so Txtkoppeling receives
        ' the id as the database returns it.
        txtkopoms.Text = ExecuteSQLReturn("select " & "middel" & " from activa where id = " & KoppelGebouw.DGV.CurrentRow.Cells(0).Value & "")
        Txtkoppeling.Text = ExecuteSQLReturn("select " & "id" & " from activa where id = " & KoppelGebouw.DGV.CurrentRow.Cells(0).Value & "")
        txtkopoms.Refresh()
        Txtkoppeling.Refresh()
    End Sub
    ''' <summary>
    ''' Inserts one log row for a single field change. The row holds the edited row's id and its
    ''' description, trimmed and cut to 50 characters. It also holds column 7 of nawdgv's current
    ''' row as boekjaar, the user name, the current time, the field label, and the old and new text.
    ''' </summary>
    Private Sub logfile(ByVal veld As String, ByVal oud As String, ByVal nieuw As String)
        Dim hulp As String = Trim(F_activa.adgv.CurrentRow.Cells(3).Value.ToString())
        If Len(hulp) > 50 Then hulp = Microsoft.VisualBasic.Left(hulp, 50)
        ExecuteSQL("insert into log (activaid, activaoms, boekjaar, gebruiker, datum, veld, oud, nieuw) values (" & DBNum(F_activa.adgv.CurrentRow.Cells(0).Value.ToString) & " , " & DBText(hulp) _
                & " , " & DBText(F_activa.nawdgv.CurrentRow.Cells(7).Value.ToString()) _
                & " , " & DBText(My.User.Name.Substring(My.User.Name.ToString().LastIndexOf("\") + 1)) & " , " _
                & DBText(Now()) & " , " & DBText(veld) & " , " & DBText(oud) & " , " & DBText(nieuw) & ")")
    End Sub

    Private Sub Txtaanschaf_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtaanschaf.Validating
        ' Rejects text IsNumeric refuses and any value Val reads as zero. e.Cancel keeps focus
        ' here and makes ValidateChildren return False, so TB_toevoegen_Click saves nothing.
        If (Not IsNumeric(Txtaanschaf.Text)) Or Val(Txtaanschaf.Text) = 0 Then
            Txtaanschaf.Focus()
            Txtaanschaf.SelectAll()
            ErrorProvider1.SetError(Txtaanschaf, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtaanschaf, "")
        End If
    End Sub
    Private Sub Txtavs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtavs.TextChanged
        ' For an unknown code, Txtavsoms keeps its old text and focus returns to the box, but
        ' nothing here cancels validation.
        Select Case Txtavs.Text
            Case "0" : Txtavsoms.Text = "Overige"
            Case "1" : Txtavsoms.Text = "Gebouw"
            Case "2" : Txtavsoms.Text = "Behorend tot gebouw"
            Case "3" : Txtavsoms.Text = "Goodwill"
            Case Else
                Txtavs.Focus()
                Txtavs.SelectAll()
        End Select
        ' The koppeling controls are visible only for kind "2", the only case in which
        ' bepaal_wijzigingen stores the typed koppeling.
        If Txtavs.Text = "2" Then
            Txtkoppeling.Visible = True
            txtkopoms.Visible = True
            K_kop.Visible = True
        Else
            Txtkoppeling.Visible = False
            txtkopoms.Visible = False
            K_kop.Visible = False
        End If

    End Sub
    Private Sub Txtbedragdes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtbedragdes.Validating
        ' An empty amount is first replaced by "0", so clearing the box stores zero rather than
        ' failing the check.
        If String.IsNullOrEmpty(Txtbedragdes.Text) Then
            Txtbedragdes.Text = "0"
        End If
        If Not IsNumeric(Txtbedragdes.Text) Then
            Txtbedragdes.Focus()
            Txtbedragdes.SelectAll()
            ErrorProvider1.SetError(Txtbedragdes, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtbedragdes, "")
        End If
    End Sub
    Private Sub TXTomschrijving_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TXTomschrijving.Validating
        ' Only an empty description is rejected; bepaal_wijzigingen cuts the length later.
        If String.IsNullOrEmpty(TXTomschrijving.Text) Then
            TXTomschrijving.Focus()
            TXTomschrijving.SelectAll()
            ErrorProvider1.SetError(TXTomschrijving, "Foutieve invoer, svp een omschrijving invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(TXTomschrijving, "")
        End If
    End Sub
    Private Sub txtcumcom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtcumcom.Validating
        ' Checks with IsNumeric only, so zero and negative amounts pass, unlike in
        ' Txtaanschaf_Validating.
        If Not IsNumeric(txtcumcom.Text) Then
            txtcumcom.Focus()
            txtcumcom.SelectAll()
            ErrorProvider1.SetError(txtcumcom, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtcumcom, "")
        End If
    End Sub
    Private Sub txtcumfisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtcumfisc.Validating
        If Not IsNumeric(txtcumfisc.Text) Then
            txtcumfisc.Focus()
            txtcumfisc.SelectAll()
            ErrorProvider1.SetError(txtcumfisc, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtcumfisc, "")
        End If
    End Sub

    Private Sub Txtdatdes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtdatdes.Validating
        ' This date may be empty, which is saved as NULL; any other text must pass IsDate.
        If String.IsNullOrEmpty(Txtdatdes.Text) Then
            ErrorProvider1.SetError(Txtdatdes, "")
        ElseIf Not IsDate(Txtdatdes.Text) Then
            Txtdatdes.Focus()
            Txtdatdes.SelectAll()
            ErrorProvider1.SetError(Txtdatdes, "Foutieve invoer, svp een datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtdatdes, "")
        End If
    End Sub

    Private Sub Txtdatingebr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtdatingebr.Validating
        ' A required date; TB_toevoegen_Click also parses it for the date-order check.
        If Not IsDate(Txtdatingebr.Text) Then
            Txtdatingebr.Focus()
            Txtdatingebr.SelectAll()
            ErrorProvider1.SetError(Txtdatingebr, "Foutieve invoer, svp een geldige datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtdatingebr, "")
        End If
    End Sub
    Private Sub Txtcomingebr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtcomingebr.Validating
        ' A required date; unlike Txtdatingebr, it takes no part in the date-order check.
        If Not IsDate(Txtcomingebr.Text) Then
            Txtcomingebr.Focus()
            Txtcomingebr.SelectAll()
            ErrorProvider1.SetError(Txtcomingebr, "Foutieve invoer, svp een geldige datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtcomingebr, "")
        End If
    End Sub
    Private Sub Txtdatinvest_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtdatinvest.Validating
        ' A required date, compared in TB_toevoegen_Click against Txtdatingebr.
        If Not IsDate(Txtdatinvest.Text) Then
            Txtdatinvest.Focus()
            Txtdatinvest.SelectAll()
            ErrorProvider1.SetError(Txtdatinvest, "Foutieve invoer, svp een geldige datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtdatinvest, "")
        End If
    End Sub
    Private Sub Txthir_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txthir.Validating
        ' Accepts any text IsNumeric accepts; there is no range or zero check.
        If Not IsNumeric(txthir.Text) Then
            txthir.Focus()
            txthir.SelectAll()
            ErrorProvider1.SetError(txthir, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txthir, "")
        End If
    End Sub
    Private Sub Txtperccom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtperccom.Validating
        ' Percentages accept any numeric text, with no range check; the commas are converted only
        ' on save.
        If Not IsNumeric(Txtperccom.Text) Then
            Txtperccom.Focus()
            Txtperccom.SelectAll()
            ErrorProvider1.SetError(Txtperccom, "Foutieve invoer, svp een percentage invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtperccom, "")
        End If
    End Sub
    Private Sub Txtpercfisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtpercfisc.Validating
        ' Same rule as Txtperccom_Validating.
        If Not IsNumeric(Txtpercfisc.Text) Then
            Txtpercfisc.Focus()
            Txtpercfisc.SelectAll()
            ErrorProvider1.SetError(Txtpercfisc, "Foutieve invoer, svp een percentage invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtpercfisc, "")
        End If
    End Sub
    Private Sub txtrwcom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtrwcom.Validating
        ' Accepts any numeric amount, including zero and negative values.
        If Not IsNumeric(txtrwcom.Text) Then
            txtrwcom.Focus()
            txtrwcom.SelectAll()
            ErrorProvider1.SetError(txtrwcom, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtrwcom, "")
        End If
    End Sub
    Private Sub txtrwfisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtrwfisc.Validating
        ' Same rule as txtrwcom_Validating.
        If Not IsNumeric(txtrwfisc.Text) Then
            txtrwfisc.Focus()
            txtrwfisc.SelectAll()
            ErrorProvider1.SetError(txtrwfisc, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtrwfisc, "")
        End If
    End Sub
    Private Sub vulform()
        ' Fills the controls from fixed column positions of the grid's current row, then takes the
        ' snapshots. The snapshots must come last, after every control is set and formatted, or
        ' unchanged fields would compare as changed.
        TXTomschrijving.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        T_groep.Text = F_activa.adgv.CurrentRow.Cells(2).Value.ToString
        Txtavs.Text = F_activa.adgv.CurrentRow.Cells(1).Value.ToString
        ' Txtavs_TextChanged already ran on the assignment above and set the same description and
        ' visibility; this block repeats it.
        Select Case Txtavs.Text
            Case "0" : Txtavsoms.Text = "Overige"
            Case "1" : Txtavsoms.Text = "Gebouw"
            Case "2" : Txtavsoms.Text = "Behorend tot gebouw"
            Case "3" : Txtavsoms.Text = "Goodwill"
        End Select

        If Txtavs.Text = "2" Then
            Txtkoppeling.Visible = True
            txtkopoms.Visible = True
            K_kop.Visible = True
        Else
            Txtkoppeling.Visible = False
            txtkopoms.Visible = False
            K_kop.Visible = False
        End If

        Txtdatinvest.Text = F_activa.adgv.CurrentRow.Cells(5).Value
        Txtdatingebr.Text = F_activa.adgv.CurrentRow.Cells(6).Value
        Txtcomingebr.Text = F_activa.adgv.CurrentRow.Cells(29).Value
        ' Amounts are formatted with two decimals and percentages with three, using the current
        ' culture's decimal sign. These formatted texts become the snapshots.
        Txtaanschaf.Text = Format(F_activa.adgv.CurrentRow.Cells(7).Value, "0.00")
        txthir.Text = Format(F_activa.adgv.CurrentRow.Cells(10).Value, "0.00")
        Txtpercfisc.Text = Format(F_activa.adgv.CurrentRow.Cells(8).Value, "0.000")
        Txtperccom.Text = Format(F_activa.adgv.CurrentRow.Cells(9).Value, "0.000")
        txtcumfisc.Text = Format(F_activa.adgv.CurrentRow.Cells(16).Value, "0.00")
        txtcumcom.Text = Format(F_activa.adgv.CurrentRow.Cells(17).Value, "0.00")
        txtrwfisc.Text = Format(F_activa.adgv.CurrentRow.Cells(11).Value, "0.00")
        txtrwcom.Text = Format(F_activa.adgv.CurrentRow.Cells(12).Value, "0.00")
        ' The string in column 27 is converted to Boolean on assignment. That raises
        ' Cbwa_CheckedChanged when the state changes, but cCBwa is reset from the grid further
        ' down anyway.
        Cbwa.Checked = F_activa.adgv.CurrentRow.Cells(27).Value.ToString
        ' Any value other than "f" checks the box.
        If F_activa.adgv.CurrentRow.Cells(25).Value.ToString = "f" Then
            Cbherw.Checked = False
        Else : Cbherw.Checked = True
        End If
        Txtkoppeling.Text = F_activa.adgv.CurrentRow.Cells(4).Value.ToString
        ' Looks up the middel of the linked row using the id taken from column 4.
        txtkopoms.Text = ExecuteSQLReturn("select " & "middel" & " from activa where id = " & Txtkoppeling.Text & "")
        Txtdatdes.Text = F_activa.adgv.CurrentRow.Cells(13).Value.ToString
        Txtbedragdes.Text = F_activa.adgv.CurrentRow.Cells(14).Value.ToString

        cTxtavs = Txtavs.Text
        cTxtdatinvest = Txtdatinvest.Text
        cTxtdatingebr = Txtdatingebr.Text
        cTxtcomingebr = Txtcomingebr.Text
        cTxtaanschaf = Txtaanschaf.Text
        ctxthir = txthir.Text
        cTxtpercfisc = Txtpercfisc.Text
        cTxtperccom = Txtperccom.Text
        ctxtcumfisc = txtcumfisc.Text
        ctxtcumcom = txtcumcom.Text
        ctxtrwfisc = txtrwfisc.Text
        ctxtrwcom = txtrwcom.Text
        ' The checkbox snapshots come from the grid, not from the handlers. They therefore match
        ' what bepaal_wijzigingen compares them with until the user toggles a box.
        cCBwa = F_activa.adgv.CurrentRow.Cells(27).Value.ToString
        cCBherw = F_activa.adgv.CurrentRow.Cells(25).Value.ToString
        cTxtkoppeling = Txtkoppeling.Text
        cTxtdatdes = Txtdatdes.Text
        cTxtbedragdes = Txtbedragdes.Text
        cT_groep = T_groep.Text
        cTXTomschrijving = TXTomschrijving.Text
    End Sub

    Private Sub K_groep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_groep.Click
        ' After F_k_groep closes, an empty T_groep keeps focus; otherwise SendKeys sends Tab to
        ' move to the next control.
        F_k_groep.ShowDialog()
        If String.IsNullOrEmpty(T_groep.Text) Then
            T_groep.Focus()
        Else
            SendKeys.Send("{TAB}")
        End If

    End Sub
End Class
