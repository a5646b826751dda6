''' <summary>
''' Edits the value in column 2 of the row selected in F_activa's adgv grid. Load copies that value
''' into T_groep and remembers the row in rij. TB_ok writes the text back to that cell, while
''' TB_annuleer closes without writing.
''' </summary>
Public Class F_w_groep
    ''' <summary>
    ''' Row index of the edited cell, stored as a string, set once on Load so TB_ok writes to the
    ''' same row.
    ''' </summary>
    Public rij
    Private Sub F_w_groep_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        K_groep.Focus()
    End Sub

    Private Sub F_w_groep_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    Process.Start("http://www.assethelp.example/drupal/Faq/A34")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
        End Select
    End Sub

    Private Sub F_w_groep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes keep the form from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        form_grid = True
        rij = F_activa.adgv.CurrentCell.RowIndex.ToString
        ' Moves the grid selection to the cell being edited.
        F_activa.adgv.CurrentCell = F_activa.adgv(2, rij)
        Label1.Text = "wijzig " & Trim(F_activa.adgv(2, rij).Value.ToString) & " in"
        T_groep.Text = F_activa.adgv(2, rij).Value
    End Sub

    Private Sub K_groep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_groep.Click
        F_k_groep.ShowDialog()
        TB_ok.Focus()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Reuses the F1 branch of KeyDown instead of opening the help page here.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        ' Only this path changes the grid; closing any other way leaves the cell unchanged.
        F_activa.adgv(2, rij).Value = T_groep.Text
        Me.Close()
    End Sub
End Class
