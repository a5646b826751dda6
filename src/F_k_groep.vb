''' <summary>
''' Lets the user pick one of the distinct groep values from the activa table and writes the choice
''' back to whichever form opened this one. Load fills dgv_groep and, when general.form_grid is
''' False, moves F_activa's grid to column 2 of its current row. Choosing a group by button,
''' double-click or Enter copies the value into that grid cell, into the T_groep box of the form
''' named by general.wie_kiest, or both, and then closes.
''' </summary>
Public Class F_k_groep

    Private Sub B_kies_groep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_kies_groep.Click

        If general.form_grid = False Then
            ' Column 2 was made current by Load, so the chosen group lands there; focus then moves
            ' to column 3 of the same row, held as text in r.
            Dim q As Integer = F_activa.adgv.CurrentCell.RowIndex
            Dim r As Object = q.ToString
            F_activa.adgv.CurrentCell.Value = dgv_groep.CurrentCell.Value
            F_activa.adgv.CurrentCell = F_activa.adgv(3, r)
        End If

        ' Any wie_kiest value not listed here updates no text box, so only the grid write above
        ' can take effect.
        Select Case general.wie_kiest
            Case Is = "add_item"
                F_Add_item.T_groep.Text = Trim(dgv_groep.CurrentCell.Value.ToString)
            Case Is = "wijzig_item"
                F_Wijzig_item.T_groep.Text = Trim(dgv_groep.CurrentCell.Value.ToString)
            Case Is = "wijzig_groep"
                F_w_groep.T_groep.Text = Trim(dgv_groep.CurrentCell.Value.ToString)
            Case Is = "editactiva"
                editactiva.T_groep.Text = Trim(dgv_groep.CurrentCell.Value.ToString)
        End Select

        Me.Close()
    End Sub
    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Me.Close()
    End Sub

    Private Sub dgv_groep_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_groep.CellDoubleClick
        B_kies_groep.PerformClick()
    End Sub

    Private Sub F_k_groep_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' A failure to start the browser is reported to the user as a missing internet
            ' connection.
            Try
                System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A7")
            Catch
                MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
            End Try
        End If

        If e.KeyCode = Keys.Enter Then
            B_kies_groep.PerformClick()
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub F_k_groep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        ' KeyPreview lets KeyDown see F1, Enter and Escape even while the grid has focus.
        Me.KeyPreview = True
        dgv_groep.DataSource = CreateDataTable("select distinct groep from activa order by groep")
        If general.form_grid = False Then
            Dim r As Object = F_activa.adgv.CurrentCell.RowIndex.ToString
            F_activa.adgv.CurrentCell = F_activa.adgv(2, r)
        End If
        ' With no groups at all, the entry dialog is shown modally and this form closes without a
        ' choice.
        If dgv_groep.RowCount = 0 Then
            F_syrinex_dialog.Text = "Invoeren groep"
            F_syrinex_dialog.label1.Text = "Er zijn nog geen groepen, voer een groep in. "
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Me.Close()
        End If
        dgv_groep.Focus()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending F1 routes the link through KeyDown, so help opens from one place.
        SendKeys.Send("{F1}")
    End Sub

End Class
