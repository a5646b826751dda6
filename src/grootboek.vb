' Syncs the grtbk table with the asset groups in activa that are still active for the year in
' F_activa.T_jaar, then shows grtbk in a grid where each group is edited through the grtbkedit
' dialog. On load it syncs first, then fills the grid, then reads dagboek from naw into txt_dbexp.
' Any later change to that text is written back to naw. Double-click, Enter and the edit menu item
' all go through wijzig.
Imports System.Data.OleDb


Public Class grootboek

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        wijzig()
    End Sub

    Private Sub grootboek_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    Process.Start("http://www.support.example/drupal/Faq/A43")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            Case Keys.Enter
                wijzig()

            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub grootboek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        update_grtbk()
        vul_grid()
        ' Setting the text here also fires TextChanged, so the loaded value is written back to naw
        ' once.
        txt_dbexp.Text = ExecuteSQLReturn("select dagboek from naw ")
    End Sub

    Private Sub TSwijzig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSwijzig.Click
        wijzig()
    End Sub

    Private Sub update_grtbk()
        Dim sql As String = ""
        Dim cnn As OleDbConnection
        Dim id_ex As String

        cnn = New OleDbConnection(cnnString)
        ' A group counts as active if any of its assets has no disposal date, or a date whose last
        ' four characters compare as text at least equal to the year. For example, a date ending
        ' in "2024" is kept for year "2023". Val turns a non-numeric year into 0.
        sql = "SELECT distinct groep from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" + CStr(Val(F_activa.T_jaar.Text)) + "') OR (Dd_desinvest = '') order by groep "
        Dim cmd As OleDbCommand = New OleDbCommand(sql, cnn)
        Dim dr As OleDbDataReader = Nothing

        Try
            cnn.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ' Single quotes are doubled so the group name stays one SQL string literal. Only
                ' groups without an existing row are inserted, so account mappings already entered
                ' are kept and no duplicates appear.
                id_ex = ExecuteSQLReturn("select id from grtbk where groep = '" + Replace(dr.GetString(0), "'", "''") + "'")
                If String.IsNullOrEmpty(id_ex) Then
                    ExecuteSQL("INSERT into grtbk (groep) values  ('" + Replace(dr.GetString(0), "'", "''") + "')")
                End If
            End While
        Finally
            ' dr is still Nothing if Open or ExecuteReader failed.
            If dr IsNot Nothing Then dr.Close()
            cnn.Close()
        End Try
        cmd = Nothing
        cnn = Nothing
        dr = Nothing

        ' This uses the same filter as the query above; if one changes, change the other, or rows
        ' are deleted and re-added on every load.
        ExecuteSQL("delete from grtbk where groep not in (select groep from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" + CStr(Val(F_activa.T_jaar.Text)) + "') OR (Dd_desinvest = ''))")
    End Sub

    Private Sub vul_grid()
        ' Column indexes assume grtbk's column order: id, groep, then two account and description
        ' pairs.
        DGV.DataSource = CreateDataTable("select * from grtbk order by groep")
        DGV.ColumnHeadersHeight = 30
        DGV.Columns(0).Width = 40
        DGV.Columns(0).Visible = False
        DGV.Columns(1).HeaderText = "Groep"
        DGV.Columns(1).Width = 220
        DGV.Columns(2).HeaderText = "V&W rekening"
        DGV.Columns(2).Width = 115
        DGV.Columns(3).HeaderText = "V&W omschrijving"
        DGV.Columns(3).Width = 300
        DGV.Columns(4).HeaderText = "Balans rekening"
        DGV.Columns(4).Width = 115
        DGV.Columns(5).HeaderText = "Balans omschrijving"
        DGV.Columns(5).Width = 300
        DGV.Focus()
    End Sub

    Private Sub wijzig()
        If DGV.Rows.Count = 0 Then Exit Sub
        If grtbkedit.ShowDialog = Windows.Forms.DialogResult.OK Then
            vul_grid()
        End If
    End Sub

    Private Sub txt_dbexp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_dbexp.TextChanged
        ' This statement has no WHERE clause, so every naw row gets the value.
        ExecuteSQL("UPDATE NAW SET dagboek = '" + Replace(txt_dbexp.Text, "'", "''") + "' ")
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' This reuses the F1 branch of the KeyDown handler.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub

    Private Sub BTok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTok.Click
        Me.Close()
    End Sub

End Class
