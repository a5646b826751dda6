' Imports an Excel worksheet of activa rows into the DGV grid, lets the user check and total it,
' and then inserts every grid row into the activa table. On load, the workbook is sorted and saved
' on disk through Excel automation. It is then read through the Jet OLE DB provider, the grid
' columns are sized, and the totals are computed. Saving first needs a non-cancel result from
' nw_activa, then runs the row inserts. Every method addresses cells by position (0 to 16), so the
' sheet's column order is a contract shared by totals, formatting and inserts. The globals
' excelpath and sheetname must be set before the form loads.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Public Class excelimport

    ''' <summary>
    ''' The button and a double-click in grid column 0 share wijzig_avs, so both paths behave the
    ''' same.
    ''' </summary>
    Private Sub BTavs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTavs.Click
        ' change activa soort a0 a1 a2 a3
        Call wijzig_avs()
    End Sub
    Private Sub BTopslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTopslaan.Click
        ' My.Settings.import is set to True up front and reset to False only on cancel, so it
        ' stays True after a completed save.
        My.Settings.import = True

        ' Cancelling nw_activa writes no rows. Setting DialogResult on a modal form also closes
        ' it.
        If nw_activa.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            My.Settings.import = False
            Exit Sub
        End If

        Call vul_activastaat()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Sums the money columns by position: 7 aanschaf, 10 hir, 11 desinv, 12 rwf, 13 rwc, 14 cumf
    ''' and 16 cumc. Column 15 is text and is skipped.
    ''' </summary>
    Private Sub BTtotaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTtotaal.Click
        Dim regel As Integer

        Dim aanschaf As Double = 0
        Dim hir As Double = 0
        Dim desinv As Double = 0
        Dim rwf As Double = 0
        Dim rwc As Double = 0
        Dim cumf As Double = 0
        Dim cumc As Double = 0

        For regel = 0 To DGV.Rows.Count - 1

            ' Each cell Value is converted to Double at the addition through late binding. For
            ' example, cells 100.5 and 200 in column 7 give aanschaf 300.5.
            aanschaf += DGV.Rows(regel).Cells(7).Value
            hir += DGV.Rows(regel).Cells(10).Value
            desinv += DGV.Rows(regel).Cells(11).Value
            rwf += DGV.Rows(regel).Cells(12).Value
            rwc += DGV.Rows(regel).Cells(13).Value
            cumf += DGV.Rows(regel).Cells(14).Value
            cumc += DGV.Rows(regel).Cells(16).Value
        Next

        ' "#0.00" always shows two decimals and at least one integer digit, so 300.5 shows as
        ' "300.50" and 0.4 as "0.40". The "." in the pattern takes the current culture's decimal
        ' separator.
        Label1.Text = Format(CDbl(aanschaf.ToString), "#0.00")
        Label2.Text = Format(CDbl(hir.ToString), "#0.00")
        Label3.Text = Format(CDbl(desinv.ToString), "#0.00")
        Label4.Text = Format(CDbl(rwf.ToString), "#0.00")
        Label5.Text = Format(CDbl(rwc.ToString), "#0.00")
        Label6.Text = Format(CDbl(cumf.ToString), "#0.00")
        Label7.Text = Format(CDbl(cumc.ToString), "#0.00")
        Lregels.Text = "Aantal regels     " & (DGV.Rows.Count).ToString

    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' Only column 0 (activasoort) opens the change dialog. Double-clicks elsewhere do nothing.
        If e.ColumnIndex = 0 Then
            Call wijzig_avs()
        End If
    End Sub
    ''' <summary>
    ''' Runs for each cell as it is drawn. Columns 0 to 2 get explanatory tooltips. For the money
    ''' columns, only the displayed text swaps comma for dot, so 1234,5 shows as 1234.5 while the
    ''' cell Value is unchanged. Each Case compares against a column's Index, which equals the
    ''' number used to pick it.
    ''' </summary>
    Private Sub DGV_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting

        Select Case e.ColumnIndex
            Case DGV.Columns(0).Index 'activasoort
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "   0. Overige, 1. Activum met WOZ waarde, 2. Hoort bij activum met WOZ waarde, 3. Goodwill"
            Case DGV.Columns(1).Index 'fiscaal/commercieel
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "   F activum op Fiscale en Commerciële activastaat,  C alleen op Commerciële activastaat"
            Case DGV.Columns(2).Index 'niet voorkomende afschrijving
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "   0. Normale afschrijving, 1. willekeurige afschrijving"
            Case DGV.Columns(7).Index 'Aanschaf
                e.Value = Replace(e.Value.ToString, ",", ".") 'aanschaf
            Case DGV.Columns(8).Index 'afschrpcfisc
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(9).Index 'afschrpccom
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(10).Index 'hir
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(11).Index 'desinv
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(12).Index 'rwf
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(13).Index 'rwc
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(14).Index 'cumf
                e.Value = Replace(e.Value.ToString, ",", ".")
            Case DGV.Columns(16).Index 'cumc
                e.Value = Replace(e.Value.ToString, ",", ".")
        End Select

    End Sub
    ''' <summary>
    ''' Only some columns get a fixed width; the rest keep the grid default. Right alignment covers
    ''' the same money columns that BTtotaal sums.
    ''' </summary>
    Private Sub formatDGV()
        DGV.Columns(0).Width = 30
        DGV.Columns(1).Width = 30
        DGV.Columns(2).Width = 30
        DGV.Columns(5).Width = 70
        DGV.Columns(6).Width = 70
        DGV.Columns(8).Width = 65
        DGV.Columns(9).Width = 65
        DGV.Columns(10).Width = 60
        DGV.Columns(11).Width = 60
        DGV.Columns(14).Width = 60
        DGV.Columns(15).Width = 70

        DGV.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    ''' <summary>
    ''' Escape hides, closes and disposes the form. F1 opens the help page in the default browser,
    ''' and any failure to start it is reported as a missing internet connection.
    ''' </summary>
    Private Sub excelimport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Hide()
                Me.Close()
                Me.Dispose()
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A3")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
        End Select
    End Sub
    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends an F1 keystroke so the help page is opened only by the KeyDown handler.
        SendKeys.Send("{F1}")
    End Sub
    ''' <summary>
    ''' Order matters. The workbook is sorted and saved before it is read, so rows arrive sorted on
    ''' column N. formatDGV needs the columns that exist only after lees_excel sets DataSource. The
    ''' totals run last, on the filled grid.
    ''' </summary>
    Private Sub import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "  Importeer  " & (excelpath) & "   " & (sheetname)
        Call sorteer_excel()
        Call lees_excel(excelpath, sheetname)
        Call formatDGV()
        BTtotaal.PerformClick()
    End Sub

    ''' <summary>
    ''' Reads the worksheet with the Jet 4.0 provider and Excel 8.0 properties, with worksheet used
    ''' as the table name inside brackets. It returns the path on success, or "fout" after showing
    ''' the error message. import_Load ignores the return value.
    ''' </summary>
    Public Function lees_excel(ByVal import, ByVal worksheet)

        Dim ds As New DataTable

        Try

            Dim strConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & import & ";Extended Properties=Excel 8.0")
            strConnection.Open()

            ' Rows whose Groep cell is empty are left out, so blank rows below the data never
            ' reach the grid.
            Dim daAdapter As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from [" & worksheet & "] where Groep is not NULL ", strConnection)
            daAdapter.Fill(ds)
            ' The DataTable is bound directly, so grid columns follow the sheet's column order.
            DGV.DataSource = ds
            strConnection.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
            import = "fout"
        Finally


        End Try


        Return import
    End Function

    ''' <summary>
    ''' Range and Cells act on the active sheet of the opened workbook. Columns A to O are sorted
    ''' ascending on column N below the title row, and the workbook is saved over the file on disk
    ''' before it is read.
    ''' </summary>
    Private Sub sorteer_excel()

        ' Each call starts a new Excel instance, which stays hidden.
        Dim objXL As New Excel.Application
        Dim KoloomG

        With objXL

            .Workbooks.Open(excelpath)

            .Visible = False

            ' Cells(1, 14) is N1, so passing it as key1 makes column N the sort key.
            KoloomG = .Cells(1, 14)

            ' header:=xlYes keeps row 1 in place as the title row during the sort.
            .Range("$A:$O").Sort(key1:=KoloomG, order1:=Excel.XlSortOrder.xlAscending, header:=Excel.XlYesNoGuess.xlYes)
            ' Saving overwrites the file at excelpath, so the user's workbook stays sorted after
            ' the import.
            .ActiveWorkbook.Save()
            ' Quit runs before the COM reference is released, so the Excel process can end.
            .Quit()
        End With

        'cleanup
        GC.Collect()

        ' Releasing the Application wrapper drops this program's hold on the Excel COM object.
        If System.Runtime.InteropServices.Marshal.IsComObject(objXL) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objXL)

    End Sub
    ''' <summary>
    ''' Sorts the grid ascending on column 5 first, so the 1-based position sent as Gebouw follows
    ''' that order; the third row after the sort gets Gebouw 3.
    ''' </summary>
    Private Sub vul_activastaat()

        DGV.Sort(DGV.Columns(5), System.ComponentModel.ListSortDirection.Ascending)
        Dim cmd1

        Dim mySQLstapel As String = ""
        Dim mycnn
        Dim regel As Integer = 0
        Dim cmd As New OleDb.OleDbCommand


        ' One connection serves all inserts without a transaction. Each row is committed on its
        ' own, so a failing row is reported and the loop continues with the next row.
        mycnn = New OleDb.OleDbConnection(mitaro.general.cnnString)
        mycnn.Open()

        For regel = 0 To DGV.Rows.Count - 1

            ' An empty column 15 gives an empty Dd_desinvest. Otherwise only the text before the
            ' first space is kept, so "abc def" becomes "abc".
            If String.IsNullOrEmpty(DGV.Rows(regel).Cells(15).Value.ToString) Then
                mySQLstapel = ""
            Else
                mySQLstapel = DGV.Rows(regel).Cells(15).Value.ToString.Split(" ")(0)

            End If
            ' OleDb binds "?" placeholders by position and ignores parameter names. The
            ' AddWithValue calls must therefore follow the column list exactly: 18 parameters for
            ' 19 columns, with afsperc_nw fixed at 0.
            Dim query As String = "insert into activa (gb_gw, fc, ondergrond, groep, middel, investering, ingebruik, aanschaf, Afschperc, syrinex_p_c, Restwrd, rw_c, cum_syrinex, cum_syrinex_c, Herinvres, Dd_desinvest, Bedragdesinv, Gebouw, afsperc_nw) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 0)"

            cmd1 = New OleDb.OleDbCommand(query, mycnn)

            cmd = New OleDb.OleDbCommand(query, mycnn)
            cmd.Parameters.AddWithValue("@gb_gw", DGV.Rows(regel).Cells(0).Value.ToString)
            cmd.Parameters.AddWithValue("@fc", DGV.Rows(regel).Cells(1).Value.ToString)
            ' Cells 2, 7 to 14 and 16 are passed as raw values, so their type comes from the
            ' DataTable. The other cells are passed as strings.
            cmd.Parameters.AddWithValue("@ondergrond", DGV.Rows(regel).Cells(2).Value)
            cmd.Parameters.AddWithValue("@groep", DGV.Rows(regel).Cells(3).Value.ToString)
            cmd.Parameters.AddWithValue("@middel", DGV.Rows(regel).Cells(4).Value.ToString)
            cmd.Parameters.AddWithValue("@investering", DGV.Rows(regel).Cells(5).Value.ToString)
            cmd.Parameters.AddWithValue("@ingebruik", DGV.Rows(regel).Cells(6).Value.ToString)
            cmd.Parameters.AddWithValue("@aanschaf", DGV.Rows(regel).Cells(7).Value)
            cmd.Parameters.AddWithValue("@Afschperc", DGV.Rows(regel).Cells(8).Value)
            cmd.Parameters.AddWithValue("@syrinex_p_c", DGV.Rows(regel).Cells(9).Value)
            cmd.Parameters.AddWithValue("@Restwrd", DGV.Rows(regel).Cells(10).Value)
            cmd.Parameters.AddWithValue("@rw_c", DGV.Rows(regel).Cells(11).Value)
            cmd.Parameters.AddWithValue("@cum_syrinex", DGV.Rows(regel).Cells(12).Value)
            cmd.Parameters.AddWithValue("@cum_syrinex_c", DGV.Rows(regel).Cells(13).Value)
            cmd.Parameters.AddWithValue("@Herinvres", DGV.Rows(regel).Cells(14).Value)
            cmd.Parameters.AddWithValue("@Dd_desinvest", mySQLstapel)
            cmd.Parameters.AddWithValue("@Bedragdesinv", DGV.Rows(regel).Cells(16).Value)
            cmd.Parameters.AddWithValue("@Gebouw", regel + 1)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)


                ' On failure, this shows the statement with the row's values written in literally,
                ' for inspection only; it is never executed. Money values have comma swapped for
                ' dot, as in the grid display.
                MsgBox("insert into activa (gb_gw, fc, ondergrond, groep, middel, investering, ingebruik, aanschaf, Afschperc, syrinex_p_c, Restwrd, rw_c, cum_syrinex, cum_syrinex_c, Herinvres, Dd_desinvest, Bedragdesinv, Gebouw, afsperc_nw) values ('" _
                & (DGV.Rows(regel).Cells(0).Value.ToString) & "' , '" _
                & (DGV.Rows(regel).Cells(1).Value.ToString) & "' , " _
                & (DGV.Rows(regel).Cells(2).Value.ToString) & " , '" _
                & (DGV.Rows(regel).Cells(3).Value.ToString) & "' , '" _
                & (DGV.Rows(regel).Cells(4).Value.ToString) & "' , '" _
                & (DGV.Rows(regel).Cells(5).Value.ToString) & "' , '" _
                & (DGV.Rows(regel).Cells(6).Value.ToString) & "' , " _
                & Replace(DGV.Rows(regel).Cells(7).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(8).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(9).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(10).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(11).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(12).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(13).Value.ToString, ",", ".") & " , " _
                & Replace(DGV.Rows(regel).Cells(14).Value.ToString, ",", ".") & " , '" _
                & (mySQLstapel) & "' , " _
                & Replace(DGV.Rows(regel).Cells(16).Value.ToString, ",", ".") & " , " _
                & (regel + 1) & " , 0)")
            End Try
        Next
        ' The connection is closed and disposed only after every row has been tried.
        mycnn.close()
        mycnn.dispose()

    End Sub
    Private Sub wijzig_avs()
        ' wie_kiest holds "import" from before the modal dialog opens.
        wie_kiest = "import"
        F_K_gb_gw.ShowDialog()
        ' After the dialog closes, the current cell moves to column 1 of the same row.
        DGV.CurrentCell = DGV.CurrentRow.Cells(1)

    End Sub
End Class
