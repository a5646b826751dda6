''' <summary>
''' A Windows Forms window that lets the user pick one of five Crystal Reports overviews, enter a
''' date or year range, and view the filtered report in the embedded viewer. The shared value
''' F_activa.overzicht holds the report file name and drives everything. Load and the radio buttons
''' set it and call init, which adapts captions, the help target and which range inputs are visible.
''' The start button runs ctrlselectie, which turns the inputs into a selection formula plus a
''' caption and then calls config_report to load, label and show the report. Closing the form
''' releases the report document and disposes the form.
''' </summary>
Public Class ovz_invest


    ''' <summary>
    ''' Full path of the loaded .rpt file, rebuilt on every config_report run from the startup
    ''' folder's reports subfolder and F_activa.overzicht.
    ''' </summary>
    Public reportPath As String = ""
    ''' <summary>
    ''' Report document owned by this form; it is reused for every run and closed in FormClosing.
    ''' </summary>
    Public las_syrinex_rd As New CrystalDecisions.CrystalReports.Engine.ReportDocument()

    ''' <summary>
    ''' selectie holds the Crystal record selection formula and selectie_text the matching caption,
    ''' both written by ctrlselectie and read by config_report; helppagina is the page opened on F1,
    ''' set by init.
    ''' </summary>
    Friend selectie_text, selectie, helppagina As String
    ''' <summary>
    ''' True when the chosen report filters on year values in the masked boxes, False when it
    ''' filters on dates in txt_vanaf and txt_tm.
    ''' </summary>
    Friend jaar As Boolean

    ''' <summary>
    ''' Each click rebuilds the filter from the current inputs and reloads the report, so changed
    ''' ranges take effect only here.
    ''' </summary>
    Private Sub BTstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTstart.Click
        ctrlselectie()
    End Sub

    ''' <summary>
    ''' Loads the chosen report, points it at the database, fills its header text objects from
    ''' fields on F_activa, applies selectie and refreshes the viewer. It relies on ctrlselectie
    ''' having set selectie and selectie_text first.
    ''' </summary>
    Private Sub config_report()

        reportPath = System.Windows.Forms.Application.StartupPath & "\reports\" & F_activa.overzicht
        las_syrinex_rd.Load(reportPath)

        ' Only the first data source connection is redirected to activapath, so the report is
        ' expected to use a single connection.
        las_syrinex_rd.DataSourceConnections(0).SetConnection("", activapath.ToString, False)
        las_syrinex_rd.DataSourceConnections(0).SetLogon("admin", "admin")

        ' Without a licence the viewer hides its export and print buttons; the buttons are set
        ' explicitly both ways because the same viewer is reused across runs.
        If licentie = False Then
            CrViewer.ShowExportButton = False
            CrViewer.ShowPrintButton = False
        Else
            CrViewer.ShowExportButton = True
            CrViewer.ShowPrintButton = True
        End If
        ' Each header field is a named text object in the report definition, cast to TextObject so
        ' its Text can be overwritten at run time.
        Dim TO_productnaam As CrystalDecisions.CrystalReports.Engine.TextObject = _
        CType(las_syrinex_rd.ReportDefinition.ReportObjects("productnaam"), CrystalDecisions.CrystalReports.Engine.TextObject)
        TO_productnaam.Text = My.Application.Info.Title


        Dim TO_overzicht As CrystalDecisions.CrystalReports.Engine.TextObject = _
        CType(las_syrinex_rd.ReportDefinition.ReportObjects("overzicht"), CrystalDecisions.CrystalReports.Engine.TextObject)
        TO_overzicht.Text = selectie_text

        Dim TO_naam As CrystalDecisions.CrystalReports.Engine.TextObject = _
         CType(las_syrinex_rd.ReportDefinition.ReportObjects("naam"), CrystalDecisions.CrystalReports.Engine.TextObject)
        TO_naam.Text = F_activa.T_naam.Text

        Dim TO_adres As CrystalDecisions.CrystalReports.Engine.TextObject = _
        CType(las_syrinex_rd.ReportDefinition.ReportObjects("adres"), CrystalDecisions.CrystalReports.Engine.TextObject)
        TO_adres.Text = F_activa.T_adres.Text

        Dim TO_pcwpl As CrystalDecisions.CrystalReports.Engine.TextObject = _
        CType(las_syrinex_rd.ReportDefinition.ReportObjects("pcwpl"), CrystalDecisions.CrystalReports.Engine.TextObject)
        ' Postcode and place are joined with two spaces into one header line.
        TO_pcwpl.Text = F_activa.T_pc.Text + "  " + F_activa.T_wpl.Text

        Dim TO_nummer As CrystalDecisions.CrystalReports.Engine.TextObject = _
        CType(las_syrinex_rd.ReportDefinition.ReportObjects("nummer"), CrystalDecisions.CrystalReports.Engine.TextObject)
        ' A blank or whitespace-only client number blanks the whole number line, so the sequence
        ' number is shown only next to a client number.
        If Trim(F_activa.T_clientnr.Text) = "" Then
            TO_nummer.Text = ""
        Else
            TO_nummer.Text = F_activa.T_clientnr.Text + "  volgnr. " + F_activa.T_volgnr.Text
        End If

        ' The formula and source are set before RefreshReport so the viewer reads the data with
        ' the new filter applied; an empty selectie shows all records.
        CrViewer.SelectionFormula = selectie
        CrViewer.ReportSource = las_syrinex_rd
        CrViewer.RefreshReport()

    End Sub

    ''' <summary>
    ''' Hides the window first, then closes and drops the report document and clears the viewer's
    ''' source before disposing the form.
    ''' </summary>
    Private Sub ovz_invest_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        Me.Hide()
        las_syrinex_rd.Close()
        las_syrinex_rd = Nothing
        CrViewer.ReportSource = Nothing

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Up moves focus backwards by sending Shift+Tab, Escape closes the form, and F1 opens
    ''' helppagina through the shell.
    ''' </summary>
    Private Sub ovz_invest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start(helppagina)
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Checks and highlights the radio button matching the report already chosen in
    ''' F_activa.overzicht, then lets init set up the rest of the form for it.
    ''' </summary>
    Private Sub ovz_invest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim teste3 As String = F_activa.overzicht.ToString
        Select Case teste3
            Case "investeringen.rpt"
                RB1.Checked = True
                RB1.BackColor = Color.White
            Case "des_investeringen.rpt"
                RB2.Checked = True
                RB2.BackColor = Color.White
            Case "samenvatting_investeringen.rpt"
                RB3.Checked = True
                RB3.BackColor = Color.White
            Case "woz_overz.rpt"
                RB4.Checked = True
                RB4.BackColor = Color.White
            Case "opmerkingen.rpt"
                RB5.Checked = True
                RB5.BackColor = Color.White
        End Select

        init()
    End Sub

    'Vanaf * formulier laden en vanaf overzicht
    Private Sub init()

        Dim teste3 As String = F_activa.overzicht.ToString
        Select Case teste3
            Case "investeringen.rpt"
                Me.Text = "Overzicht investeringen"
                GroupBox1.Text = "Selectie investeringen"
                helppagina = "http://www.helpdesk.example/drupal/Faq/A29"
                jaar = False
            Case "samenvatting_investeringen.rpt"
                Me.Text = "Overzicht samenvatting investeringen"
                GroupBox1.Text = "Selectie samenvatting investeringen"
                helppagina = "http://www.helpdesk.example/drupal/Faq/A36"
                jaar = False
            Case "des_investeringen.rpt"
                Me.Text = "Overzicht des-investeringen"
                GroupBox1.Text = "Selectie des-investeringen"
                helppagina = "http://www.helpdesk.example/drupal/Faq/A30"
                jaar = False
            Case "opmerkingen.rpt"
                Me.Text = "Overzicht aantekeningen"
                GroupBox1.Text = "Selectie aantekeningen"
                helppagina = "http://www.helpdesk.example/drupal/Faq/A38"
                jaar = True
            Case "woz_overz.rpt"
                Me.Text = "Overzicht WOZ gegevens"
                GroupBox1.Text = "Selectie WOZ gegevens"
                helppagina = "http://www.helpdesk.example/drupal/Faq/A24"
                jaar = True
        End Select
        ' Example: woz_overz.rpt sets jaar True, so MaskedTextBox1 and 2 with Label4 and 5 appear
        ' while txt_vanaf, txt_tm, Label1 and Label2 are hidden.
        If jaar = True Then
            MaskedTextBox1.Visible = True
            MaskedTextBox2.Visible = True
            Label4.Visible = True
            Label5.Visible = True
            txt_vanaf.Visible = False
            txt_tm.Visible = False
            Label1.Visible = False
            Label2.Visible = False
        Else
            MaskedTextBox1.Visible = False
            MaskedTextBox2.Visible = False
            Label4.Visible = False
            Label5.Visible = False
            txt_vanaf.Visible = True
            txt_tm.Visible = True
            Label1.Visible = True
            Label2.Visible = True
        End If

        ' Because init also runs after every radio click, an unlicensed user sees this notice
        ' again on each report switch.
        If licentie = False Then
            F_syrinex_dialog.Text = "Licentie"
            F_syrinex_dialog.label1.Text = "Geen licentie, afdrukken, exporteren en mailen is uitgeschakeld"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Builds selectie and selectie_text from the range inputs for the current report, then shows
    ''' the report. Example: if txt_vanaf parses as 1 March 2020 in the current culture, selectie
    ''' becomes " {activa.Investering} &gt;= DateTime (2020, 3, 1, 00, 00, 00)" and the caption
    ''' gains " vanaf " plus the typed text.
    ''' </summary>
    Private Sub ctrlselectie()
        Dim teste3 As String = F_activa.overzicht.ToString
        Select Case teste3
            Case "investeringen.rpt"
                selectie_text = "Overzicht investeringen"
                If IsDate(txt_vanaf.Text) = True Then
                    selectie = " {activa.Investering} >= DateTime (" + CStr(Convert.ToDateTime(txt_vanaf.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_vanaf.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_vanaf.Text).Day) + ", 00, 00, 00)"
                    selectie_text = selectie_text + " vanaf " + txt_vanaf.Text
                Else
                    ' Text that is not a valid date gives no lower bound; resetting selectie here
                    ' also clears a formula left from an earlier run.
                    selectie = ""
                End If
                If IsDate(txt_tm.Text) = True Then

                    ' The upper bound stands alone when there is no lower bound and is otherwise
                    ' joined with "and"; an invalid end date adds no bound.
                    If selectie = "" Then
                        selectie = " {activa.Investering} <= DateTime (" + CStr(Convert.ToDateTime(txt_tm.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Day) + ", 00, 00, 00)"
                    Else
                        selectie = selectie + " and {activa.Investering} <= DateTime (" + CStr(Convert.ToDateTime(txt_tm.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Day) + ", 00, 00, 00)"
                    End If
                    selectie_text = selectie_text + " tot en met " + txt_tm.Text
                End If

            Case "samenvatting_investeringen.rpt"
                selectie_text = "Overzicht samenvatting investeringen"
                If IsDate(txt_vanaf.Text) = True Then
                    selectie = " {activa.Investering} >= DateTime (" + CStr(Convert.ToDateTime(txt_vanaf.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_vanaf.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_vanaf.Text).Day) + ", 00, 00, 00)"
                    selectie_text = selectie_text + " vanaf " + txt_vanaf.Text
                Else
                    selectie = ""
                End If
                If IsDate(txt_tm.Text) = True Then

                    If selectie = "" Then
                        selectie = " {activa.Investering} <= DateTime (" + CStr(Convert.ToDateTime(txt_tm.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Day) + ", 00, 00, 00)"
                    Else
                        selectie = selectie + " and {activa.Investering} <= DateTime (" + CStr(Convert.ToDateTime(txt_tm.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Day) + ", 00, 00, 00)"
                    End If
                    selectie_text = selectie_text + " tot en met " + txt_tm.Text
                End If

            Case "des_investeringen.rpt"
                selectie_text = "Overzicht des-investeringen"
                If IsDate(txt_vanaf.Text) = True Then
                    ' Disinvestment reports filter on a report formula field rather than a table
                    ' column.
                    selectie = " {@desinvesteringsdatum} >= DateTime (" + CStr(Convert.ToDateTime(txt_vanaf.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_vanaf.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_vanaf.Text).Day) + ", 00, 00, 00)"
                    selectie_text = selectie_text + " vanaf " + txt_vanaf.Text
                Else
                    ' Without a start date a fixed lower bound of 1900-01-01 is used, so the
                    ' formula is never empty and the end date can always be appended with "and".
                    selectie = " {@desinvesteringsdatum} >= DateTime (1900, 1, 1, 00, 00, 00)"
                End If
                If IsDate(txt_tm.Text) = True Then

                    If selectie = " {@desinvesteringsdatum} >= DateTime (1900, 1, 1, 00, 00, 00)" Then
                        selectie = selectie + " and {@desinvesteringsdatum} <= DateTime (" + CStr(Convert.ToDateTime(txt_tm.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Day) + ", 00, 00, 00)"

                    Else
                        selectie = selectie + " and {@desinvesteringsdatum} <= DateTime (" + CStr(Convert.ToDateTime(txt_tm.Text).Year) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Month) + ", " + CStr(Convert.ToDateTime(txt_tm.Text).Day) + ", 00, 00, 00)"
                    End If
                    selectie_text = selectie_text + " tot en met " + txt_tm.Text
                End If

            Case "opmerkingen.rpt"
                ' Always limits records to filter values "0", "1" and "2"; years are compared as
                ' quoted strings, which orders correctly only while all years have the same number
                ' of digits.
                selectie = "{activa.filter} in [""0"",""1"",""2""]"
                selectie_text = "Overzicht aantekeningen"
                If Trim(MaskedTextBox1.Text) <> "" Then
                    selectie = selectie + " and {opmerkingen.jaar} >= """ + MaskedTextBox1.Text + """"
                    selectie_text = selectie_text + " vanaf " + MaskedTextBox1.Text
                End If
                If Trim(MaskedTextBox2.Text) <> "" Then
                    selectie = selectie + " and {opmerkingen.jaar} <= """ + MaskedTextBox2.Text + """"
                    selectie_text = selectie_text + " tot en met " + MaskedTextBox2.Text
                End If

            Case "woz_overz.rpt"
                selectie_text = "Overzicht ingevoerde WOZ gegevens"
                ' Same filter values as the notes report, plus gb_gw must equal "1"; the year
                ' bounds then apply to the Woz table.
                selectie = "{activa.filter} in [""0"",""1"",""2""] and {activa.gb_gw} = ""1"""
                If Trim(MaskedTextBox1.Text) <> "" Then
                    selectie = selectie + " and {Woz.jaar} >= """ + MaskedTextBox1.Text + """"
                    selectie_text = selectie_text + " vanaf " + MaskedTextBox1.Text
                End If
                If Trim(MaskedTextBox2.Text) <> "" Then
                    selectie = selectie + " and {Woz.jaar} <= """ + MaskedTextBox2.Text + """"
                    selectie_text = selectie_text + " tot en met " + MaskedTextBox2.Text
                End If
        End Select
        ' The report is only loaded after selectie is complete, so config_report always sees a
        ' formula for the current report.
        config_report()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 so the help link goes through the same handler, and the same error message, as
        ' the key.
        SendKeys.Send("{F1}")
    End Sub

    ''' <summary>
    ''' One handler serves all five radio buttons: it resets every background, highlights the
    ''' checked one and stores its report name in F_activa.overzicht.
    ''' </summary>
    Private Sub RB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.Click, RB2.Click, RB3.Click, RB4.Click, RB5.Click
        RB1.BackColor = Color.WhiteSmoke
        RB2.BackColor = Color.WhiteSmoke
        RB3.BackColor = Color.WhiteSmoke
        RB4.BackColor = Color.WhiteSmoke
        RB5.BackColor = Color.WhiteSmoke

        Dim blnchecked As Boolean = True
        ' Select Case True picks the first Case whose Checked value is True, which is the button
        ' just chosen.
        Select Case blnchecked
            Case RB1.Checked
                RB1.BackColor = Color.White
                F_activa.overzicht = "investeringen.rpt"
            Case RB2.Checked
                RB2.BackColor = Color.White
                F_activa.overzicht = "des_investeringen.rpt"
            Case RB3.Checked
                RB3.BackColor = Color.White
                F_activa.overzicht = "samenvatting_investeringen.rpt"
            Case RB4.Checked
                RB4.BackColor = Color.White
                F_activa.overzicht = "woz_overz.rpt"
            Case RB5.Checked
                RB5.BackColor = Color.White
                F_activa.overzicht = "opmerkingen.rpt"
        End Select

        ' Only captions and inputs are refreshed here; the report itself changes when the start
        ' button is clicked.
        init()
    End Sub
   
End Class
