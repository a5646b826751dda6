' Sets which columns F_activa shows, keeps the VPB flag in row 1 of the naw table, and shows
' whether an asset register was imported. Load fills the controls from My.Settings and the
' database. After that, each checkbox change updates F_activa at once, and the user-column boxes
' and mail fields also write back to My.Settings. The VPB choice is written only when OK is
' clicked.
Option Strict Off
Option Explicit On
Public Class F_kolom

    ''' <summary>
    ''' Only the checked radio button is written to naw row 1 and copied to F_activa's label. If
    ''' neither is checked, nothing is stored and the form just closes.
    ''' </summary>
    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        If RBvpbJA.Checked Then
            ExecuteSQL("update naw set vpb = 'J' where id  = 1")
            F_activa.TXTvpb.Text = "VPB plichtig: J"
            F_activa.TXTvpb.Refresh()
        End If
        If RBvpbNEE.Checked Then
            ExecuteSQL("update naw set vpb = 'N' where id  = 1")
            F_activa.TXTvpb.Text = "VPB plichtig: N"
            F_activa.TXTvpb.Refresh()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' These keys reach the form even when a child control has focus, because Load turns KeyPreview
    ''' on. Any failure to open the help page is reported as a missing internet connection.
    ''' </summary>
    Private Sub F_kolom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.help-site.example/drupal/Faq/A31")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


    Private Sub F_kolom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        ' Setting both the minimum and maximum size to the current size keeps the form from being
        ' resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        Me.KeyPreview = True

        Me.Txt_mailadres.Text = My.Settings.mailadres
        Me.Txt_mailserver.Text = My.Settings.mailserver

        ' An importjaar of "0" means no import was done. Any other value is the year shown as the
        ' end of the imported cumulatives.
        If lees_nawveld(activapath, "importjaar") = "0" Then
            Me.Lomsimport.Text = "Activastaat geïmporteerd: Nee"
            Me.L_import.Text = ("")

        Else
            Me.Lomsimport.Text = "Activastaat geïmporteerd: Ja"
            Me.L_import.Text = ("cumulatieven geïmporteerd t/m " & lees_nawveld(activapath, "importjaar"))
        End If

        Me.CBkenmerk1.Text = kenmerk1label
        Me.CBkenmerk2.Text = kenmerk2label

        ' Each box set here runs userkolom_changed, which writes all four settings from the boxes,
        ' so the stored values are read before the first box is set.
        Dim aant = My.Settings.aantekening, doc = My.Settings.document, kenm1 = My.Settings.kenmerk1, kenm2 = My.Settings.kenmerk2
        Me.cbaantekenig.Checked = aant
        Me.CBdocumenten.Checked = doc
        Me.CBkenmerk1.Checked = kenm1
        Me.CBkenmerk2.Checked = kenm2

        ' Values other than J or N leave both radio buttons unchecked, so OK then changes nothing.
        vpb = ExecuteSQLReturn("select vpb from naw where id = 1")
        If vpb = "J" Then RBvpbJA.Checked = True
        If vpb = "N" Then RBvpbNEE.Checked = True

    End Sub


    ''' <summary>
    ''' Handles eight checkboxes, and every change reapplies all eight F_activa columns, not just
    ''' the sender's. Visible takes CheckState through implicit conversion, so Unchecked (0) hides
    ''' and Checked (1) shows. These choices are not saved to settings.
    ''' </summary>
    Private Sub kolomchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fc_kolom.CheckedChanged, woz_cor.CheckedChanged, afsperc_nw.CheckedChanged, bw31122006.CheckedChanged, fisc_syrinex_lj.CheckedChanged, com_syrinex_lj.CheckedChanged, Fisc_syrinex_vj.CheckedChanged, com_syrinex_vj.CheckedChanged
        F_activa.woz_cor.Visible = woz_cor.CheckState
        F_activa.afsperc_nw.Visible = afsperc_nw.CheckState
        F_activa.bw31122006.Visible = bw31122006.CheckState
        F_activa.fc.Visible = fc_kolom.CheckState
        F_activa.syrinex.Visible = fisc_syrinex_lj.CheckState
        F_activa.syrinex_c.Visible = com_syrinex_lj.CheckState
        F_activa.syrinex_bak.Visible = Fisc_syrinex_vj.CheckState
        F_activa.syrinex_bak_c.Visible = com_syrinex_vj.CheckState

    End Sub

    ''' <summary>
    ''' Every change rewrites all four settings and column states from the current boxes.
    ''' </summary>
    Private Sub userkolom_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CBkenmerk1.CheckedChanged, CBkenmerk2.CheckedChanged, CBdocumenten.CheckedChanged, cbaantekenig.CheckedChanged

        My.Settings.aantekening = Me.cbaantekenig.CheckState
        F_activa.colaantekening.Visible = Me.cbaantekenig.CheckState

        My.Settings.document = Me.CBdocumenten.CheckState
        F_activa.colfactuur.Visible = Me.CBdocumenten.CheckState

        My.Settings.kenmerk1 = Me.CBkenmerk1.CheckState
        F_activa.colkenmerk1.Visible = Me.CBkenmerk1.CheckState

        My.Settings.kenmerk2 = Me.CBkenmerk2.CheckState
        F_activa.colkenmerk2.Visible = Me.CBkenmerk2.CheckState

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending an F1 keystroke reuses the form's KeyDown help path.
        SendKeys.Send("{F1}")
    End Sub

    ''' <summary>
    ''' The setting is overwritten on every keystroke, so it always holds the current text.
    ''' </summary>
    Private Sub Txt_mailadres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_mailadres.TextChanged
        My.Settings.mailadres = Me.Txt_mailadres.Text
    End Sub

    Private Sub Txt_mailserver_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_mailserver.TextChanged
        My.Settings.mailserver = Me.Txt_mailserver.Text
    End Sub

End Class
