''' <summary>
''' A fixed-size search dialog that closes with DialogResult OK from the search button or Cancel
''' from the cancel button. It focuses and selects the search text on load and on every activation.
''' F1, or the help link that sends F1, opens a help web page, with a message if that fails.
''' </summary>
Public Class F_zoeken

    Private Sub BT_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Bt_zoek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_zoek.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub F_zoeken_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Txt_zoek.Focus()
        ' Selecting all the text means new typing replaces the previous search term whenever the
        ' dialog comes back to the front.
        Txt_zoek.SelectAll()
    End Sub

    'keydown event for zoeken
    Private Sub F_zoeken_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'key help F1
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' Any exception from opening the page is caught and reported as a likely
                    ' missing internet connection.
                    Call System.Diagnostics.Process.Start("http://www.help.example/Faq/A35")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "website niet gevonden")
                End Try
        End Select

       
    End Sub

    Private Sub F_zoeken_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pinning minimum and maximum to the current size stops the user from resizing the form.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size

        Me.Txt_zoek.Focus()
        Txt_zoek.SelectAll()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked

        ' Sending F1 routes the link through the KeyDown handler, so both paths open the same help
        ' page.
        System.Windows.Forms.SendKeys.Send("{F1}")

    End Sub
End Class
