' Stand-in for Crystal Reports (CrystalDecisions.Windows.Forms): the viewer shows a report's title
' and text objects above its rows in a grid; export writes plain text, print prints that text.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly balk As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly knopExport As New ToolStripButton("Exporteren") With {.Enabled = False}
        Private ReadOnly knopPrint As New ToolStripButton("Afdrukken") With {.Enabled = False}
        Friend ReadOnly Koptekst As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}
        Friend ReadOnly Raster As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = Color.White}
        Private bron As Object

        ''' <summary>
        ''' ActiveViewIndex and ViewTimeSelectionFormula are only stored and never read;
        ''' RefreshReport hands just SelectionFormula to the report, whereas the Crystal viewer also
        ''' filters the records it shows by the view-time formula.
        ''' </summary>
        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            balk.Items.AddRange({knopExport, knopPrint})
            Controls.AddRange({Raster, Koptekst, balk})
            AddHandler knopExport.Click, AddressOf Exporteren
            AddHandler knopPrint.Click, AddressOf Afdrukken
        End Sub

        Public Property ShowExportButton As Boolean
            Get
                Return knopExport.Available
            End Get
            Set(value As Boolean)
                knopExport.Available = value
                balk.Visible = knopExport.Available OrElse knopPrint.Available
            End Set
        End Property

        Public Property ShowPrintButton As Boolean
            Get
                Return knopPrint.Available
            End Get
            Set(value As Boolean)
                knopPrint.Available = value
                balk.Visible = knopExport.Available OrElse knopPrint.Available
            End Set
        End Property

        Public Property ReportSource As Object
            Get
                Return bron
            End Get
            Set(value As Object)
                bron = value
                RefreshReport()
            End Set
        End Property

        ''' <summary>Reads the report's rows again under the current SelectionFormula.</summary>
        Public Sub RefreshReport()
            Raster.Columns.Clear()
            Koptekst.Text = ""
            Dim rd = TryCast(bron, ReportDocument)
            knopExport.Enabled = rd IsNot Nothing
            knopPrint.Enabled = rd IsNot Nothing
            If rd Is Nothing Then Return
            rd.ViewerSelectie = SelectionFormula
            Koptekst.Text = rd.Kop()
            Dim rechts As Boolean() = Nothing
            Dim cel = rd.Cellen(rechts)
            For i = 0 To cel(0).Length - 1
                Dim kolom = Raster.Columns(Raster.Columns.Add("k" & i, cel(0)(i)))
                kolom.SortMode = DataGridViewColumnSortMode.NotSortable
                If rechts(i) Then kolom.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            For Each rij In cel.Skip(1)
                Raster.Rows.Add(rij)
            Next
            Raster.AutoResizeColumns()
        End Sub

        Private Sub Exporteren(sender As Object, e As EventArgs)
            Dim rd = TryCast(bron, ReportDocument)
            If rd Is Nothing Then Return
            ' Export offers plain text only, unlike the Crystal viewer, whose export dialog also
            ' offers formats such as PDF, Word and Excel.
            Using dlg As New SaveFileDialog With {.Filter = "Tekst (*.txt)|*.txt", .FileName = rd.Titel}
                If dlg.ShowDialog() = DialogResult.OK Then File.WriteAllText(dlg.FileName, rd.Tekst())
            End Using
        End Sub

        Private Sub Afdrukken(sender As Object, e As EventArgs)
            Dim rd = TryCast(bron, ReportDocument)
            If rd Is Nothing Then Return
            ' Printing sends the report's plain text, line by line in a fixed-width font, rather
            ' than the laid-out pages the Crystal viewer prints.
            Dim regels = rd.Tekst().Split({vbCrLf, vbLf}, StringSplitOptions.None)
            Dim volgende = 0
            Using doc As New Printing.PrintDocument, dlg As New PrintDialog With {.Document = doc}, letter As New Font("Courier New", 8)
                AddHandler doc.PrintPage,
                    Sub(s As Object, p As Printing.PrintPageEventArgs)
                        Dim y As Single = p.MarginBounds.Top
                        While volgende < regels.Length AndAlso y + letter.Height <= p.MarginBounds.Bottom
                            p.Graphics.DrawString(regels(volgende), letter, Brushes.Black, p.MarginBounds.Left, y)
                            y += letter.Height
                            volgende += 1
                        End While
                        p.HasMorePages = volgende < regels.Length
                    End Sub
                Try
                    If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Afdrukken")
                End Try
            End Using
        End Sub
    End Class

End Namespace
