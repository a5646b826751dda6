''' <summary>
''' Shows the WOZ rows stored for one asset, newest year first, and lets the user add, edit or
''' delete them through separate dialogs. The caller sets activa_id and activum before the form
''' loads, and Load reads the booking year from F_activa. After each confirmed dialog, init reloads
''' the grid and re-evaluates which buttons are enabled. Row 0 is always the latest year, and only
''' that row can be deleted. Closing refills F_activa's Woz table so the parent form shows the
''' changes.
''' </summary>
Public Class F_Woz
    Friend rij, activa_id, boekjaar, investeringsjaar As Integer
    Friend activum As String
    Private Sub F_Woz_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Reload the parent's dataset because rows may have been added, edited or deleted here.
        F_activa.WozTableAdapter.Fill(F_activa.LasDataSet.Woz)
    End Sub
    Private Sub F_Woz_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcut keys click the toolbar buttons, so each action runs the same handler and
        ' respects its enabled state.
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' If the help page cannot be opened, a message is shown instead of an
                    ' unhandled exception.
                    Process.Start("http://www.assethelp.example/drupal/Faq/A22")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Enter
                TS_editwoz.PerformClick()
            Case Keys.Insert
                TS_addwoz.PerformClick()
            Case Keys.Delete
                TS_delwoz.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub F_Woz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case "."c
                ' A typed point becomes a comma, so numbers entered in this form use a comma as
                ' the decimal separator.
                e.KeyChar = ","c
            Case Else
                e.KeyChar = e.KeyChar
        End Select
    End Sub
    Private Sub F_Woz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting minimum and maximum to the current size stops the user from resizing the form.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        WOZbottom.X = Me.Location.X
        WOZbottom.Y = Me.Location.Y + Me.Height
        ' Val returns 0 for non-numeric text, so an empty year field makes every row's year at
        ' least boekjaar.
        boekjaar = Val(F_activa.T_jaar.Text)
        Me.Text = "WOZ-gegevens"
        Label1.Text = activum
        init()
    End Sub
    Private Sub init()
        ' Sorting by jaar descending puts the latest year in row 0, which the delete action and
        ' the enabling checks rely on.
        wozdgv.DataSource = CreateDataTable("Select jaar, woz, eigengebruik, id from woz where middel = " & activa_id & " order by jaar desc")
        wozdgv.Columns("woz").SortMode = DataGridViewColumnSortMode.NotSortable
        wozdgv.Columns("jaar").SortMode = DataGridViewColumnSortMode.NotSortable
        wozdgv.Columns("eigengebruik").SortMode = DataGridViewColumnSortMode.NotSortable
        wozdgv.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        wozdgv.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        wozdgv.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The id column stays in the data source for the delete statement but is hidden from the
        ' user.
        wozdgv.Columns(3).Visible = False
        wozdgv.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        wozdgv.Columns(1).DefaultCellStyle.Format = "N2"
        wozdgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        wozdgv.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        wozdgv.Columns(0).Width = 63
        wozdgv.Columns(1).Width = 140
        wozdgv.Columns(2).Width = 88
        If wozdgv.Rows.Count > 0 Then
            If wozdgv.RowCount > 0 Then
                ' For example, with boekjaar 2020 and a top row of 2021, delete and edit are
                ' enabled; a top row of 2019 disables both.
                If wozdgv.Item(0, 0).Value >= boekjaar Then
                    TS_delwoz.Enabled = True
                Else
                    TS_delwoz.Enabled = False
                End If
                If wozdgv.Item(0, 0).Value >= boekjaar Then
                    TS_editwoz.Enabled = True
                Else
                    TS_editwoz.Enabled = False
                End If
            End If
        Else
            TS_delwoz.Enabled = False
            TS_editwoz.Enabled = False
        End If
        wozdgv.Focus()
    End Sub
    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' The link reuses the F1 branch of the KeyDown handler.
        SendKeys.Send("{F1}")
    End Sub
    Private Sub TS_addwoz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_addwoz.Click
        If (F_woz_add.ShowDialog() = DialogResult.OK) Then
            init()
        End If
    End Sub
    Private Sub TS_delwoz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_delwoz.Click
        F_syrinex_dialog.Text = "Verwijderen WOZ regel"
        ' The message and the delete both use row 0, not the selected row.
        F_syrinex_dialog.label1.Text = "De WOZ gegevens van het jaar " & wozdgv.Item(0, 0).Value.ToString & " worden verwijderd."
        F_syrinex_dialog.TS_annuleren.Visible = True
        F_syrinex_dialog.TS_ok.Visible = True
        If F_syrinex_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The row is deleted by its hidden id, and init then reloads the grid.
            ExecuteSQL("delete from woz where id = " & wozdgv.Rows(0).Cells(3).Value & "")
            init()
        End If
    End Sub
    Private Sub TS_editwoz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_editwoz.Click
        If (F_woz_edit.ShowDialog() = DialogResult.OK) Then
            init()
        End If
    End Sub
    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        Me.Close()
    End Sub
    Private Sub wozdgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles wozdgv.CellDoubleClick
        TS_editwoz.PerformClick()
    End Sub
    Private Sub wozdgv_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles wozdgv.CellEnter
        If wozdgv.RowCount > 0 Then
            ' Delete needs the cursor on row 0, while edit is allowed on any row whose year is at
            ' least boekjaar. With rows 2022, 2021 and 2020 and boekjaar 2021, entering row 1
            ' enables edit only, and entering row 2 disables both.
            If wozdgv.Item(0, 0).Value >= boekjaar And e.RowIndex = 0 Then
                TS_delwoz.Enabled = True
            Else
                TS_delwoz.Enabled = False
            End If
            If wozdgv.Item(0, e.RowIndex).Value >= boekjaar Then
                TS_editwoz.Enabled = True
            Else
                TS_editwoz.Enabled = False
            End If
        End If
    End Sub

End Class
