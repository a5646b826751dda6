''' <summary>
''' Collects a journal (dagboek) and a period for an export, then tells the caller the outcome
''' through DialogResult. Load fills the journal from the NAW table, the fiscal-year label from
''' F_activa and the date from periodeafs. Each edit to the journal is written straight back to NAW.
''' Enter or the add button runs valideer, which closes with OK only when the journal is filled and
''' the period is numeric. Escape and cancel close with Abort.
''' </summary>
Public Class U4export

    Private Sub U4export_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txt_dagboek.Text = ExecuteSQLReturn("select dagboek from naw")
        L_w_boekjaar.Text = F_activa.T_jaar.Text
        DTP1.CalendarForeColor = Color.Navy
        DTP1.Value = periodeafs.DTPt.Value()
        ' The period is the month number of the copied date, so a date in March gives 3.
        Txt_periode.Text = Month(DTP1.Value)
        RB_fisc.Checked = True
    End Sub

    Private Sub U4export_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter 'enter op numeriek toestel
                Call valideer()
            Case Keys.F1 'F1 help aanroepen
                Try
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A45")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.DialogResult = DialogResult.Abort
                Me.Close()
        End Select
    End Sub
    'toevoegen knop
    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        Call valideer()
    End Sub
    'annuleer knop
    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub
    'klik op Help?
    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends an F1 keystroke so the link reuses the F1 help branch instead of repeating the
        ' help call.
        SendKeys.Send("{F1}")
    End Sub
    Private Sub valideer()
        If String.IsNullOrEmpty(Txt_dagboek.Text) Then
            F_syrinex_dialog.Text = "Journaalpost wordt niet aangemaakt"
            F_syrinex_dialog.label1.Text = "Het veld dagboek moet ingevuld zijn !!"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
        Else
            ' IsNumeric rejects empty text, so a blank period is stopped here as well.
            If Not IsNumeric(Txt_periode.Text) Then
                F_syrinex_dialog.Text = "Journaalpost wordt niet aangemaakt"
                F_syrinex_dialog.label1.Text = "Er is geen periode ingevuld !!"
                F_syrinex_dialog.TS_annuleren.Visible = False
                F_syrinex_dialog.TS_ok.Visible = True
                F_syrinex_dialog.ShowDialog()
            Else
                ' OK is set only after both checks pass, so the caller can rely on both fields
                ' being filled.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub
    Private Sub Txt_dagboek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_dagboek.TextChanged
        'dagaboek updaten in NAW tabel
        ExecuteSQL("update NAW set dagboek = '" & Replace(Txt_dagboek.Text, "'", "''") & "'")
    End Sub
End Class
