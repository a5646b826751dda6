''' <summary>
''' Loads activa rows for a year taken from the first NAW record, lets the user remove selected
''' rows, and saves the removals when the form closes.
''' </summary>
Public Class F_verw_desinv
  Private Sub F_verw_desinv_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Try
      ' Commits a pending grid edit so that Update includes it.
      ActivaBindingSource.EndEdit()
      ' On error the message is shown and the form still closes.
      ActivaTableAdapter.Update(LasDataSet.activa)
    Catch ex As Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub
  Private Sub F_verw_desinv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.F1 Then
      Try
        System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A21") '<-- als er iets met hulpbestanden mis gaat gebruiken
      Catch
        MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
      End Try
    End If
  End Sub
  Private Sub F_verw_desinv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Lets F1 reach KeyDown even when a grid has focus.
    KeyPreview = True 'voor F1
    Me.NAWTableAdapter.Fill(Me.LasDataSet.NAW)
    ' An empty or null cell gives "1900", and a value of 2024 gives "2023".
    Dim jjjj As Object = If(String.IsNullOrEmpty(Dgv_naw.Rows(0).Cells(7).Value.ToString), "1900", Convert.ToString(Dgv_naw.Rows(0).Cells(7).Value - 1)) 'in NAW staan nog de laatste jaarstukken dus -1
    ActivaTableAdapter.FillBy_verw_desinv(LasDataSet.activa, jjjj)
    'WOZ
    WozTableAdapter.Fill(LasDataSet.Woz)
  End Sub
  Private Sub Bt_verw_regel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_verw_regel.Click
    For j As Object = 1 To DataGridView2.SelectedRows.Count
      ' Each removal shrinks the selection, so index 0 is always the next selected row.
      ActivaBindingSource.RemoveAt(DataGridView2.SelectedRows.Item(0).Index)
    Next
  End Sub

  Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
    ' Reaches KeyDown through KeyPreview, which opens the same help page.
    SendKeys.Send("{F1}")
  End Sub
End Class
