''' <summary>
''' A settings dialog for choosing between two grondslag methods ("aw-rw" or "aw") and entering a
''' year. Load copies My.Settings.methode into both grondslag and grondslag_oud and checks the
''' matching radio button. The update button accepts only years 1900 to 2006, then sets grondslag,
''' shows it on F_activa and writes it to the NAW table. Cancel copies grondslag_oud back into
''' grondslag.
''' </summary>
Public Class F_cum_syrinex

    Private Sub F_cum_syrinex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A13")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", vbOKOnly + vbInformation, "website niet gevonden")
                End Try

            Case Keys.Escape
                TB_annuleer.PerformClick()

            Case Keys.Return
                TB_bijwerken.PerformClick()

        End Select

    End Sub
    ''' <summary>
    ''' Value of grondslag when the form loads, kept so cancel can put it back.
    ''' </summary>
    Private grondslag_oud As String

    Private Sub F_cum_syrinex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting the minimum and maximum to the same current size stops the user from resizing
        ' the form.
        MinimumSize = Me.Size
        MaximumSize = Me.Size


        ' Without KeyPreview, the form's KeyDown would not see F1, Escape or Return while a child
        ' control has focus.
        KeyPreview = True

        TxtKeuze.Text = "2006"

        grondslag_oud = My.Settings.methode

        grondslag = My.Settings.methode


        'RB1 = restwaarde methode
        'RB2 = afschrijving " "
        If grondslag = "aw-rw" Then
            RB1.Checked = True
        Else
            RB2.Checked = True
        End If

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 so the link reuses the KeyDown help handler.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        grondslag = grondslag_oud
        Me.Close()
    End Sub

    Private Sub TB_bijwerken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_bijwerken.Click
        'eerst keuze jaar checken

        Dim fout As Object = 1
        ' Val reads the leading number, so "1999abc" passes as 1999; non-numeric text gives 0 and
        ' fails.
        For i = 1900 To 2006
            If Val(TxtKeuze.Text) = i Then
                fout = 0
                Exit For
            End If
        Next

        If fout = 1 Then
            F_syrinex_dialog.Text = "Fout"
            F_syrinex_dialog.label1.Text = "Ongeldige jaar ingevuld"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            TxtKeuze.Focus()          'niet goed in het vb maar bij refresh gaat het mis
            TxtKeuze.Select(0, TxtKeuze.Text.Length)
            Exit Sub
        End If

        ' Anything other than RB1 checked counts as "aw".
        If RB1.Checked Then
            'restwaarde methode
            grondslag = "aw-rw"
        Else
            grondslag = "aw" 'afschrijving methode
        End If

        F_activa.TXTgrondslag.Text = "Grondslag " & grondslag

        ' With no WHERE clause, every row in NAW gets the new methode.
        ExecuteSQL("UPDATE NAW SET methode = '" & grondslag & "' ")

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub
End Class
