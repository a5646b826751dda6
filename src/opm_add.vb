Public Class opm_add

    'gewone variant via Ok-button---------------------
    Private Sub BT_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_toevoegen.Click
        ' Only an empty box cancels; text of only spaces or line breaks still returns OK.
        If String.IsNullOrEmpty(Me.TXTopm.Text) Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel '==geen tekst in textbox ==> return geen OK, maar CANCEL
        Else 'er is tekst ingevoerd===================================
            Me.DialogResult = Windows.Forms.DialogResult.OK '==ené opmerking van tekst voorzien=== return OK
        End If
        Me.Close() 'sluiten van form
    End Sub

    Private Sub opm_add_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TXTopm.Focus() 'elke keer bij openen van Form ben jij in opmerking-textbox 
    End Sub

    '---------------keydown---------------------
    Private Sub opm_add_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is on, so these keys reach the form even while the text box has focus.
        Select Case e.KeyCode
            Case Keys.F1 'helpvenster
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A22")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape 'venster verlaten
                ' Closing a modal dialog without a result returns Cancel.
                Me.Close()
        End Select
    End Sub

    Private Sub opm_add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size 'vastleggen vaste groote van form
        Me.MaximumSize = Me.Size 'zodat venster geen andere afmetingen kunnen aannemen door erop te gaan slepen
        ' Copies the title from the default opmerkingen form, so its Label1 must be filled before
        ' this dialog loads.
        Me.Label1.Text = My.Forms.opmerkingen.Label1.Text
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
