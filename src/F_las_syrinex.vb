' Shows an asset depreciation statement from the data set of F_activa in a Crystal Reports viewer,
' and can email it as a PDF or copy the underlying rows to an Excel sheet. The five radio buttons
' pick the report, and each click rebuilds the viewer through config_report. That routine loads
' the .rpt file, binds the data and fills fixed text objects, and switches print, export, Excel
' and mail on or off from the licentie flag. mail_report runs config_report again before
' exporting, so the PDF matches the current choice. The shared ReportDocument is reused for every
' reload and is closed only when the form closes.
Option Explicit On
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Excel = Microsoft.Office.Interop.Excel


Public Class F_las_syrinex
    ''' <summary>
    ''' Set by config_report from the checked radio button; if no button is checked it keeps its
    ''' previous value.
    ''' </summary>
    Public reportPath As String = ""
    ''' <summary>
    ''' One ReportDocument for the form's whole life: every config_report call loads a new .rpt into
    ''' it, and the viewer and the PDF export both read from it.
    ''' </summary>
    Public las_syrinex_rd As New ReportDocument
    ''' <summary>
    ''' Full path of the exported PDF, written by mail_report and passed to SendEmail as the
    ''' attachment.
    ''' </summary>
    Public bijlage As String = ""
    ''' <summary>
    ''' Mail subject: the same name as the PDF file without its folder, except that the RB_ca choice
    ''' uses a different wording than its file name.
    ''' </summary>
    Public onderwerp As String = ""

    ''' <summary>
    ''' The form is hidden first, then the report is closed and unbound from the viewer before
    ''' disposal. las_syrinex_rd is Nothing after this, so it must not be used again.
    ''' </summary>
    Private Sub F_las_syrinex_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        las_syrinex_rd.Close()
        las_syrinex_rd = Nothing
        CRviewer.ReportSource = Nothing
        Me.Dispose()
    End Sub

	Private Sub F_las_syrinex_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		' Needs KeyPreview, which Load sets, so F1 reaches the form even while the viewer has
		' focus; LL_help also sends F1 to land here.
		If e.KeyCode = Keys.F1 Then
			Try
				System.Diagnostics.Process.Start("http://www.support.example/drupal/Faq/A14")
			Catch
				MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
			End Try
		End If
		If e.KeyCode = Keys.Escape Then
			Me.Close()
		End If
	End Sub

    Private Sub F_las_syrinex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without this, key presses would go to the focused control and KeyDown would never see F1
        ' or Escape.
        Me.KeyPreview = True
        ' The licence dialog is modal, so the report is built only after the user has closed it.
        If licentie = False Then
            F_syrinex_dialog.Text = "Licentie"
            F_syrinex_dialog.label1.Text = "Geen licentie, afdrukken, exporteren en mailen is uitgeschakeld"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
        End If
        Me.Text = " Fiscale afschrijvingen  t/m  " + CStr(syrinex_datum) + "  voor  " + F_activa.T_naam.Text
		' RB1 is the default choice; the other buttons are cleared so config_report picks the
		' fiscal report on first load.
		RB1.Checked = True
		RB1.BackColor = Color.White
		RB2.Checked = False
		RB3.Checked = False
		RB_fa.Checked = False
		RB_ca.Checked = False
        config_report()			' roept subroutine op
    End Sub

    Private Sub config_report()
		' The checks run in order, so if several buttons were checked, the last match in this
		' chain would decide the path.
		If RB1.Checked Then
			reportPath = Application.StartupPath & "\reports\syrinex_fisc.rpt"
		End If
		If RB2.Checked Then
			reportPath = Application.StartupPath & "\reports\syrinex_com.rpt"
		End If
		If RB3.Checked Then
			reportPath = Application.StartupPath & "\reports\syrinex_fisc_og.rpt"
		End If

		If RB_fa.Checked Then
			reportPath = Application.StartupPath & "\reports\fiscaal_afgeschreven.rpt"
		End If
		If RB_ca.Checked Then
			reportPath = Application.StartupPath & "\reports\com_afgeschreven.rpt"
		End If

		las_syrinex_rd.Load(reportPath)
		las_syrinex_rd.SetDataSource(F_activa.LasDataSet)

		' Print and export exist only on the viewer toolbar, so hiding these two buttons together
		' with disabling BT_excel removes every way out without a licence.
		If Not licentie Then
			CRviewer.ShowExportButton = False
			CRviewer.ShowPrintButton = False
			BT_excel.Enabled = False
		Else
			CRviewer.ShowExportButton = True
			CRviewer.ShowPrintButton = True
		End If

		' Mailing needs both a recipient address and a mail server in the settings, plus a
		' licence; if any of these is missing, the PDF button stays disabled.
		If String.IsNullOrEmpty(My.Settings.mailadres.ToString) Or String.IsNullOrEmpty(My.Settings.mailserver.ToString) Or Not licentie Then
			BT_pdf.Enabled = False
		Else
			BT_pdf.Enabled = True
		End If

        Dim textlicentie As CrystalDecisions.CrystalReports.Engine.TextObject
        Dim productnaam As CrystalDecisions.CrystalReports.Engine.TextObject
		Dim actpath() As String

        Dim footertext As CrystalDecisions.CrystalReports.Engine.TextObject
        ' The text objects are looked up by name in the .rpt, so every report file must contain
        ' objects named footertext, productnaam, licentiestatus and bestandsnaam_activastaat.
        footertext = CType(las_syrinex_rd.ReportDefinition.ReportObjects("footertext"), CrystalDecisions.CrystalReports.Engine.TextObject)
        If SystemInformation.UserDomainName.ToString = "RENBEDOR" Then
            footertext.Text = "Geen accountantscontrole toegepast"
        Else
            footertext.Text = ""
        End If

        ' product naam
        productnaam = CType(las_syrinex_rd.ReportDefinition.ReportObjects("productnaam"), CrystalDecisions.CrystalReports.Engine.TextObject)
        productnaam.Text = "www.support.example"
        ' en of er een andere licentie is

        textlicentie = CType(las_syrinex_rd.ReportDefinition.ReportObjects("licentiestatus"), CrystalDecisions.CrystalReports.Engine.TextObject)
        If Not licentie Then
            textlicentie.Text = "Geen licentie aanwezig"
        Else
            textlicentie.Text = "licentie: " + registratie.lic_naam
        End If

		Dim bestandsnaam_activastaat As CrystalDecisions.CrystalReports.Engine.TextObject
		bestandsnaam_activastaat = CType(las_syrinex_rd.ReportDefinition.ReportObjects("bestandsnaam_activastaat"), CrystalDecisions.CrystalReports.Engine.TextObject)
		' Keeps only the part after the last backslash, e.g. "C:\data\klant.las" gives
		' "klant.las"; a path without a backslash is used whole.
		actpath = activapath.Split("\"c)
		bestandsnaam_activastaat.Text = actpath(actpath.Length - 1)

		CRviewer.ReportSource = las_syrinex_rd
		CRviewer.ReportSource = las_syrinex_rd
    End Sub

    Public Sub mail_report()
		If RB1.Checked Then
			reportPath = Application.StartupPath & "\reports\syrinex_fisc.rpt"
		End If
		If RB2.Checked Then
			reportPath = Application.StartupPath & "\reports\syrinex_com.rpt"
		End If
		If RB3.Checked Then
			reportPath = Application.StartupPath & "\reports\syrinex_fisc_og.rpt"
		End If

		If RB_fa.Checked Then
			reportPath = Application.StartupPath & "\reports\fiscaal_afgeschreven.rpt"
		End If
		If RB_ca.Checked Then
			reportPath = Application.StartupPath & "\reports\com_afgeschreven.rpt"
		End If

		' The viewer is unbound before config_report reloads the shared ReportDocument, so it does
		' not show the report while it is being replaced.
		CRviewer.ReportSource = Nothing
		config_report()

		Dim diskOpts As New DiskFileDestinationOptions

		' Each choice writes its PDF into templas under the client name, the date and a suffix,
		' e.g. name "Jansen" and date 31-12-2023 give "Jansen 31-12-2023 fisc.pdf".
		If RB1.Checked Then
			diskOpts.DiskFileName = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " fisc.pdf"
			bijlage = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " fisc.pdf"
			onderwerp = F_activa.T_naam.Text + " " + CStr(syrinex_datum) + " fisc.pdf"
		End If
		If RB2.Checked Then
			diskOpts.DiskFileName = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " com.pdf"
			bijlage = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " com.pdf"
			onderwerp = F_activa.T_naam.Text + " " + CStr(syrinex_datum) + " com.pdf"
		End If
		If RB3.Checked Then
			diskOpts.DiskFileName = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " fisc_og.pdf"
			bijlage = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " fisc_og.pdf"
			onderwerp = F_activa.T_naam.Text + " " + CStr(syrinex_datum) + " fisc_og.pdf"
		End If

		If RB_fa.Checked Then
			diskOpts.DiskFileName = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " fiscaal_afgeschreven.pdf"
			bijlage = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " fiscaal_afgeschreven.pdf"
			onderwerp = F_activa.T_naam.Text + " " + CStr(syrinex_datum) + " fiscaal_afgeschreven.pdf"
		End If
		If RB_ca.Checked Then
			diskOpts.DiskFileName = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " com_afgeschreven.pdf"
			bijlage = templas & "\" & F_activa.T_naam.Text & " " & CStr(syrinex_datum) & " com_afgeschreven.pdf"
			onderwerp = F_activa.T_naam.Text + " " + CStr(syrinex_datum) + " commerciëel_afgeschreven.pdf"
		End If

		With las_syrinex_rd.ExportOptions
			.DestinationOptions = diskOpts
			.ExportDestinationType = ExportDestinationType.DiskFile
			.ExportFormatType = ExportFormatType.PortableDocFormat
		End With
		' Export runs first, so a failed export skips the mail; any exception from either step is
		' shown in full in a message box.
		Try
			las_syrinex_rd.Export()
			Dim email As New SendEmail
			email.SendEmailMessage("noreply@mailer.example", My.Settings.mailadres.ToString, onderwerp, "activastaat als pdf bijlage   ", bijlage)
			F_syrinex_dialog.Text = "Mailen activastaat"
			F_syrinex_dialog.label1.Text = "activastaat is verstuurd naar " + My.Settings.mailadres
			F_syrinex_dialog.TS_annuleren.Visible = False
			F_syrinex_dialog.TS_ok.Visible = True
			F_syrinex_dialog.ShowDialog()

		Catch ex As Exception
			MessageBox.Show(ex.ToString())
		End Try
	End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        SendKeys.Send("{F1}")
    End Sub

    Private Sub RB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB3.Click, RB2.Click, RB1.Click, RB_fa.Click, RB_ca.Click
		RB1.BackColor = Color.WhiteSmoke
		RB2.BackColor = Color.WhiteSmoke
		RB3.BackColor = Color.WhiteSmoke
		RB_fa.BackColor = Color.WhiteSmoke
		RB_ca.BackColor = Color.WhiteSmoke


		' Select Case True runs only the first branch whose button is checked. Excel export is
		' switched back on only for RB1 and RB2, and only with a licence; the other three reports
		' always disable it.
		Select Case True
			Case RB1.Checked
				RB1.BackColor = Color.White
				Me.Text = " Fiscale afschrijvingen  t/m  " + CStr(syrinex_datum) + "  voor  " + F_activa.T_naam.Text
				If licentie Then
					BT_excel.Enabled = True
				End If
			Case RB2.Checked
				RB2.BackColor = Color.White
				Me.Text = " Commerciële afschrijvingen  t/m  " + CStr(syrinex_datum) + "  voor  " + F_activa.T_naam.Text
				If licentie Then
					BT_excel.Enabled = True
				End If
			Case RB3.Checked
				RB3.BackColor = Color.White
				Me.Text = " Afschrijvingen  t/m  " + CStr(syrinex_datum) + "  voor  " + F_activa.T_naam.Text + "  (fiscaal) onr.goed"
				BT_excel.Enabled = False
			Case RB_fa.Checked
				RB_fa.BackColor = Color.White
				Me.Text = " Fiscaal afgeschreven per  " + CStr(syrinex_datum) + "  ,  " + F_activa.T_naam.Text
				BT_excel.Enabled = False
			Case RB_ca.Checked
				RB_ca.BackColor = Color.White
				Me.Text = " Commerciëel afgeschreven per  " + CStr(syrinex_datum) + "  ,  " + F_activa.T_naam.Text
				BT_excel.Enabled = False
		End Select

        CRviewer.ReportSource = Nothing
        config_report()			' roept subroutine op
    End Sub

    Private Sub BT_pdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_pdf.Click
        ' Shows a busy cursor while mail_report exports and sends, which can take a while.
        Cursor.Current = Cursors.AppStarting
        mail_report()
    End Sub

    ' Export naar excel
	Private Sub BT_excel_Clicked(ByVal sender As Object, ByVal e As EventArgs) Handles BT_excel.Click

		Dim dt As New System.Data.DataTable

		' Keeps rows with filter 0, 1 or 2 that are not disinvested, or whose disinvestment date
		' ends in a year after selectiejaar; e.g. selectiejaar 2023 keeps "15-06-2024" but drops
		' "15-06-2023". The 22 selected columns map to Excel columns A to V, so the formats and
		' totals below depend on this column order.
		dt = CreateDataTable("select gb_gw as AVS, fc, ondergrond as WA, groep, id, middel, investering, ingebruik, Aanschaf, " & _
					  "Afschperc as perc_fisc,  syrinex_p_c as perc_com, Restwrd as rw_f, rw_c, cum_syrinex as cum_syrinex_f, cum_syrinex_c," & _
					  " Herinvres, Dd_desinvest, Bedragdesinv, syrinex as syrinex_f, syrinex_c, (syrinex + cum_syrinex) as syrinex_tot_fisc, (syrinex_c + cum_syrinex_c) as syrinex_tot_com from activa " & _
					  " where (filter = '0' or filter = '1' or filter = '2') and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & Val(F_activa.selectiejaar) + 1 & ") OR (Dd_desinvest = ''))")
		Dim dt_rows As Integer = dt.Rows.Count

		Dim range As String

		Dim oXL As Excel.Application = Nothing
		Try
			' If Excel cannot be started, the COM error is swallowed and oXL stays Nothing, which
			' the next check reports.
			oXL = New Excel.Application
		Catch ex As System.Runtime.InteropServices.COMException
		End Try


		If oXL Is Nothing Then
			MsgBox("Excel is blijkbaar niet geïnstalleerd op deze computer.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
			oXL = Nothing
			Exit Sub
		End If

		Dim oWB As Object = oXL.Workbooks.Add
		Dim oSheet As Object

		oXL.Visible = True

		' The upper bound is dt_rows, which gives dt_rows + 1 rows: row 0 holds the upper-cased
		' column names and rows 1 to dt_rows hold the data.
		Dim arr(dt_rows, dt.Columns.Count - 1) As Object
		Dim i As Int32 = 0
		Dim j As Int32

		For i = 0 To dt.Columns.Count - 1
			arr(0, i) = dt.Columns(i).ColumnName.ToUpper
		Next

		For i = 0 To dt.Columns.Count - 1
			For j = 0 To dt_rows - 1
				arr(j + 1, i) = dt.Rows(j).ItemArray(i)
			Next
		Next

		Dim rowcnt As Int32
		Dim colName As String

		colName = String.Empty
		colName = ExcelColName(dt.Columns.Count)
		rowcnt = 0
		rowcnt += 1
		oSheet = oWB.Worksheets(rowcnt)
		oSheet.name = F_activa.T_clientnr.Text & " " & F_activa.T_afsdatum.Text

		' With 10 data rows and columns A to V, this gives "A1:V11", the size of arr, so the whole
		' block is written in one call.
		range = String.Format("A1:{0}{1}", colName, dt_rows + 1)
		oSheet.Range(range, Type.Missing).Value2 = arr
		oSheet.Range("A1").Select()
		oSheet.Application.Selection.AutoFilter()
		oSheet.range("a1:" & colName & "1").EntireColumn.Columns.AutoFit()
		' Vries kop-regel
		oSheet.Range("a2").Select()
		' Selecting A2 first makes the freeze keep only the header row in view while scrolling.
		oSheet.Range("a1:" & colName & "1").Application.ActiveWindow.FreezePanes = True

		' G, H and Q are the investering, ingebruik and Dd_desinvest dates; J:K are the two
		' percentages; the rest are amounts.
		oSheet.Columns("G:G").NumberFormat = "dd-mm-jjjj"
		oSheet.Columns("H:H").NumberFormat = "dd-mm-jjjj"

		oSheet.Columns("I:I").NumberFormat = "0,00"

		oSheet.Columns("J:K").NumberFormat = "0,000"

		oSheet.Columns("L:P").NumberFormat = "0,00"

		oSheet.Columns("Q:Q").NumberFormat = "dd-mm-jjjj"
		oSheet.Columns("R:V").NumberFormat = "0,00"

		' Totals go in the row below the data; with 10 rows, row 12 sums I2:I11. SUBTOTAL(9,…)
		' sums only the rows that the autofilter leaves visible.
		oSheet.range("I" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,I2:I" + CStr(dt_rows + 1) + ")"
		oSheet.range("L" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,L2:L" + CStr(dt_rows + 1) + ")"
		oSheet.range("M" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,M2:M" + CStr(dt_rows + 1) + ")"
		oSheet.range("N" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,N2:N" + CStr(dt_rows + 1) + ")"
		oSheet.range("O" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,O2:O" + CStr(dt_rows + 1) + ")"
		oSheet.range("P" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,P2:P" + CStr(dt_rows + 1) + ")"

		oSheet.range("R" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,R2:R" + CStr(dt_rows + 1) + ")"
		oSheet.range("S" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,S2:S" + CStr(dt_rows + 1) + ")"
		oSheet.range("T" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,T2:T" + CStr(dt_rows + 1) + ")"
		oSheet.range("U" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,U2:U" + CStr(dt_rows + 1) + ")"
		oSheet.range("V" + CStr(dt_rows + 2)).formula = "=SUBTOTAL(9,V2:V" + CStr(dt_rows + 1) + ")"


		' Releasing the references and forcing a collection lets the COM objects be freed, while
		' the visible workbook stays open for the user.
		oSheet = Nothing
		oWB = Nothing
		oXL = Nothing
		dt.Clear()
		dt = Nothing
		GC.Collect()
	End Sub

    Private Sub BTtest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTtest.Click
        ovz_kenm1.ShowDialog()
    End Sub

End Class
