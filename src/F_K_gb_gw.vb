''' <summary>
''' A fixed-size picker dialog lists five numbered categories (codes 0–4 with descriptions) and
''' writes the chosen row back to the form named by general.wie_kiest. The button, a double-click,
''' Enter and NumPad0–4 all confirm through B_kies_gb_gw.PerformClick, so one handler does the
''' copying. Load fills the grid once. Load and Activated both place the current cell: in
''' "wijzig_item" mode at the row index read from F_activa.adgv, otherwise at the top via Ctrl+Home.
''' </summary>
Public Class F_K_gb_gw

    Private Sub B_kies_gb_gw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_kies_gb_gw.Click
        ' The item forms receive both code and description, while "editactiva" and "import"
        ' receive only the code. Any other wie_kiest value copies nothing, but the form still
        ' closes.
        Select Case general.wie_kiest

            Case Is = "add_item"
                F_Add_item.T_gb_gw.Text = dgv_gb_gw.CurrentRow.Cells(0).Value
                F_Add_item.T_gb_gw_omsch.Text = dgv_gb_gw.CurrentRow.Cells(1).Value

            Case Is = "wijzig_item"
                F_Wijzig_item.T_gb_gw.Text = dgv_gb_gw.CurrentRow.Cells(0).Value
                F_Wijzig_item.T_gb_gw_omsch.Text = dgv_gb_gw.CurrentRow.Cells(1).Value

            Case Is = "editactiva"
                editactiva.Txtavs.Text = dgv_gb_gw.CurrentRow.Cells(0).Value

            Case Is = "import"
                ' This overwrites the first cell of whatever row is current in the import grid.
                excelimport.DGV.CurrentRow.Cells(0).Value = dgv_gb_gw.CurrentRow.Cells(0).Value

        End Select
        Me.Close()


    End Sub

    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Me.Close()
    End Sub

    Private Sub dgv_gb_gw_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_gb_gw.CellDoubleClick
        B_kies_gb_gw.PerformClick()
    End Sub

    Private Sub F_K_gb_gw_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        dgv_gb_gw.Focus()
        If dgv_gb_gw.Rows.Count > 0 Then
            If general.wie_kiest = "wijzig_item" Then

                ' Column 1 of F_activa's current row is used directly as a row index, so it must
                ' be 0–4. For example, a value of 3 selects "3 - Goodwill".
                dgv_gb_gw.CurrentCell = dgv_gb_gw(1, F_activa.adgv.CurrentRow.Cells(1).Value)
            Else
                ' The grid has focus, so the Ctrl+Home keystroke moves its selection to the first
                ' cell.
                SendKeys.Send("^{HOME}")
            End If
        End If
    End Sub

    Private Sub F_K_gb_gw_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' On close, the selection goes back to the first row.
        dgv_gb_gw.CurrentCell = dgv_gb_gw(1, 0)


    End Sub

    Private Sub F_K_gb_gw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)

            Case Keys.Enter
                B_kies_gb_gw.PerformClick()

            Case Keys.F1
                Try
                    ' Any failure to open the help page is caught and reported as a missing
                    ' connection.
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A4")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            Case Keys.Escape
                Me.Close()

            ' Each NumPad digit selects the row with the same index, which holds the same code
            ' because PopulateDataGridView adds codes 0–4 in order.
            Case Keys.NumPad0
                dgv_gb_gw.CurrentCell = dgv_gb_gw(1, 0)
                B_kies_gb_gw.PerformClick()
            Case Keys.NumPad1
                dgv_gb_gw.CurrentCell = dgv_gb_gw(1, 1)
                B_kies_gb_gw.PerformClick()
            Case Keys.NumPad2
                dgv_gb_gw.CurrentCell = dgv_gb_gw(1, 2)
                B_kies_gb_gw.PerformClick()
            Case Keys.NumPad3
                dgv_gb_gw.CurrentCell = dgv_gb_gw(1, 3)
                B_kies_gb_gw.PerformClick()
            Case Keys.NumPad4
                dgv_gb_gw.CurrentCell = dgv_gb_gw(1, 4)
                B_kies_gb_gw.PerformClick()

        End Select
    End Sub

    Private Sub F_K_gb_gw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        ' KeyPreview lets the form's KeyDown see Enter, Escape, F1 and NumPad keys before the grid
        ' does.
        Me.KeyPreview = True

        ' Rows are added only when the grid is empty, so a reused form instance does not get the
        ' five rows twice.
        If dgv_gb_gw.Rows.Count = 0 Then

            PopulateDataGridView()

        End If

        dgv_gb_gw.Focus()
        If general.wie_kiest = "wijzig_item" Then

            dgv_gb_gw.CurrentCell = dgv_gb_gw(1, F_activa.adgv.CurrentRow.Cells(1).Value)

        Else
            SendKeys.Send("^{HOME}")

        End If

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' The link sends F1, which KeyDown handles through KeyPreview.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub PopulateDataGridView()
        Dim row0() As String = {"0", "0 - Overige"}
        Dim row1() As String = {"1", "1 - Gebouw"}
        Dim row2() As String = {"2", "2 - Behorend tot gebouw"}
        Dim row3() As String = {"3", "3 - Goodwill"}
        Dim row4() As String = {"4", "4 - Immateriële vaste activa"}
        With dgv_gb_gw.Rows
            .Add(row0)
            .Add(row1)
            .Add(row2)
            .Add(row3)
            .Add(row4)
        End With
        activasoort.HeaderText = Nothing

    End Sub


End Class
