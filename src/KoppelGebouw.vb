Public Class KoppelGebouw
    ''' <summary>
    ''' Set by the caller before ShowDialog: the asset to link, and its description for the
    ''' title (read from the database when the caller gives none).
    ''' </summary>
    Friend activa_id As String
    Friend activum As String

    Private Sub B_kies_gebouw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_kies_gebouw.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        koppel()
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Close()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' Row -1 is the column header.
        If e.RowIndex >= 0 Then B_kies_gebouw.PerformClick()
    End Sub

    Private Sub DGV_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        ' Column 4, the investment amount, shows two decimals.
        If e.ColumnIndex = 4 Then
            e.Value = String.Format("{0:F2}", e.Value)
        End If
    End Sub

    Private Sub KoppelGebouw_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' editactiva sets only activa_id, so a description from an earlier caller must not stay.
        activum = ""
    End Sub

    Private Sub KoppelGebouw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.producthelp.example/drupal/Faq/A5")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Enter
                B_kies_gebouw.PerformClick()
            Case Keys.Escape
                Close()
        End Select
    End Sub

    Private Sub KoppelGebouw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MinimumSize = Size
        MaximumSize = Size
        KeyPreview = True
        init()
        If String.IsNullOrEmpty(activum) Then
            Dim tabel As New DataTable
            Dim adapter As New OleDb.OleDbDataAdapter("select middel from activa where id = ?", cnnString)
            adapter.SelectCommand.Parameters.AddWithValue("@id", Val(activa_id))
            adapter.Fill(tabel)
            If tabel.Rows.Count > 0 Then activum = tabel.Rows(0).Item(0).ToString
        End If
        Label1.Text = "Koppel " & Trim(activum) & " aan:"
        Label2.Text = "Dubbelklik of enter een regel om te koppelen"
        If DGV.RowCount = 0 Then
            ' With no buildings the message is shown and the form closes during Load.
            F_syrinex_dialog.Text = "Koppelen activa"
            F_syrinex_dialog.label1.Text = "Er zijn nog geen gebouwen, voer eerst een gebouw in. "
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Close()
        End If
    End Sub

    ''' <summary>
    ''' The buildings (gb_gw '1') not disposed before the book year, as F_K_gebouw lists them:
    ''' column 0 the number, 2 the group, 4 the amount.
    ''' </summary>
    Private Sub init()
        Dim tabel As New DataTable
        Dim adapter As New OleDb.OleDbDataAdapter("select id, middel, groep, investering, aanschaf, Dd_desinvest from activa where (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= ?) and gb_gw = '1' order by id", cnnString)
        adapter.SelectCommand.Parameters.AddWithValue("@jaar", CStr(Val(F_activa.T_jaar.Text)))
        adapter.Fill(tabel)
        DGV.DataSource = tabel

        DGV.Columns.Item(0).HeaderText = "Nr"
        DGV.Columns.Item(1).HeaderText = "Middel"
        DGV.Columns.Item(2).HeaderText = "Groep"
        DGV.Columns.Item(3).HeaderText = "Inv.datum"
        DGV.Columns.Item(4).HeaderText = "Investering"
        DGV.Columns.Item(5).HeaderText = "Desinvestering"
        DGV.Columns.Item(0).Width = 30
        DGV.Columns.Item(1).Width = 200
        DGV.Columns.Item(2).Width = 163
        DGV.Columns.Item(3).Width = 100
        DGV.Columns.Item(4).Width = 100
        DGV.Columns.Item(5).Width = 100
        DGV.Columns.Item(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Focus()
    End Sub

    ''' <summary>
    ''' Links asset activa_id to the chosen building in the database: its gebouw becomes the
    ''' building's id and it takes the building's group, as F_K_gebouw does in the grid.
    ''' </summary>
    Private Sub koppel()
        Using cnn As New OleDb.OleDbConnection(cnnString)
            cnn.Open()
            Dim cmd As New OleDb.OleDbCommand("update activa set gebouw = ?, groep = ? where id = ?", cnn)
            cmd.Parameters.AddWithValue("@gebouw", DGV.CurrentRow.Cells(0).Value)
            cmd.Parameters.AddWithValue("@groep", DGV.CurrentRow.Cells(2).Value.ToString)
            cmd.Parameters.AddWithValue("@id", Val(activa_id))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Reuses the F1 handler, which depends on KeyPreview.
        SendKeys.Send("{F1}")
    End Sub
End Class
