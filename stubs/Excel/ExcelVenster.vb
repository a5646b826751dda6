' Part of the stand-in for Microsoft.Office.Interop.Excel: the plain window that shows the
' workbook once Visible = True, one grid a sheet, holding the values and formula texts as written.

Namespace Global.Microsoft.Office.Interop.Excel

    Friend Class ExcelVenster
        Inherits Form

        Private ReadOnly app As Application
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private wacht As Boolean

        Friend Sub New(app As Application)
            Me.app = app
            Size = New System.Drawing.Size(900, 600)
            Controls.Add(tabs)
            Toon()
        End Sub

        ''' <summary>The code writes many cells in a row: the window shows them once it is done.</summary>
        Friend Sub Ververs()
            If wacht OrElse Not IsHandleCreated Then Return
            wacht = True
            BeginInvoke(New MethodInvoker(AddressOf Toon))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Toon()
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            app.venster = Nothing
            app.Visible = False
            MyBase.OnFormClosed(e)
        End Sub

        Private Sub Toon()
            wacht = False
            Dim wb = app.ActiveWorkbook
            If wb Is Nothing Then Return
            Text = wb.Name
            Dim bladen = wb.Worksheets.lijst
            While tabs.TabPages.Count > bladen.Count
                tabs.TabPages.RemoveAt(tabs.TabPages.Count - 1)
            End While
            For i = 0 To bladen.Count - 1
                If i = tabs.TabPages.Count Then
                    Dim pagina As New TabPage
                    pagina.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True,
                        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersWidth = 60})
                    tabs.TabPages.Add(pagina)
                End If
                tabs.TabPages(i).Text = bladen(i).Name
                Vul(CType(tabs.TabPages(i).Controls(0), DataGridView), bladen(i))
            Next
        End Sub

        Private Shared Sub Vul(grid As DataGridView, blad As Worksheet)
            ' The grid ends at the last filled row and column, though never under 30 rows by 10
            ' columns, where an Excel sheet window scrolls across the whole sheet grid.
            Dim rijen = Math.Max(30, If(blad.cellen.Count = 0, 0, blad.cellen.Keys.Max(Function(p) p.Item1)))
            Dim kolommen = Math.Max(10, If(blad.cellen.Count = 0, 0, blad.cellen.Keys.Max(Function(p) p.Item2)))
            grid.Rows.Clear()
            grid.ColumnCount = kolommen
            For k = 1 To kolommen
                grid.Columns(k - 1).HeaderText = Kolomnaam(k)
                grid.Columns(k - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            grid.RowCount = rijen
            For r = 1 To rijen
                grid.Rows(r - 1).HeaderCell.Value = r.ToString()
                For k = 1 To kolommen
                    grid.Rows(r - 1).Cells(k - 1).Value = blad.Waarde(r, k)
                Next
            Next
        End Sub

        Private Shared Function Kolomnaam(k As Integer) As String
            Dim naam = ""
            While k > 0
                naam = ChrW(AscW("A"c) + (k - 1) Mod 26) & naam
                k = (k - 1) \ 26
            End While
            Return naam
        End Function
    End Class

End Namespace
