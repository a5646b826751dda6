''' <summary>
''' The key dialog behind the key button of F_activa, which would open the edit of historical
''' depreciation (hisafs). The program holds no key to check against, so every key is refused
''' and hisafs stays as it is.
''' </summary>
Public Class authorise

    Private Sub authorise_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A51")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleer.PerformClick()
        End Select
    End Sub

    Private Sub authorise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        T_sleutel.Text = ""
        T_sleutel.Select()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' KeyPreview routes this F1 to the KeyDown handler.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        F_syrinex_dialog.Text = "Sleutel"
        F_syrinex_dialog.label1.Text = "Ongeldige sleutel"
        F_syrinex_dialog.TS_annuleren.Visible = False
        F_syrinex_dialog.TS_ok.Visible = True
        F_syrinex_dialog.ShowDialog()
        T_sleutel.Focus()
        T_sleutel.SelectAll()
    End Sub
End Class
