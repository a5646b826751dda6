' Shows a Crystal Reports report in this form's viewer. When the viewer loads, config_report loads
' the report file, points its first data connection at general.activapath, fills the header text
' objects from the F_activa form, and then binds and refreshes the viewer. Whether the export and
' print buttons show depends on general.licentie. Closing the form closes the report document and
' clears the viewer before the form disposes itself.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class ovz_kenm1

    Public reportPath As String = ""
    Public las_syrinex_rd As New ReportDocument
    Friend selectie_text As String
    Friend selectie As String
    Private Sub config_report()
        ' The path is built from Application.StartupPath, so the .rpt file has to sit in a reports
        ' subfolder next to the executable.
        reportPath = Application.StartupPath & "\reports\kenmerk1_F.rpt"
        las_syrinex_rd.Load(reportPath)
        ' Only the first connection (index 0) is redirected, and its database path is read again
        ' from general.activapath on every load.
        las_syrinex_rd.DataSourceConnections.Item(0).SetConnection("", general.activapath.ToString(), False)
        las_syrinex_rd.DataSourceConnections.Item(0).SetLogon("admin", "admin")
        ' A False licentie hides both the export and print buttons, so an unlicensed user can only
        ' view the report on screen.
        If Not general.licentie Then
            CrViewer.ShowExportButton = False
            CrViewer.ShowPrintButton = False
        Else
            CrViewer.ShowExportButton = True
            CrViewer.ShowPrintButton = True
        End If


        Dim prod_naam As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim naam As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim adres As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim pcwpl As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim nummer As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim overzicht As CrystalDecisions.CrystalReports.Engine.TextObject

        ' Each lookup by name needs a text object with exactly that name in the report file.
        prod_naam = las_syrinex_rd.ReportDefinition.ReportObjects.Item("productnaam")
        prod_naam.Text = My.Application.Info.Title

        overzicht = las_syrinex_rd.ReportDefinition.ReportObjects.Item("overzicht")
        overzicht.Text = "Selectie tekst"
        naam = las_syrinex_rd.ReportDefinition.ReportObjects.Item("naam")
        naam.Text = F_activa.T_naam.Text

        adres = las_syrinex_rd.ReportDefinition.ReportObjects.Item("adres")
        adres.Text = F_activa.T_adres.Text
        pcwpl = las_syrinex_rd.ReportDefinition.ReportObjects.Item("pcwpl")
        pcwpl.Text = F_activa.T_pc.Text & "  " & F_activa.T_wpl.Text
        nummer = las_syrinex_rd.ReportDefinition.ReportObjects.Item("nummer")
        ' Trim makes a client number of only spaces count as empty, which leaves nummer blank;
        ' otherwise client "123" with volgnr "4" gives "123  volgnr. 4".
        If Trim(F_activa.T_clientnr.Text) = "" Then
            nummer.Text = ""
        Else
            nummer.Text = F_activa.T_clientnr.Text & "  " & "volgnr. " & F_activa.T_volgnr.Text
        End If
        ' All text objects are set before the viewer is bound and refreshed, so the first render
        ' already shows them.
        CrViewer.ReportSource = las_syrinex_rd
        CrViewer.RefreshReport()
    End Sub

    Private Sub ovz_kenm1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        ' The report document is closed and released before the form disposes itself.
        Me.las_syrinex_rd.Close()
        Me.las_syrinex_rd = Nothing
        Me.CrViewer.ReportSource = Nothing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The report is configured from the viewer's Load event rather than from a constructor.
    ''' </summary>
    Private Sub CrViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrViewer.Load
        config_report()
    End Sub
End Class
