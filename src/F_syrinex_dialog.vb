''' <summary>
''' The program's message dialog. Callers set Text, label1 and which of TS_ok and TS_annuleren
''' show before ShowDialog; Ok answers DialogResult.OK (1), Annuleren DialogResult.Cancel (2).
''' </summary>
Public Class F_syrinex_dialog

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub F_syrinex_dialog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                If TS_annuleren.Visible Then TS_annuleren.PerformClick() Else TS_ok.PerformClick()
            Case Keys.Enter
                TS_ok.PerformClick()
        End Select
    End Sub
End Class
