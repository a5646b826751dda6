' Shows the documents stored in the edoc table for the asset selected in the F_activa grid, and
' lets the user add, edit, open or delete them. init reloads the grid on load, after an add or
' edit dialog returns OK, and after a confirmed delete. Opening a document writes its stored bytes
' to a temporary file and starts that file with the shell. On closing, the document count is
' written back to the asset's factuur field, both in the database and in the F_activa grid.
Imports System.IO
Imports System.Data.OleDb
Public Class Factuur

    Friend bestandsnaam As String
    Friend ipos As Integer
    ''' <summary>
    ''' F1 opens the online help page, and any failure to start it is reported as a missing internet
    ''' connection. Escape closes the form.
    ''' </summary>
    Private Sub Factuur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.assethelp.example/drupal/Faq/A39")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub Factuur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the minimum and maximum size to the designed size stops the user from resizing
        ' the form.
        MinimumSize = Size
        MaximumSize = Size
        init()
    End Sub

    ''' <summary>
    ''' The buttons are disabled first, so they stay off when the query returns no rows. Column 0 of
    ''' the current asset row supplies the activumnr filter, and column 3 supplies the title.
    ''' </summary>
    Private Sub init()
        TStoon.Enabled = False
        TS_del.Enabled = False
        TS_wijzig.Enabled = False
        Me.Text = "Document(en) voor " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        DGV.DataSource = CreateDataTable("select ID, activumnr, beschrijving, bestandsnaam from edoc where activumnr = " & F_activa.adgv.CurrentRow.Cells(0).Value & "")
        DGV.Columns(0).Width = 40
        ' The activumnr column is hidden because every row repeats the selected asset's number.
        DGV.Columns(1).Visible = False
        DGV.Columns(2).Width = 213
        DGV.Columns(3).Width = 200
        If DGV.RowCount > 0 Then
            TStoon.Enabled = True
            TS_del.Enabled = True
            TS_wijzig.Enabled = True
        End If

    End Sub

    Private Sub TSfact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSfact.Click
        Dim res As DialogResult = FactuurAdd.ShowDialog
        If res = System.Windows.Forms.DialogResult.OK Then
            init()
        End If
    End Sub

    Private Sub TStoon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStoon.Click
        toon()
    End Sub
    Private Sub TS_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_del.Click
        deldoc()
    End Sub
   
    Private Sub BTok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTok.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With three documents, for example, factuur becomes '3'; with none, it becomes an empty
    ''' string. The grid cell is set to the same value, so F_activa does not need a reload.
    ''' </summary>
    Private Sub Factuur_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DGV.RowCount > 0 Then
            ExecuteSQL("update activa set factuur = '" & DGV.RowCount.ToString & "' where id = " & F_activa.adgv.CurrentRow.Cells(0).Value & "")
            F_activa.adgv.CurrentRow.Cells("factuur").Value = DGV.RowCount.ToString
        Else
            ExecuteSQL("update activa set factuur = '' where id = " & F_activa.adgv.CurrentRow.Cells(0).Value & "")
            F_activa.adgv.CurrentRow.Cells("factuur").Value = ""
        End If
    End Sub
    ''' <summary>
    ''' The document bytes are in column 4 (bestand), looked up by the current row's ID through a
    ''' parameterized query. They are saved in the temp folder under the stored file name, which
    ''' column 3 supplies.
    ''' </summary>
    Private Sub toon()
        Dim myAdapter As New OleDbDataAdapter("select ID, activumnr, beschrijving, bestandsnaam, bestand from edoc where id = ?", cnnString)
        myAdapter.SelectCommand.Parameters.AddWithValue("@id", DGV.CurrentRow.Cells(0).Value)
        Dim tmpPath As String
        Dim myBuilder As OleDbCommandBuilder
        Dim myDataset As New DataSet
        Dim arrContent() As Byte
        myBuilder = New OleDbCommandBuilder(myAdapter)
        myAdapter.Fill(myDataset)
        Dim streamFile As FileStream
        Dim dirTemp As String = Path.GetTempPath
        ' This reads the first row and relies on the ID still being present in edoc.
        arrContent = myDataset.Tables(0).Rows(0)(4)
        tmpPath = dirTemp & "\" & DGV.CurrentRow.Cells(3).Value.ToString
        streamFile = New FileStream(tmpPath, FileMode.Create, FileAccess.Write)
        streamFile.Write(arrContent, 0, arrContent.Length)
        streamFile.Close()

        Dim tmpWissen As Boolean = True
        Try
            Dim p As System.Diagnostics.Process
            Me.Cursor = Cursors.AppStarting
            ' Process.Start returns Nothing when an already running program takes the file. In
            ' that case the temporary copy is kept, because that program may still be reading it.
            p = System.Diagnostics.Process.Start(dirTemp & "\" & DGV.CurrentRow.Cells(3).Value.ToString)
            Me.Cursor = Cursors.Default
            If p IsNot Nothing Then
                ' This blocks the form until the viewer exits, so the temporary file can be
                ' deleted afterwards.
                p.WaitForExit() ' Wait for process to end.
            Else
                tmpWissen = False ' Opened by a running viewer; keep the temporary copy.
            End If
            p = Nothing ' Release reference to exited process.

        Catch
            MsgBox("Document niet (meer) aanwezig", MsgBoxStyle.Information, "E-Doc")
        End Try
        myDataset.Dispose()
        myAdapter.Dispose()
        myBuilder.Dispose()
        'tmp verwijderen na openen
        If tmpWissen Then My.Computer.FileSystem.DeleteFile(dirTemp & "\" & DGV.CurrentRow.Cells(3).Value.ToString)
    End Sub
    Private Sub deldoc()
        If DGV.RowCount > 0 Then
            F_syrinex_dialog.Text = "Verwijderen document"
            F_syrinex_dialog.label1.Text = "Verwijderen  " & DGV.CurrentRow.Cells(3).Value.ToString & " ?"
            F_syrinex_dialog.TS_annuleren.Visible = True
            F_syrinex_dialog.TS_ok.Visible = True
            Dim resultaat = F_syrinex_dialog.ShowDialog
            ' The confirmation dialog's result is compared with "1" to confirm the delete.
            If resultaat = "1" Then
                ExecuteSQL("delete from edoc where id = " & DGV.CurrentRow.Cells(0).Value & "")
                init()
            End If
        End If
    End Sub
    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If DGV.RowCount > 0 Then
            toon()
        End If
    End Sub

    ''' <summary>
    ''' Enter opens the current document and Delete removes it, and both keys are ignored while the
    ''' grid is empty.
    ''' </summary>
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If DGV.RowCount > 0 Then
            Select Case e.KeyCode
                Case Keys.Enter
                    toon()
                Case Keys.Delete
                    deldoc()
            End Select
        End If
    End Sub
    Private Sub TS_wijzig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_wijzig.Click
        Dim res As DialogResult = factuuredit.ShowDialog
        If res = System.Windows.Forms.DialogResult.OK Then
            init()
        End If
    End Sub

    Private Sub LL_help_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending F1 lets the help link reuse the F1 handling in Factuur_KeyDown.
        SendKeys.Send("{F1}")
    End Sub
End Class
