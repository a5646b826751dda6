''' <summary>
''' Dialog for choosing Ja or Nee for the vpb setting, preselected from the shared vpb value when it
''' loads. Confirming stores J or N in the naw row with id 1, copies the same letter into vpb,
''' updates the F_activa label and closes. F1 opens a help web page.
''' </summary>
Public Class vpb_plichtig

    Private Sub bt_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ok.Click
        ' The database, vpb and the label all read the same radio state, so they stay in
        ' agreement.
        ExecuteSQL("update naw set vpb = '" & If(RBvpbJA.Checked = True, "J", "N") & "' where id  = 1")
        vpb = If(RBvpbJA.Checked = True, "J", "N")
        F_activa.TXTvpb.Text = "VPB plichtig: " & If(RBvpbJA.Checked = True, "Ja", "Nee")
        F_activa.TXTvpb.Refresh()
        Close()
        Dispose()
    End Sub

    Private Sub vpb_plichtig_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("https://www.helpdesk.example/node/176")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Close()
                Dispose()
            Case Keys.Enter
                Close()
                Dispose()
        End Select
    End Sub

    Private Sub vpb_plichtig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting both limits to the current size stops the user resizing the dialog.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size

        ' If vpb is neither J nor N, this code checks neither button.
        If vpb = "J" Then RBvpbJA.Checked = True
        If vpb = "N" Then RBvpbNEE.Checked = True

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending F1 runs the form's KeyDown help branch, so the link and the key open the same
        ' page.
        SendKeys.Send("{F1}")
    End Sub
End Class
