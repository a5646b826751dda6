''' <summary>
''' Shows and edits the notes (opmerkingen rows) for the asset selected in F_activa's grid, newest
''' year first. Load fixes the window size, reads the book year and calls init, which every add,
''' edit or delete calls again to reload the grid. Notes older than the book year, or of kind "S",
''' cannot be deleted and open read-only for editing, while new notes are saved with kind "U" and
''' the book year. On closing, the newest note's year is written to the asset's aantekening column
''' and grid cell, or cleared when no notes remain. Double-click and keys reuse the toolbar buttons
''' through PerformClick.
''' </summary>
Public Class opmerkingen

    ''' <summary>
    ''' Book year that decides which notes are still editable; Val yields 0 for non-numeric text, so
    ''' then no note counts as older.
    ''' </summary>
    Public boekjaar As Integer
    Private Sub opmerkingen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DGV.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders)

    End Sub

    Private Sub opmerkingen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting both limits to the current size keeps the window from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        boekjaar = Val(F_activa.T_jaar.Text)
        Me.Text = "Aantekening(en) "
        Label1.Text = Trim(F_activa.adgv.CurrentRow.Cells(3).Value.ToString) & " nr." & F_activa.adgv.CurrentRow.Cells(0).Value.ToString
        init()

    End Sub
    Private Sub init()
        ' Grid columns follow the table: 0 is the id used by update and delete, 2 the year, 3 the
        ' text, 4 the kind compared with "S".
        DGV.DataSource = CreateDataTable("SELECT * FROM opmerkingen where activaid = " & F_activa.adgv.CurrentRow.Cells(0).Value & " order by jaar desc")

        DGV.Columns(0).Visible = False
        DGV.Columns(1).Visible = False
        DGV.Columns(4).Visible = False

        DGV.Columns(2).HeaderText = "Jaar"
        DGV.Columns(3).HeaderText = "Aantekening"

        DGV.Columns(2).Width = 40
        DGV.Columns(3).Width = 424

        DGV.Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' Row heights follow the wrapped text in column 3.
        DGV.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders)
    End Sub
    Private Sub DGV_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        If DGV.Rows.Count > 0 Then
            ' With boekjaar 2023, a note from 2021 or of kind "S" disables delete, while a 2023
            ' "U" note enables it.
            If DGV.CurrentRow.Cells(2).Value < boekjaar Or DGV.Item("soort", e.RowIndex).Value.ToString = "S" Then
                TS_delaant.Enabled = False
            Else
                TS_delaant.Enabled = True
            End If
        End If
    End Sub

    Private Sub TS_addaant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_addaant.Click

        opm_add.TXTopm.Text = ""
        opm_add.TXTopm.ReadOnly = False
        If opm_add.ShowDialog() = DialogResult.Cancel Then Exit Sub


        ' Apostrophes are doubled so the text fits inside the SQL string literal.
        ExecuteSQL("insert into opmerkingen (activaid, opm, jaar, soort) values (" & CInt(F_activa.adgv.CurrentRow.Cells(0).Value) & " , '" & Replace(opm_add.TXTopm.Text, "'", "''") & "', '" & boekjaar & "' , 'U')")
        init()


    End Sub

    Private Sub TS_editaant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_editaant.Click
        If DGV.Rows.Count = 0 Then Exit Sub
        opm_add.TXTopm.Text = DGV.CurrentRow.Cells(3).Value.ToString
        ' Same lock rule as CellEnter; a locked note can only be viewed, and OK writes the
        ' unchanged text back.
        If DGV.CurrentRow.Cells(2).Value < boekjaar Or DGV.CurrentRow.Cells(4).Value.ToString = "S" Then
            opm_add.TXTopm.ReadOnly = True
        Else
            opm_add.TXTopm.ReadOnly = False
        End If
        If opm_add.ShowDialog = DialogResult.Cancel Then Exit Sub

        ' Emptying the text and confirming removes the note instead of storing an empty one.
        If String.IsNullOrEmpty(opm_add.TXTopm.Text) Then
            ExecuteSQL("delete from opmerkingen where id = " & DGV.CurrentRow.Cells(0).Value & "")
        Else
            ExecuteSQL("update opmerkingen set opm = '" & Replace(opm_add.TXTopm.Text, "'", "''") & "' where id = " & DGV.CurrentRow.Cells(0).Value & "")
        End If

        init()
    End Sub

    Private Sub TS_delaant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_delaant.Click
        If DGV.Rows.Count = 0 Then Exit Sub

        F_syrinex_dialog.Text = "Aantekening"
        F_syrinex_dialog.label1.Text = "Verwijderen aantekening ?"
        F_syrinex_dialog.TS_annuleren.Visible = True
        F_syrinex_dialog.TS_ok.Visible = True
        If F_syrinex_dialog.ShowDialog() = DialogResult.OK Then
            ' Deletes only after OK in the shared confirmation dialog, then reloads the grid.
            ExecuteSQL("delete from opmerkingen where id = " & DGV.CurrentRow.Cells(0).Value & "")
            init()
        End If
    End Sub

    Private Sub opmerkingen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DGV.RowCount = 0 Then
            ExecuteSQL("update activa set aantekening = null where id = " & CInt(F_activa.adgv.CurrentRow.Cells(0).Value) & "")
            F_activa.adgv.CurrentRow.Cells("aantekening").Value = ""
        Else
            ' Row 0 holds the newest year because init sorts by jaar descending.
            ExecuteSQL("update activa set aantekening = '" & DGV.Item(2, 0).Value & "' where id = " & CInt(F_activa.adgv.CurrentRow.Cells(0).Value) & "")
            F_activa.adgv.CurrentRow.Cells("aantekening").Value = DGV.Item(2, 0).Value
        End If

    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' Double-click reuses the edit button so both paths share its lock rule.
        TS_editaant.PerformClick()
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' If the help page cannot be opened, a message is shown instead of an error.
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A38")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            ' Enter, Insert and Delete map to edit, add and delete through the toolbar buttons.
            Case Keys.Enter
                TS_editaant.PerformClick()
            Case Keys.Insert
                TS_addaant.PerformClick()
            Case Keys.Delete
                TS_delaant.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 so the KeyDown handlers open the help page.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub opmerkingen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A38")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        Me.Close()
    End Sub
End Class
