' Lists the assets that have no WOZ record for the year typed on F_activa and lets the user enter
' one. init builds the query, binds the result to the grid and sets column layout. Double-click,
' Enter and the button all go through wijzigwoz, which hands the current row to F_Woz, shows it
' modally and then reruns init so the completed asset drops out of the list.
Imports System.Windows.Forms

Public Class ctrl_woz

    Friend sqltxt As String

    Private Sub ctrl_woz_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk-site.example/drupal/Faq/A42")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub ctrl_woz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Ontbrekende WOZ gegevens " & Trim(F_activa.T_jaar.Text)

        init()
    End Sub

    Private Sub init()
        ' Keeps gb_gw '1' assets invested in or before the year, not divested before it (empty,
        ' NULL or a Dd_desinvest ending in that year or later), and not yet in woz for that year.
        ' The year checks compare the last four characters as text, so for 2023 a row ending in
        ' "2024" stays. Val turns non-numeric input into 0.
        sqltxt = "select activa.id, activa.gb_gw, activa.middel, activa.investering, activa.aanschaf " & _
            "from activa where activa.gb_gw = '1' and (Dd_desinvest = '' or Dd_desinvest IS NULL " & _
            "OR RIGHT(Dd_desinvest, 4) >= '" & Val(F_activa.T_jaar.Text) & "')" & _
            "and RIGHT(Investering, 4) <= '" & Val(F_activa.T_jaar.Text) & "' and activa.id not in " & _
            "( select middel from woz where jaar = '" & Val(F_activa.T_jaar.Text) & "')"

        Me.DGV.DataSource = general.CreateDataTable(sqltxt)

        ' Column indexes follow the select order: id, gb_gw, middel, investering, aanschaf.
        Me.DGV.Columns(0).Width = 50
        Me.DGV.Columns(1).Width = 40
        Me.DGV.Columns(2).Width = 202
        Me.DGV.Columns(3).Width = 70
        Me.DGV.Columns(4).Width = 120

        Me.DGV.Columns(0).HeaderText = "Nr"
        Me.DGV.Columns(1).HeaderText = "AvS"
        Me.DGV.Columns(2).HeaderText = "Activum"
        Me.DGV.Columns(3).HeaderText = "Inv.datum"
        Me.DGV.Columns(4).HeaderText = "Investering"

        Me.DGV.Columns(4).DefaultCellStyle().Alignment() = DataGridViewContentAlignment.MiddleRight
        Me.DGV.Columns(2).HeaderCell.Style().Alignment() = DataGridViewContentAlignment.MiddleLeft
        Me.DGV.Columns(4).HeaderCell.Style().Alignment() = DataGridViewContentAlignment.MiddleRight
    End Sub

    Private Sub DGV_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        If e.ColumnIndex = 4 Then
            ' Shows two decimals, so 1234.5 displays as "1234.50".
            e.Value = String.Format("{0:F2}", e.Value)
        End If
    End Sub

    Private Sub DGV_CellmouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseDoubleClick
        ' Row -1 is the header row.
        If e.RowIndex = -1 Then Exit Sub
        wijzigwoz()
    End Sub

    Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Return Then
            wijzigwoz()
        End If
    End Sub

    Private Sub BTwoz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTwoz.Click
        wijzigwoz()
    End Sub

    Private Sub wijzigwoz()
        If Me.DGV.Rows.Count = 0 Then Exit Sub
        F_Woz.activa_id = DGV.CurrentRow.Cells(0).Value.ToString
        F_Woz.activum = DGV.CurrentRow.Cells(2).Value.ToString
        ' Year is read late-bound from the cell value, so column 3 must hold a date.
        F_Woz.investeringsjaar = DGV.CurrentRow.Cells(3).Value.year
        F_Woz.ShowDialog()
        ' Requery after the dialog closes so the list reflects any WOZ record just saved.
        init()
    End Sub


    Private Sub BTsluit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTsluit.Click
        Me.Close()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub

End Class
