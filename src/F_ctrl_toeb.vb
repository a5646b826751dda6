''' <summary>
''' Shows the activa rows whose id equals their gebouw value, whose gb_gw is '2', and that are not
''' disinvested before the year in F_activa's year box, and lets the user link one. The button, a
''' double-click on a data row and Enter in the grid all call koppel. koppel hands the current row's
''' number and name to KoppelGebouw, shows it modally, then reruns init so the grid is requeried. F1
''' opens a help page, and Escape closes the form.
''' </summary>
Public Class F_ctrl_toeb

    Private Sub BTkoppel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTkoppel.Click
        Call koppel()

    End Sub

    Private Sub BTsluit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTsluit.Click
        Me.Close()
    End Sub

    Private Sub DGV_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        ' Column 4 holds the investment amount, shown with two decimals, for example 1234.5
        ' becomes "1234.50".
        If e.ColumnIndex = 4 Then
            e.Value = String.Format("{0:F2}", e.Value)

        End If
    End Sub


    Private Sub DGV_CellmouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseDoubleClick
        ' RowIndex -1 is the header row, so double-clicking a header does not link.
        If Not e.RowIndex = -1 Then
            Call koppel()
        End If
    End Sub

    Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call koppel()
        End If

    End Sub

    Private Sub F_ctrl_toeb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpsite.example/drupal/Faq/A41")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub F_ctrl_toeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(582, 510)
        Me.Text = "Overzicht NIET gekoppelde activa"
        Me.Visible = True
        DGV.Visible = True
        Call init()
    End Sub

    Private Sub init()
        ' The year test compares the last four characters of Dd_desinvest as text, so '31-12-2023'
        ' against year 2024 gives '2023' >= '2024', which is false, and the row is excluded. A
        ' non-numeric year box makes Val return 0, so every dated row passes.
        DGV.DataSource = general.CreateDataTable("select id, middel, groep, investering, aanschaf from activa where id = gebouw and gb_gw = '2' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(F_activa.T_jaar.Text) & "') order by id ")
        DGV.Columns(0).HeaderText = "Nr"
        DGV.Columns(1).HeaderText = "Middel"
        DGV.Columns(2).HeaderText = "Groep"
        DGV.Columns(3).HeaderText = "Inv.datum"
        DGV.Columns(4).HeaderText = "Investering"
        DGV.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DGV.Columns(0).Width = 40
        DGV.Columns(1).Width = 162
        DGV.Columns(2).Width = 160
        DGV.Columns(3).Width = 97
        DGV.Columns(4).Width = 97
        Label2.Text = "Dubbelklik of enter een regel om te koppelen"
        DGV.Focus()
    End Sub

    Private Sub koppel()
        ' With no rows there is no CurrentRow to read.
        If DGV.Rows.Count = 0 Then
            Exit Sub
        End If
        KoppelGebouw.activa_id = DGV.CurrentRow.Cells(0).Value.ToString
        KoppelGebouw.activum = DGV.CurrentRow.Cells(1).Value.ToString
        KoppelGebouw.ShowDialog()
        ' Requeries after the dialog closes so the list reflects any changes made there.
        Call init()

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 so help opens through the same path as the key press.
        SendKeys.Send("{F1}")
    End Sub
End Class
