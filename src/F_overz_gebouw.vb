''' <summary>
''' A fixed-size form that lists the assets of the building selected in F_activa's grid. On load it
''' takes the caption and building number from that grid's current row. It then queries activa rows
''' with gb_gw '2' that are not divested before the year in F_activa.T_jaar, and binds them to DGV
''' with fixed headers and widths. F1 and the help link open the online FAQ, and Escape or OK close
''' the form.
''' </summary>
Public Class F_overz_gebouw
    Friend gebouw As Integer
    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        Me.Close()
    End Sub

    Private Sub DGV_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        ' Column 4 holds investering; F2 shows a numeric value with two decimals, e.g. 1234.5
        ' becomes 1234.50.
        If e.ColumnIndex = 4 Then

            e.Value = String.Format("{0:F2}", e.Value)
        End If
    End Sub

    Private Sub F_overz_gebouw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Try
                Process.Start("http://www.helpcenter.example/drupal/Faq/A5")
            Catch
                MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
            End Try
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub F_overz_gebouw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting equal minimum and maximum sizes stops the user from resizing the form.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        ' F_activa.adgv must have a current row; column 3 supplies the caption and column 4 the
        ' building number.
        L_overz_geb.Text = F_activa.adgv.CurrentRow.Cells(3).Value
        gebouw = F_activa.adgv.CurrentRow.Cells(4).Value
        init()
    End Sub
    Private Sub init()
        ' A row is kept if Dd_desinvest is empty or its last four characters, compared as text,
        ' are at least the year; with year 2020, "31-12-2021" is kept.
        DGV.DataSource = general.CreateDataTable("select id, middel, groep, investering, aanschaf from activa where gebouw = " & gebouw & " and gb_gw = '2' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(F_activa.T_jaar.Text) & "') order by id ")
        ' These column indexes follow the order of the select list.
        DGV.Columns(0).HeaderText = "Nr"
        DGV.Columns(1).HeaderText = "Middel"
        DGV.Columns(2).HeaderText = "Groep"
        DGV.Columns(3).HeaderText = "Inv.datum"
        DGV.Columns(4).HeaderText = "Investering"
        DGV.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(0).Width = 40
        DGV.Columns(1).Width = 150
        DGV.Columns(2).Width = 135
        DGV.Columns(3).Width = 80
        DGV.Columns(4).Width = 95
    End Sub
    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' The F1 key is simulated so the KeyDown handler opens the help page.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
End Class
