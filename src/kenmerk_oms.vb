''' <summary>
''' Lets the user rename the two kenmerk fields: on load, the current kenmerk1 and kenmerk2 values
''' are read from naw into labels and prefilled edit boxes. OK saves both boxes to naw and then
''' copies the new texts to kenmerk1label/kenmerk2label and to F_activa's menu items and grid
''' headers. Cancel or Escape closes without saving.
''' </summary>
Public Class kenmerk_oms

    Private Sub kenmerk_oms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lk1oud.Text = ExecuteSQLReturn("select kenmerk1 from naw")
        LK2oud.Text = ExecuteSQLReturn("select kenmerk2 from naw")
        TXTk1nieuw.Text = Lk1oud.Text
        TXTk2nieuw.Text = LK2oud.Text
    End Sub

    Private Sub kenmerk_oms_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A50")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub opslaan()
        ' Single quotes are doubled so an apostrophe stays inside the SQL string literal. The
        ' update has no WHERE clause, so every naw row is set.
        General.ExecuteSQL("update naw set kenmerk1 = '" & TXTk1nieuw.Text.Replace("'", "''") & "'")
        General.ExecuteSQL("update naw set kenmerk2 = '" & TXTk2nieuw.Text.Replace("'", "''") & "'")
        kenmerk1label = TXTk1nieuw.Text
        kenmerk2label = TXTk2nieuw.Text
        ' F_activa's controls are set directly so its menus and grid headers show the new names
        ' right away.
        F_activa.Kenmerk1TSM.Text = TXTk1nieuw.Text
        F_activa.ME_kenmerk1.Text = "kenmerk1 --> " & TXTk1nieuw.Text
        F_activa.Kenmerk2TSM.Text = TXTk2nieuw.Text
        F_activa.ME_kenmerk2.Text = "kenmerk2 --> " & TXTk2nieuw.Text
        F_activa.colkenmerk1.HeaderText = TXTk1nieuw.Text
        F_activa.colkenmerk2.HeaderText = TXTk2nieuw.Text
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        opslaan()
        Me.Close()
    End Sub


    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 to reuse the F1 branch of the KeyDown handler, which opens the help page.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
End Class
