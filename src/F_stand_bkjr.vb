''' <summary>
''' Lets the user pick a book year and one of two valuation bases, then writes them back to the
''' F_activa form and to the NAW table. Load takes the year from F_activa.T_jaar and the basis from
''' My.Settings.methode. Saving checks the year, sets grondslag and runs the updates. Cancelling
''' puts grondslag back to the value remembered at load.
''' </summary>
Public Class F_stand_bkjr
    ''' <summary>
    ''' Value of My.Settings.methode at load, which cancel copies back into grondslag.
    ''' </summary>
    Private grondslag_oud As String

    Private Sub F_stand_bkjr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F1 Then
            Try
                Call System.Diagnostics.Process.Start("http://www.assethelp.example/drupal/Faq/A2")
            Catch
                MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
            End Try

        End If

        If e.KeyCode = Keys.Enter Then
            TB_opslaan.PerformClick()
        End If

        If e.KeyCode = Keys.Escape Then
            TB_annuleer.PerformClick()
        End If

    End Sub

    Private Sub F_stand_bkjr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes keep the dialog from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size

        ' Lets the form's KeyDown see F1, Enter and Escape before the focused control does.
        Me.KeyPreview = True

        Dim ToolTip1 As New ToolTip()
        With ToolTip1
            .AutoPopDelay = 8000
            .InitialDelay = 200
            .ReshowDelay = 500
            .ShowAlways = True
            .SetToolTip(Me.Txtboekjaar, "Kies een jaar tussn 1900 en 2099")
        End With

        grondslag_oud = My.Settings.methode

        If My.Settings.methode = "aw-rw" Then
            RB1.Checked = True
        Else
            RB2.Checked = True
        End If

        Me.Txtboekjaar.Text = F_activa.T_jaar.Text
        Me.Txtboekjaar.Focus()
        Me.Txtboekjaar.SelectAll()
        Me.GroupBox1.ForeColor = Color.Navy
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Reuses the F1 handler in KeyDown, so the link and the key open the same help page.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Txtboekjaar.Text = Nothing
        grondslag = grondslag_oud
        Me.Close()
    End Sub

    Private Sub TB_opslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_opslaan.Click


        Dim telfout As Object = 1
        Dim counter As Object
        ' Only a Val result that equals a whole number from 1900 to 2099 clears telfout, e.g.
        ' "2024" passes but "2024.5" or "abc" (Val 0) fails.
        For counter = 1900 To 2099
            If Val(Txtboekjaar.Text) = counter Then
                telfout = 0
                Exit For
            End If
        Next counter

        ' A rejected year is selected for retyping and nothing is saved.
        If telfout = 1 Then
            Me.Txtboekjaar.Focus()
            Me.Txtboekjaar.Select(0, Txtboekjaar.Text.Length)
            Exit Sub
        End If

        F_activa.T_jaar.Text = Txtboekjaar.Text
        F_activa.T_jaar.Visible = True
        F_activa.TXTboekjaar.Visible = True

        If RB1.Checked = True Then
            grondslag = "aw-rw"
            F_activa.TXTgrondslag.Text = "Grondslag :  aw - rw - hir"
        Else
            grondslag = "aw"
            F_activa.TXTgrondslag.Text = "Grondslag :  aw - hir"
        End If

        ' Quotes in the year are doubled so the text stays inside its SQL string literal.
        ExecuteSQL("UPDATE NAW SET methode = '" + grondslag + "',jaar = '" + Replace(Txtboekjaar.Text, "'", "''") + "'")

        ExecuteSQL("UPDATE NAW SET boekjaar1 = '" + Replace(Txtboekjaar.Text, "'", "''") + "'")
        F_activa.boekjaar1 = Txtboekjaar.Text
        ' The closing date is the last day of the chosen year, e.g. "31-12-2024".
        ExecuteSQL("UPDATE NAW SET afsdatum = '31-12-" + Replace(Txtboekjaar.Text, "'", "''") + "'")

        Me.Close()

    End Sub

End Class
