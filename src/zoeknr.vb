Public Class zoeknr

    Private Sub zoeknr_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' F_activa has put the typed digit in NumericUpDown1; the cursor goes after it so the
        ' next digits are added to it.
        NumericUpDown1.Focus()
        NumericUpDown1.Select(Len(NumericUpDown1.Text), 0)
    End Sub

    Private Sub zoeknr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A8")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleer.PerformClick()
        End Select
    End Sub

    Private Sub zoeknr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ' Takes over digits typed but not yet committed, so F_activa reads the number shown.
        NumericUpDown1.Value = NumericUpDown1.Value
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
