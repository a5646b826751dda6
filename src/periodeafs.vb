' Computes depreciation for a chosen period as the difference between two cumulative runs of
' F_activa's calculation, and shows the result as a Crystal report, an Excel workbook or a
' semicolon-separated journal file. BTberekening_Click runs the calculation up to the day before
' the start date and again up to the end date, saving each run and loading the per-group totals
' into dgv and DGV1. vul_array merges the two grids row by row into the shared list a.
' config_report, BTexcel_Click and BTunit4_Click all read a and the caption strings, so each shows
' the last completed run, and both export buttons stay disabled until a run finishes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop


Imports System.IO
Public Class periodeafs
    ''' <summary>
    ''' Path of the .rpt file last loaded by config_report; which of two files is chosen depends on
    ''' RBfiscaal.
    ''' </summary>
    Public reportPath As String = ""
    ''' <summary>
    ''' Report document reused on every config_report call and closed in FormClosing.
    ''' </summary>
    Public las_syrinex_rd As New ReportDocument
    ''' <summary>
    ''' Holds per_syrinex objects, one per asset group, rebuilt by each run; the report, the Excel
    ''' export and the CSV export all read it.
    ''' </summary>
    Public a As New ArrayList
    ''' <summary>
    ''' Column captions built from the picker dates at the start of a run and reused by the report
    ''' and both exports.
    ''' </summary>
    Friend tot As String
    Friend totenmet As String
    Friend periode As String




    ''' <summary>
    ''' Two cumulative depreciation runs are made, and the period amount per group is their
    ''' difference. For example, if a group has 1200 depreciated up to the start and 1500 up to the
    ''' end, the period amount is 300.
    ''' </summary>
    Private Sub BTberekening_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTberekening.Click
        ' Ends silently when the range is reversed; Load already limits both pickers to the same
        ' year.
        If DTPv.Value > DTPt.Value Then
            Exit Sub
        End If


        BTexcel.Enabled = False
        BTunit4.Enabled = False
        CRViewer.Visible = False
        PGB.Visible = True
        PGB.Value = 0        'progressbar
        PGB.Minimum = 0
        PGB.PerformStep()
        PGB.Update()
        tot = "afschrijvingen tot " & DTPv.Value.Date
        totenmet = "afschrijvingen t/m " & DTPt.Value.Date
        periode = "afschrijvingen " & DTPv.Value.Date & " t/m " & DTPt.Value.Date

        Me.Refresh()

        PGB.PerformStep()
        PGB.Update()

        Me.Cursor = Cursors.AppStarting
        ' The first run stops at the day before the start date, so depreciation on the start day
        ' itself falls inside the period.
        F_activa.T_afsdatum.Text = DTPv.Value.AddDays(-1)
        PGB.PerformStep()
        PGB.Update()
        ' Each run recalculates activa.syrinex and activa.syrinex_c. It must be saved with update_database
        ' before the select below, because that select reads the stored values.
        F_activa.afschrijvingen()
        herstel_eigengebruik()

        PGB.PerformStep()
        PGB.Update()
        F_activa.update_database()


        PGB.PerformStep()
        PGB.Update()
        ' Groups with no row in grtbk still appear, because of the outer join, with empty account
        ' columns. The grouping and sort order must stay identical to the second query, because
        ' vul_array pairs rows of dgv and DGV1 by index.
        dgv.DataSource = CreateDataTable("select activa.groep, sum(activa.syrinex) as afschrijvingen, sum(activa.syrinex_c) as com, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms from activa LEFT OUTER JOIN grtbk on activa.groep = grtbk.groep group by activa.groep, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms order by activa.groep, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms")

        'bij nieuw boekjaar moeten alle afschrijvingen nul zijn.
        If DTPv.Value.Month = 1 And DTPv.Value.Day = 1 Then   'bij begin van het boekjaar.
            Dim i As Integer = 0
            For i = 0 To dgv.Rows.Count - 1
                dgv.Rows(i).Cells(1).Value = 0
                dgv.Rows(i).Cells(2).Value = 0
            Next
        End If

        ' The second run covers the whole span up to and including the end date.
        F_activa.T_afsdatum.Text = DTPt.Value
        PGB.PerformStep()
        PGB.Update()
        F_activa.afschrijvingen()
        herstel_eigengebruik()
        PGB.PerformStep()
        PGB.Update()
        F_activa.update_database()

        PGB.PerformStep()
        PGB.Update()
        
        DGV1.DataSource = CreateDataTable("select activa.groep, sum(activa.syrinex) as afschrijvingen, sum(activa.syrinex_c) as com, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms from activa LEFT OUTER JOIN grtbk on activa.groep = grtbk.groep group by activa.groep, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms order by activa.groep, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms")
        ' Clearing before vul_array keeps a second run from appending to the groups of the first.
        If a.Count > 0 Then
            a.Clear()
        End If
        vul_array() ' array moet hier gevuld worden met aanvullende rekeningen.
        PGB.PerformStep()
        PGB.Update()

        ' Builds and shows the report from a, so vul_array must have run first.
        config_report()
        PGB.Visible = False
        Me.Cursor = Cursors.Default


        BTexcel.Enabled = True
        BTunit4.Enabled = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Puts back the WOZ own use that F_activa.afschrijvingen() keeps in waarde_grond, as F_activa
    ''' does after its own calculation.
    ''' </summary>
    Private Sub herstel_eigengebruik()
        If syrinex_datum.Year >= 2019 And vpb = "J" Then
            Using cnn As New OleDb.OleDbConnection(cnnString)
                cnn.Open()
                Dim cmd As New OleDb.OleDbCommand("update woz set eigengebruik = 'J' where waarde_grond = 1 and jaar = ?", cnn)
                cmd.Parameters.AddWithValue("@jaar", F_activa.T_jaar.Text)
                cmd.ExecuteNonQuery()
                cmd.CommandText = "update woz set eigengebruik = 'N' where waarde_grond = 0 and jaar = ?"
                cmd.ExecuteNonQuery()
            End Using
            F_activa.WozTableAdapter.Fill(F_activa.LasDataSet.Woz)
        End If
    End Sub

    ''' <summary>
    ''' Creates a workbook with a commercial sheet and a fiscal sheet. Each sheet lists per group
    ''' the amount before the period, up to its end and within it, followed by one debit/credit
    ''' journal pair per group.
    ''' </summary>
    Private Sub BTexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTexcel.Click

        Dim objExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        ' A COMException from creating the Excel object is swallowed here, so the Nothing check
        ' below is the only signal that Excel cannot be started.
        Try
            objExcel = New Microsoft.Office.Interop.Excel.ApplicationClass
        Catch ex As System.Runtime.InteropServices.COMException
        End Try
        If objExcel Is Nothing Then
            MsgBox("Excel is blijkbaar niet geïnstalleerd op deze computer.", MsgBoxStyle.Critical)
            Return
        End If

        Dim objWB As Object
        Dim i As Integer
        Dim j As Integer
        Dim k As Object
        Dim l As Object
        Dim m As Object
        Dim tp As Double
        Dim tp1 As Double
        Dim tpc As Double
        Dim totaal As Double
        Dim totaal1 As Double
        Dim totaalc As Double
        objWB = objExcel.Workbooks.Add
        objExcel.Visible = True
        i += 1
        l = objWB.Worksheets(i)
        l.name = "Per_syrinex_commercieel" 'benaming werkblad kan eventueel naderhand worden aangepast.


        l.cells(1, 1) = F_activa.T_naam.Text
        l.cells(2, 1) = F_activa.T_jaar.Text & "  (commerciëel)"
        l.cells(6, 1) = "groep"
        l.cells(6, 2) = tot
        l.cells(6, 3) = totenmet
        l.cells(6, 4) = periode

        j = 8
        tp = 0
        tp1 = 0
        tpc = 0

        ' Groups whose commercial period amount is zero are left out of both the listing and the
        ' journal.
        For Each k In a
            If CType(k, per_syrinex).saldoc = 0 Then
            Else
                l.cells(j, 1) = CType(k, per_syrinex).groep
                l.cells(j, 2) = CType(k, per_syrinex).periode1c
                l.cells(j, 3) = CType(k, per_syrinex).periode2c
                l.cells(j, 4) = CType(k, per_syrinex).saldoc
                j += 1
                tp += CType(k, per_syrinex).periode1c
                tp1 += CType(k, per_syrinex).periode2c
                tpc += CType(k, per_syrinex).saldoc
            End If
        Next
        ' Totals are written one row below the last group, leaving a blank row; they count only
        ' the groups listed.
        l.cells(j + 1, 1) = "Totalen"
        l.cells(j + 1, 2) = tp
        l.cells(j + 1, 3) = tp1
        l.cells(j + 1, 4) = tpc

        j += 4
        l.cells(j, 1) = "Journaalpost"

        j += 2
        For Each k In a
            If CType(k, per_syrinex).saldoc = 0 Then
            Else
                ' Each journal pair puts the expense account with the amount in column 2 (debit)
                ' and, on the next row, "aan" plus the balance account with the amount in column 3
                ' (credit). The extra row skipped after each pair leaves a blank line between
                ' pairs.
                l.cells(j, 1) = CType(k, per_syrinex).vw & " " & CType(k, per_syrinex).vwoms
                l.cells(j, 2) = CType(k, per_syrinex).saldoc
                j += 1
                l.cells(j, 1) = "aan " & CType(k, per_syrinex).bal & " " & CType(k, per_syrinex).baloms
                l.cells(j, 3) = CType(k, per_syrinex).saldoc
                j += 2
            End If
        Next
        l.[Columns]("B:D").NumberFormat = "0,00"
        l.range("a1:d1").EntireColumn.Columns.AutoFit()

        'paste logo
        m = l.Pictures.Insert(Application.StartupPath & "\logo.bmp")
        With m
            .top = l.Cells(1, 4).top
            .left = l.Cells(1, 4).left
        End With

        'newbook
        objWB.worksheets.add()
        l = objWB.Worksheets(1)
        l.name = "Per_syrinex_fiscaal"
        l.cells(1, 1) = F_activa.T_naam.Text
        l.cells(2, 1) = F_activa.T_jaar.Text & "  (fiscaal)"
        l.cells(6, 1) = "groep"
        l.cells(6, 2) = tot
        l.cells(6, 3) = totenmet
        l.cells(6, 4) = periode

        totaal = 0
        totaal1 = 0
        totaalc = 0

        j = 8
        For Each k In a
            ' Same layout as the commercial sheet, but it uses the fiscal fields and skips groups
            ' whose fiscal period amount is zero.
            If CType(k, per_syrinex).saldo = 0 Then
            Else
                l.cells(j, 1) = CType(k, per_syrinex).groep
                l.cells(j, 2) = CType(k, per_syrinex).periode1
                l.cells(j, 3) = CType(k, per_syrinex).periode2
                l.cells(j, 4) = CType(k, per_syrinex).saldo
                j += 1

                totaal += CType(k, per_syrinex).periode1
                totaal1 += CType(k, per_syrinex).periode2
                totaalc += CType(k, per_syrinex).saldo
            End If
        Next
        l.cells(j + 1, 1) = "Totalen"
        l.cells(j + 1, 2) = totaal
        l.cells(j + 1, 3) = totaal1
        l.cells(j + 1, 4) = totaalc

        j += 4
        l.cells(j, 1) = "Journaalpost"

        j += 2
        For Each k In a
            If CType(k, per_syrinex).saldo = 0 Then
            Else
                l.cells(j, 1) = CType(k, per_syrinex).vw & " " & CType(k, per_syrinex).vwoms
                l.cells(j, 2) = CType(k, per_syrinex).saldo
                j += 1
                l.cells(j, 1) = "aan " & CType(k, per_syrinex).bal & " " & CType(k, per_syrinex).baloms
                l.cells(j, 3) = CType(k, per_syrinex).saldo
                j += 2
            End If
        Next
        l.[Columns]("B:D").NumberFormat = "0,00"
        l.range("a1:d1").EntireColumn.Columns.AutoFit()

        'paste logo
        m = l.Pictures.Insert(Application.StartupPath & "\logo.bmp")
        With m
            .top = l.Cells(1, 4).top
            .left = l.Cells(1, 4).left
        End With
        ' The COM references are released and a collection is forced so the Excel objects held by
        ' this method can be freed.
        l = Nothing

        objWB = Nothing
        objExcel = Nothing

        GC.Collect()
    End Sub

    ''' <summary>
    ''' Indexes 0 to 11 select a single month and 12 to 15 a quarter, all in the year from
    ''' F_activa.T_jaar. The strings are written day-month-year, so CDate depends on a culture that
    ''' parses the day first.
    ''' </summary>
    Private Sub CBperiode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBperiode.SelectedIndexChanged
        Select Case CBperiode.SelectedIndex
            Case 0
                DTPv.Value = CDate("01-01-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-01-" & F_activa.T_jaar.Text)
            Case 1
                DTPv.Value = CDate("01-02-" & F_activa.T_jaar.Text)
                ' February's end is found as the day before the first of March, so it is the 28th
                ' or the 29th depending on the year.
                DTPt.Value = Convert.ToDateTime("1-3-" & F_activa.T_jaar.Text).AddDays(-1)
            Case 2
                DTPv.Value = CDate("01-03-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-03-" & F_activa.T_jaar.Text)
            Case 3
                DTPv.Value = CDate("01-04-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("30-04-" & F_activa.T_jaar.Text)
            Case 4
                DTPv.Value = CDate("01-05-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-05-" & F_activa.T_jaar.Text)
            Case 5
                DTPv.Value = CDate("01-06-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("30-06-" & F_activa.T_jaar.Text)
            Case 6
                DTPv.Value = CDate("01-07-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-07-" & F_activa.T_jaar.Text)
            Case 7
                DTPv.Value = CDate("01-08-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-08-" & F_activa.T_jaar.Text)
            Case 8
                DTPv.Value = CDate("01-09-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("30-09-" & F_activa.T_jaar.Text)
            Case 9
                DTPv.Value = CDate("01-10-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-10-" & F_activa.T_jaar.Text)
            Case 10
                DTPv.Value = CDate("01-11-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("30-11-" & F_activa.T_jaar.Text)
            Case 11
                DTPv.Value = CDate("01-12-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-12-" & F_activa.T_jaar.Text)
            Case 12
                DTPv.Value = CDate("01-01-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-03-" & F_activa.T_jaar.Text)
            Case 13
                DTPv.Value = CDate("01-04-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("30-06-" & F_activa.T_jaar.Text)
            Case 14
                DTPv.Value = CDate("01-07-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("30-09-" & F_activa.T_jaar.Text)
            Case 15
                DTPv.Value = CDate("01-10-" & F_activa.T_jaar.Text)
                DTPt.Value = CDate("31-12-" & F_activa.T_jaar.Text)

        End Select
    End Sub
    ''' <summary>
    ''' Loads the fiscal or commercial report layout, binds it to a, and fills its named text
    ''' objects from F_activa and the caption strings. Each name passed to ReportObjects must exist
    ''' in both .rpt files, or the assignment that follows fails on Nothing.
    ''' </summary>
    Private Sub config_report()
        CRViewer.Visible = False
        If RBfiscaal.Checked Then
            reportPath = Application.StartupPath & "\reports\syrinex_fisc_per.rpt"
        Else
            reportPath = Application.StartupPath & "\reports\syrinex_com_per.rpt"
        End If


        las_syrinex_rd.Load(reportPath)

        ' The report reads the per_syrinex objects in a directly, so it shows the result of the last
        ' Start.
        las_syrinex_rd.SetDataSource(a)

        PGB.PerformStep()
        PGB.Update()

        Dim txt1 As TextObject
        Dim txt2 As TextObject
        Dim txt3 As TextObject
        Dim txt4 As TextObject
        Dim naam As TextObject
        Dim tcwpl As TextObject
        Dim txt_volgnr As TextObject

        Dim txt5 As TextObject = las_syrinex_rd.ReportDefinition.ReportObjects("periodeomschrijving")
        If RBfiscaal.Checked Then
            ' The report heading shows the period caption followed by the chosen view, fiscal or
            ' commercial.
            txt5.Text = periode & "   ( fiscaal )"
        Else
            txt5.Text = periode & "   ( commerciëel )"
        End If


        naam = las_syrinex_rd.ReportDefinition.ReportObjects("naam")
        If licentie = False Then
            naam.Text = "Geen licentie aanwezig"
        Else
            naam.Text = F_activa.T_naam.Text
        End If

        txt1 = las_syrinex_rd.ReportDefinition.ReportObjects("adres")
        txt1.Text = F_activa.T_adres.Text
        tcwpl = las_syrinex_rd.ReportDefinition.ReportObjects("pcwpl")
        tcwpl.Text = F_activa.T_pc.Text & "  " & F_activa.T_wpl.Text

        txt_volgnr = las_syrinex_rd.ReportDefinition.ReportObjects("nummer")

        ' A blank client number clears the number line entirely, so no "volgnr." appears on its
        ' own.
        If Trim(F_activa.T_clientnr.Text) = "" Then
            txt_volgnr.Text = ""
        Else
            txt_volgnr.Text = F_activa.T_clientnr.Text & "  volgnr. " & F_activa.T_volgnr.Text
        End If
        txt2 = las_syrinex_rd.ReportDefinition.ReportObjects("footertext")
        txt2.Text = ""


        'naam van het product
        Dim txt_product As TextObject
        txt_product = las_syrinex_rd.ReportDefinition.ReportObjects("productnaam")
        txt_product.Text = My.Application.Info.Title


        'periode en saldo
        txt3 = las_syrinex_rd.ReportDefinition.ReportObjects("txtper1")
        txt3.Text = tot
        txt4 = las_syrinex_rd.ReportDefinition.ReportObjects("txtper2")
        txt4.Text = totenmet
        Dim txt_saldo As TextObject = las_syrinex_rd.ReportDefinition.ReportObjects("txtsaldo")
        txt_saldo.Text = periode


        'licentiestatus melding
        Dim licentiestatus As TextObject

        licentiestatus = las_syrinex_rd.ReportDefinition.ReportObjects("licentiestatus")
        If General.licentie = False Then
            licentiestatus.Text = "Geen licentie aanwezig"
        Else
            licentiestatus.Text = "licentie: " & registratie.lic_naam
        End If

        'crviewer en weergeef knoppen uitschakelen bij geen licentie
        If General.licentie = False Then
            CRViewer.ShowExportButton = False
            CRViewer.ShowPrintButton = False
            F_syrinex_dialog.Text = "Licentie"
            F_syrinex_dialog.label1.Text = "Geen licentie, afdrukken, exporteren en mailen is uitgeschakeld"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()

        Else
            CRViewer.ShowExportButton = True
            CRViewer.ShowPrintButton = True
        End If

        PGB.PerformStep()
        PGB.Update()

        CRViewer.ReportSource = las_syrinex_rd
        CRViewer.Visible = True
    End Sub
    ''' <summary>
    ''' Sends F1 to the form, so the help request goes through the same path as periodeafs_KeyDown.
    ''' </summary>
    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        SendKeys.Send("{F1}")
    End Sub

    ''' <summary>
    ''' Releases the report document and viewer binding before the form is disposed.
    ''' </summary>
    Private Sub periodeafs_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        las_syrinex_rd.Close()
        las_syrinex_rd = Nothing
        CRViewer.ReportSource = Nothing
        reportPath = Nothing
        Dispose()

    End Sub
    Private Sub periodeafs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A40")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Both pickers are bounded to the first and last day of the year in F_activa.T_jaar, and they
    ''' start at those bounds. KeyPreview lets periodeafs_KeyDown see F1 and Escape while a child
    ''' control has focus.
    ''' </summary>
    Private Sub periodeafs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBox1.ForeColor = Color.Navy
        CRViewer.Visible = False
        Me.Text = "Journaalpost - periodieke afschrijvingen fiscaal voor  " & F_activa.T_naam.Text
        Me.Width = 897
        Me.Height = 487
        Me.KeyPreview = True
        dgv.Visible = False
        DGV1.Visible = False
        RBfiscaal.Checked = True
        BTexcel.Enabled = False
        BTunit4.Enabled = False
        DTPv.Value = CDate("1-1-" & F_activa.T_jaar.Text)
        DTPt.Value = CDate("31-12-" & F_activa.T_jaar.Text)
        DTPv.MinDate = DTPv.Value
        DTPv.MaxDate = DTPt.Value
        DTPt.MinDate = DTPv.Value
        DTPt.MaxDate = DTPt.Value
        DTPv.CalendarForeColor = Color.Navy
        DTPt.CalendarForeColor = Color.Navy
    End Sub

    ''' <summary>
    ''' Select Case True picks the first checked radio button to set the title. The report is
    ''' rebuilt only after a run: periode starts as Nothing, which VB string comparison treats as
    ''' equal to "", so nothing is built before the first calculation.
    ''' </summary>
    Private Sub RBfiscaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBfiscaal.Click, RBcom.Click
        Dim temp As Boolean = True
        Select Case temp
            Case RBfiscaal.Checked
                Me.Text = "Journaalpost - periodieke fiscale afschrijvingen voor  " & F_activa.T_naam.Text
            Case RBcom.Checked
                Me.Text = "Journaalpost - periodieke commerciële afschrijvingen voor  " & F_activa.T_naam.Text

        End Select
        CRViewer.ReportSource = Nothing
        If periode <> "" Then
            config_report()
        End If

    End Sub
    ''' <summary>
    ''' Pairs row i of dgv (before-period) with row i of DGV1 (up to end). For each group it passes
    ''' the group, the fiscal amounts before, up to end and their difference, then the same three
    ''' for the commercial column, then the four account columns from dgv. Example: 400 and 1000
    ''' give a period amount of 600.
    ''' </summary>
    Public Sub vul_array()
        Dim i As Integer = 0
        For i = 0 To dgv.Rows.Count - 1
            Dim m As New per_syrinex(CStr(dgv.Rows(i).Cells(0).Value), CDbl(dgv.Rows(i).Cells(1).Value), CDbl(DGV1.Rows(i).Cells(1).Value), CDbl(DGV1.Rows(i).Cells(1).Value - dgv.Rows(i).Cells(1).Value), CDbl(dgv.Rows(i).Cells(2).Value), CDbl(DGV1.Rows(i).Cells(2).Value), CDbl(DGV1.Rows(i).Cells(2).Value - dgv.Rows(i).Cells(2).Value), dgv.Rows(i).Cells(3).Value.ToString, dgv.Rows(i).Cells(4).Value.ToString, dgv.Rows(i).Cells(5).Value.ToString, dgv.Rows(i).Cells(6).Value.ToString)
            a.Add(m)
        Next
    End Sub

    ''' <summary>
    ''' Writes a semicolon-separated journal file with one debit row and one credit row per group
    ''' that has a nonzero period amount, using either the fiscal or the commercial amounts.
    ''' </summary>
    Private Sub BTunit4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTunit4.Click
        Dim writer1 As StreamWriter = Nothing
        Dim aantal As Integer = CInt(ExecuteSQLReturn("select count(groep) from grtbk"))
        Dim b As Integer = CInt(ExecuteSQLReturn("select count(vw) from grtbk where vw <> ''"))

        'controleren op rekeningnummers..
        If b <> aantal Or aantal = 0 Then
            F_syrinex_dialog.Text = "Journaalpost wordt niet aangemaakt"
            F_syrinex_dialog.label1.Text = "Rekeningnummer(s) voor V & W rekening(en) ontbreken"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Exit Sub
        Else
            b = CInt(ExecuteSQLReturn("select count(bal) from grtbk where bal <> ''"))
            If b <> aantal Then
                F_syrinex_dialog.Text = "Journaalpost wordt niet aangemaakt"
                F_syrinex_dialog.label1.Text = "Rekeningnummer(s) voor balans rekening(en) ontbreken"
                F_syrinex_dialog.TS_annuleren.Visible = False
                F_syrinex_dialog.TS_ok.Visible = True
                F_syrinex_dialog.ShowDialog()
                Exit Sub
            End If
        End If

        Dim time1 As String


        If U4export.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        time1 = ""
        Dim naam As String
        If U4export.RB_fisc.Checked Then
            naam = "fisc"
        Else
            naam = "com"
        End If

        Try
            With SFD
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .FileName = F_activa.T_clientnr.Text & "-" & U4export.L_w_boekjaar.Text & "-" & U4export.Txt_periode.Text & naam
                .Filter = "Selectie files (*.csv)|*.csv"

                If .ShowDialog() = DialogResult.OK Then
                    time1 = .FileName

                    writer1 = New StreamWriter(time1)
                    
                    ' The header is written without a line end; each record begins with WriteLine,
                    ' so the file has no trailing empty line.
                    writer1.Write("Per;Trans;Datum;Rekening;Omschrijving;Debet;Credit;Val;Omschrijving;Debiteur;Crediteur;Document;Boekstuk;Kpl.;Btw code;Btw aang;Btw soort;Afletter- code;Activa;Btw bedrag;Afschrift;boekjaar;dagboek")

                    Dim j As Integer = 0 'j wordt gebruikt als volgnummer
                    Dim k As Object

                    If U4export.RB_fisc.Checked Then
                        For Each k In a
                            If CType(k, per_syrinex).saldo <> 0 Then
                                writer1.WriteLine()
                                j = j + 1
                                ' Field positions follow the header. The expense account goes in
                                ' Rekening with the amount under Debet, and the Boekstuk field
                                ' gets 1. CStr formats the amount using the current culture's
                                ' decimal separator.
                                writer1.Write(U4export.Txt_periode.Text & ";" & U4export.Txt_periode.Text & ";" & U4export.DTP1.Value & ";" & Chr(34) & CType(k, per_syrinex).vw.ToString & Chr(34) & ";;" & CStr(CType(k, per_syrinex).saldo) & ";;;" & "afschrijving periode " & U4export.Txt_periode.Text & ";;;;" & "1" & ";;;;;;;;;" & U4export.L_w_boekjaar.Text & ";" & U4export.Txt_dagboek.Text)
                                writer1.WriteLine()
                                ' The balance-account row puts the same amount under Credit, one
                                ' field later, and gets 2 in the Boekstuk field, so each pair
                                ' balances.
                                writer1.Write(U4export.Txt_periode.Text & ";" & U4export.Txt_periode.Text & ";" & U4export.DTP1.Value & ";" & Chr(34) & CType(k, per_syrinex).bal.ToString & Chr(34) & ";;;" & CStr(CType(k, per_syrinex).saldo) & ";;" & "afschrijving periode " & U4export.Txt_periode.Text & ";;;;" & "2" & ";;;;;;;;;" & U4export.L_w_boekjaar.Text & ";" & U4export.Txt_dagboek.Text)
                            End If
                        Next
                    Else
                        For Each k In a
                            If CType(k, per_syrinex).saldoc <> 0 Then
                                writer1.WriteLine()
                                j = j + 1
                                writer1.Write(U4export.Txt_periode.Text & ";" & U4export.Txt_periode.Text & ";" & U4export.DTP1.Value & ";" & Chr(34) & CType(k, per_syrinex).vw.ToString & Chr(34) & ";;" & CStr(CType(k, per_syrinex).saldoc) & ";;;" & "afschrijving periode " & U4export.Txt_periode.Text & ";;;;" & "1" & ";;;;;;;;;" & U4export.L_w_boekjaar.Text & ";" & U4export.Txt_dagboek.Text)
                                writer1.WriteLine()
                                writer1.Write(U4export.Txt_periode.Text & ";" & U4export.Txt_periode.Text & ";" & U4export.DTP1.Value & ";" & Chr(34) & CType(k, per_syrinex).bal.ToString & Chr(34) & ";;;" & CStr(CType(k, per_syrinex).saldoc) & ";;" & "afschrijving periode " & U4export.Txt_periode.Text & ";;;;" & "2" & ";;;;;;;;;" & U4export.L_w_boekjaar.Text & ";" & U4export.Txt_dagboek.Text)
                            End If
                        Next
                    End If

                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Closes the file even when writing fails, so a partly written file is not left open.
            If Not (writer1 Is Nothing) Then
                writer1.Close()
            End If
        End Try
    End Sub


End Class
