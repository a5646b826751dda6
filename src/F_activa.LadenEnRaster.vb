' Sets up the asset grid form and drives it per row. On load it reads labels and flags from the
' naw table and calls the field checks on the activa table. It then fills missing commercial
' in-use dates, appends four bound columns and sets column visibility from user settings before
' init_view runs. CellEnter then enables toolbar buttons and menu items from the row's type code
' in column 1 and the dates in columns 5 and 13. CellFormatting colours and bolds cells from the
' same columns. CellDoubleClick and CellMouseDown route clicks to dialogs or to the current cell.
Imports mitaro.ZaltaNo
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bold font shared by the column 6 and column 29 formatting; it is built once from the font of
    ''' the first cell that needs it and then reused for the life of the form.
    ''' </summary>
    Private vetFont As System.Drawing.Font

    '############################################################
    '############################################################
    Private Sub F_activa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''' WAAROM IS DE SHOW nodig ?
        Me.Show()

        CueProvider.SetCue(Middelah, "filter middel")
        CueProvider.SetCue(groepah, "filter groep")
        CueProvider.SetCue(invesah, "filter jaar")

        kenmerk1label = ExecuteSQLReturn("select kenmerk1 from naw")
        kenmerk2label = ExecuteSQLReturn("select kenmerk2 from naw")

        ' Any stored value other than "0", including an empty one, sets heeljaar to True.
        If ExecuteSQLReturn("select heeljaar from naw") = "0" Then
            heeljaar = False
        Else
            heeljaar = True
        End If

        ''' activa keys or not
        Kenmerk1TSM.Text = kenmerk1label
        ME_kenmerk1.Text = "Vrij veld 1 --> " & kenmerk1label
        Kenmerk2TSM.Text = kenmerk2label
        ME_kenmerk2.Text = "Vrij veld 2 --> " & kenmerk2label
        ' hisafs must already hold its value when the form loads, since both history items copy it
        ' here.
        ME_hisafs.Visible = hisafs
        HistafsWijzigenTSM.Visible = hisafs

        ''' check for fiels on existence
        DoesFieldExist("activa", "aantekening", activapath)
        ' These checks come before the UPDATE on ingebruik_c and before the grid gets the
        ' aantekening, factuur, kenmerk1 and kenmerk2 columns that bind to these field names.
        DoesFieldExist("activa", "factuur", activapath)
        DateFieldExist("activa", "ingebruik_c", activapath)
        DoesFieldExist("activa", "kenmerk1", activapath)
        DoesFieldExist("activa", "kenmerk2", activapath)

        ME_log.Visible = existTable("log")

        ' Only rows whose commercial date is still null get the fiscal date, so a commercial date
        ' entered earlier is kept on every later load.
        ExecuteSQL("UPDATE activa set ingebruik_c = ingebruik where (ingebruik_c IS NULL)")

        ' CellDoubleClick expects these four columns at indices 30 to 33 in the order they are
        ' added here, so adding or moving columns before them shifts that mapping.
        colaantekening.HeaderText = "Aan tekening"
        colaantekening.Width = 70
        colaantekening.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        colaantekening.DataPropertyName = "aantekening"
        colaantekening.Name = "aantekening"
        adgv.Columns.Add(colaantekening)

        colfactuur.HeaderText = "E-document"
        colfactuur.Width = 80
        colfactuur.DataPropertyName = "factuur"
        colfactuur.Name = "factuur"
        adgv.Columns.Add(colfactuur)

        colkenmerk1.HeaderText = kenmerk1label
        colkenmerk1.Width = 80
        colkenmerk1.DataPropertyName = "kenmerk1"
        colkenmerk1.Name = "kenmerk1"
        adgv.Columns.Add(colkenmerk1)

        colkenmerk2.HeaderText = kenmerk2label
        colkenmerk2.Width = 80
        colkenmerk2.DataPropertyName = "kenmerk2"
        colkenmerk2.Name = "kenmerk2"
        adgv.Columns.Add(colkenmerk2)


        KeyPreview = True

        ' Drops the last four characters, so "klant.las" gives "klant"; activapath needs at least
        ' four characters or Mid receives a negative length and throws.
        titel = Mid(activapath, 1, Len(activapath) - 4)
        Me.Text = My.Application.Info.ProductName & "                                             Activastaat " & titel
        adgv.EditMode = DataGridViewEditMode.EditProgrammatically
        If grondslag = "aw-rw" Then
            TXTgrondslag.Text = "Grondslag :  aw - rw - hir"
        Else
            TXTgrondslag.Text = "Grondslag :  aw - hir"
        End If
        vpb = ExecuteSQLReturn("select vpb from naw where id = 1")
        ' A vpb value other than "", "J" or "N" leaves TXTvpb as it was.
        Select Case vpb
            Case ""
                TXTvpb.Text = "VPB plichtig: "
            Case "J"
                TXTvpb.Text = "VPB plichtig: J"
            Case "N"
                TXTvpb.Text = "VPB plichtig: N"
        End Select

        boekjaar1 = ExecuteSQLReturn("Select boekjaar1 from naw")

        ''''''''''''''''''''''''''''''''''''''''''''''''''

        ''' onzichtbaar maken kolommen volgens setting
        wozdgv.Visible = False

        ' Every F_kolom check box and its matching grid column is first reset to hidden; the
        ' fisc/com routine chosen below then decides what to show.
        F_kolom.woz_cor.Checked = False
        F_kolom.afsperc_nw.Checked = False
        F_kolom.bw31122006.Checked = False
        F_kolom.Berekening_gebouw.Checked = False
        F_kolom.com_syrinex_lj.Checked = False
        F_kolom.com_syrinex_vj.Checked = False
        F_kolom.fc_kolom.Checked = False
        F_kolom.fisc_syrinex_lj.Checked = False
        F_kolom.Fisc_syrinex_vj.Checked = False

        woz_cor.Visible = False
        afsperc_nw.Visible = False
        bw31122006.Visible = False
        fc.Visible = False
        syrinex.Visible = False
        syrinex_c.Visible = False
        syrinex_bak.Visible = False
        syrinex_bak_c.Visible = False

        colaantekening.Visible = My.Settings.aantekening
        colfactuur.Visible = My.Settings.document
        colkenmerk1.Visible = My.Settings.kenmerk1
        colkenmerk2.Visible = My.Settings.kenmerk2

        ' An empty setting gives the same layout as "f"; any other value calls none of the three
        ' routines, so the reset columns stay hidden.
        Select Case My.Settings.fiscom.ToString
            Case ""
                fisc_kolom()
            Case "f"
                fisc_kolom()
            Case "c"
                com_kolom()
            Case "fc"
                fisc_com_kolom()
        End Select
        gb_gw.ToolTipText = "Activa soort"
        investering.HeaderText = "Datum investering"
        ingebruik.HeaderText = "Ingebruik fiscaal"
        ingebruik_c.HeaderText = "Ingebruik commerc"
        Aanschaf.HeaderText = "Bedrag investering"
        afschper.HeaderText = "Syrinex.% fiscaal"
        afschper.ToolTipText = "Fiscaal afschrijvings percentage"
        syrinex_p_c.HeaderText = "Syrinex.% commerc"
        syrinex_p_c.ToolTipText = "Commerciëel afschrijvings percentage"
        herinvres.HeaderText = "Herinvest. reserve"
        herinvres.ToolTipText = "Herinvestering reserve"
        restwrd.HeaderText = "Rw fiscaal"
        restwrd.ToolTipText = "Residuwaarde fiscaal"
        rw_c.HeaderText = "Rw commerc"
        rw_c.ToolTipText = "Residuwaarde commerciëel"
        bedragdesinv.HeaderText = "Bedrag desinvest."
        Dd_desinvest.HeaderText = "Datum desinvest."
        Dd_desinvest.ToolTipText = "Datum desinvestering"
        cum_syrinex.HeaderText = "Cum_syrinex fiscaal"
        cum_syrinex.ToolTipText = "cumulatieve afschrijvingen fiscaal, t/m voorgaand boekjaar"
        cum_syrinex_c.HeaderText = "Cum_syrinex commerc"
        cum_syrinex_c.ToolTipText = "cumulatieve afschrijvingen commerciëel, t/m voorgaand boekjaar"
        syrinex.HeaderText = "Syrinex fiscaal"
        syrinex_c.HeaderText = "Syrinex commerc"
        gebouw.HeaderText = "Obj ect"

        adgv.ColumnHeadersHeight = 40
        ' DisplayIndex changes only the on-screen position; the handlers below still address this
        ' column by its own index.
        ingebruik_c.DisplayIndex = 7
        ''''''''''''''''''''''''''''' end kolommen
        ' hoverevent for vpb

        AddHandler TXTboekjaar.MouseHover, AddressOf Textbox_getfocus
        ' The year box and the vpb box share the same hover and leave handlers.
        AddHandler TXTboekjaar.MouseLeave, AddressOf Textbox_lostfocus
        AddHandler TXTvpb.MouseHover, AddressOf Textbox_getfocus
        AddHandler TXTvpb.MouseLeave, AddressOf Textbox_lostfocus

        ' init_view runs last, after labels, columns and settings are in place.
        init_view()
    End Sub 'Activa_load

    '#################################################################################################
    '############################## menu aantekenen
    '#################################################################################################
    Private Sub aantekening()
        ' On an empty grid the notes dialog is not opened.
        If adgv.RowCount <> 0 Then
            opmerkingen.ShowDialog()
        End If

    End Sub 'aantekenen

    Private Sub adgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles adgv.CellDoubleClick

        ' Columns 16 and 17 open the 2007 dialog only when the year box reads 2007; with year 2008
        ' a double click there does nothing.
        Select Case e.ColumnIndex
            Case 16
                If Val(T_jaar.Text) = 2007 Then F_cum_syrinex_2007.ShowDialog()
            Case 17
                If Val(T_jaar.Text) = 2007 Then F_cum_syrinex_2007.ShowDialog()
            Case 30
                aantekening()
            Case 31
                factuurw()
            Case 32
                wijzkenmerk1()
            Case 33
                wijzkenmerk2()
            ' Every other column, including the row header at index -1, clicks the edit button,
            ' but only while CellEnter has left it enabled.
            Case Else
                If TB_wijzig_activum.Enabled Then TB_wijzig_activum.PerformClick()
        End Select

    End Sub

    Private Sub adgv_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles adgv.CellEnter


        ' Deleting is allowed when the investment year in column 5 is not before the open year, or
        ' when the open year is the first book year; investment 2019 with year 2020 is blocked
        ' unless 2020 is boekjaar1.
        If adgv(5, e.RowIndex).Value.year >= Val(T_jaar.Text) Or T_jaar.Text = boekjaar1 Then
            N_verw_activa.Enabled = True
            VerwijderenActivumTsm.Visible = True
        Else
            N_verw_activa.Enabled = False
            VerwijderenActivumTsm.Visible = False
        End If

        ' Types 0, 3 and empty disable every WOZ and link action, type 1 enables WOZ and the
        ' overview but not linking, and type 2 allows linking only. Any other code keeps whatever
        ' state the previous row left.
        If adgv(1, e.RowIndex).Value.ToString = "0" Or _
             String.IsNullOrEmpty(adgv(1, e.RowIndex).Value.ToString) Or _
              adgv(1, e.RowIndex).Value.ToString = "3" Then
            TB_woz.Enabled = False
            WOZWwaardeInvoerenTsm.Visible = False
            TB_ovz_kop.Enabled = False
            overzichtkoppelingenTsm.Visible = False
            TB_koppeling.Enabled = False
            KoppelActivumTsm.Visible = False
        End If

        If adgv(1, e.RowIndex).Value.ToString = "1" Then
            TB_woz.Enabled = True
            WOZWwaardeInvoerenTsm.Visible = True
            TB_ovz_kop.Enabled = True
            overzichtkoppelingenTsm.Visible = True
            TB_koppeling.Enabled = False
            KoppelActivumTsm.Visible = False
        End If

        If adgv(1, e.RowIndex).Value.ToString = "2" Then
            TB_woz.Enabled = False
            WOZWwaardeInvoerenTsm.Visible = False
            TB_ovz_kop.Enabled = False
            overzichtkoppelingenTsm.Visible = False
            ' For type 2, linking needs an investment year not before the open year, but any year
            ' below 2008 always allows it; investment 2005 with year 2007 is enabled by the second
            ' check.
            If adgv(5, e.RowIndex).Value.year < Val(T_jaar.Text) Then
                TB_koppeling.Enabled = False
                KoppelActivumTsm.Visible = False
            Else
                TB_koppeling.Enabled = True
                KoppelActivumTsm.Visible = True
            End If
            If Val(T_jaar.Text) < 2008 Then
                TB_koppeling.Enabled = True
                KoppelActivumTsm.Visible = True
            End If

        End If
        ' Disinvesting is allowed when column 13 is empty or its last four characters compare at
        ' or above the year text, e.g. "15-03-2021" against "2020" enables it.
        If String.IsNullOrEmpty(adgv(13, e.RowIndex).Value.ToString) Or Microsoft.VisualBasic.Right(adgv(13, e.RowIndex).Value.ToString, 4) >= T_jaar.Text Then
            TB_desinvesteren.Enabled = True
            DesinvesterenActivumTsm.Visible = True
        Else
            TB_desinvesteren.Enabled = False
            DesinvesterenActivumTsm.Visible = False
        End If

        ' Splitting needs no disinvestment date and an investment year before the open year.
        If String.IsNullOrEmpty(adgv(13, e.RowIndex).Value.ToString) And adgv(5, e.RowIndex).Value.year < Val(T_jaar.Text) Then
            TBsplits.Enabled = True
            SplitsRegelTSM.Visible = True
        Else
            TBsplits.Enabled = False
            SplitsRegelTSM.Visible = False
        End If

        ' Runs after every other rule so it overrides them; for any extension other than ".las"
        ' all editing stays disabled on each cell entry.
        If extensie <> ".las" Then
            ME_OpenNieuwBoekjaar.Enabled = False
            ME_VorigBoekjaar.Enabled = False
            cm_activa.Enabled = False
            TB_activum_toev.Enabled = False
            TB_desinvesteren.Enabled = False
            TB_wijzig_activum.Enabled = False
            TB_koppeling.Enabled = False
            TB_woz.Enabled = False
            TBaantekening.Enabled = False
            me_factuur.Enabled = False
            ME_hisafs.Enabled = False
            me_WijzigGroep.Enabled = False
            ME_cumafs2006.Enabled = False
            ME_CummulatieveAfschrijvingen.Enabled = False
            TBsplits.Enabled = False
            N_verw_activa.Enabled = False
            TSMsleutel.Enabled = False
            TBnietopslaan.Enabled = False
        End If


    End Sub 'adgv_Cellenter


    Private Sub adgv_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles adgv.CellFormatting
        ' Column 1 holds the type code. Type 1 turns green, and type 2 turns red when cells 0 and
        ' 4 match as text, yellow-green otherwise.
        If e.ColumnIndex = adgv.Columns.Item(1).Index Then
            With adgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "   0. Overige, 1. Activum met WOZ waarde, 2. Hoort bij activum met WOZ waarde, 3. Goodwill"
            End With
            If e.Value.ToString = "1" Then
                e.CellStyle.BackColor = Color.Green
                e.CellStyle.ForeColor = Color.GreenYellow
            End If
            If e.Value.ToString = "2" Then
                If adgv.Rows(e.RowIndex).Cells(0).Value.ToString = adgv.Rows(e.RowIndex).Cells(4).Value.ToString Then
                    e.CellStyle.BackColor = Color.Red
                Else
                    e.CellStyle.BackColor = Color.GreenYellow
                End If


            End If

        End If

        'unzichtbaar maken afsch percentage Goodwill
        Dim perc As Integer
        ' For types 0, 3 and 4 a non-zero column 4 value is blanked, so a type 3 row with 20 shows
        ' nothing. A zero is shown and leaves the handler early, which skips the selection colours
        ' and later formatting for that cell.
        If e.ColumnIndex = adgv.Columns.Item(4).Index And _
           (adgv.Rows(e.RowIndex).Cells(1).Value.ToString = "0" Or _
           adgv.Rows(e.RowIndex).Cells(1).Value.ToString = "3" Or _
           adgv.Rows(e.RowIndex).Cells(1).Value.ToString = "4") Then
            perc = e.Value
            If perc = 0 Then
                Exit Sub ' do not change the color of this $cell 
            Else
                e.Value = Nothing ' replace the values 
            End If
        End If

        ' change the $colours of the item when selected
        e.CellStyle.SelectionForeColor = Color.White
        e.CellStyle.SelectionBackColor = Color.RoyalBlue

        If e.ColumnIndex = adgv.Columns.Item(0).Index Then
            ' Column 0 turns silver when the year text occurs anywhere in the column 5 or column
            ' 13 text, e.g. "01-06-2020" contains "2020".
            If InStr(adgv.Rows(e.RowIndex).Cells(5).Value.ToString, T_jaar.Text) _
        Or InStr(adgv.Rows(e.RowIndex).Cells(13).Value.ToString, T_jaar.Text) Then
                e.CellStyle.BackColor = Color.Silver
            End If
        End If

        ''' color groepm interim
        If e.ColumnIndex = adgv.Columns.Item(3).Index Then
            ' Column 3 turns khaki when cell 27 equals 1.
            If adgv.Rows(e.RowIndex).Cells(27).Value = 1 Then
                e.CellStyle.BackColor = Color.Khaki
            End If

        End If
        ''''''''''''''''''''' end color groepm interim
        If e.ColumnIndex = adgv.Columns.Item(6).Index Then
            ' Column 6, and column 29 below, is drawn bold whenever its value differs from the
            ' column 5 value in the same row.
            If adgv.Rows(e.RowIndex).Cells(5).Value <> adgv.Rows(e.RowIndex).Cells(6).Value Then
                If vetFont Is Nothing Then vetFont = New System.Drawing.Font(e.CellStyle.Font, FontStyle.Bold)
                e.CellStyle.Font = vetFont
            End If

        End If

        If e.ColumnIndex = adgv.Columns.Item(29).Index Then
            If adgv.Rows(e.RowIndex).Cells(5).Value <> adgv.Rows(e.RowIndex).Cells(29).Value Then
                If vetFont Is Nothing Then vetFont = New System.Drawing.Font(e.CellStyle.Font, FontStyle.Bold)
                e.CellStyle.Font = vetFont
            End If

        End If

    End Sub

    Private Sub adgv_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles adgv.CellMouseDown
        ' A right click on the column header row opens F_kolom. On a cell it first makes that cell
        ' current, so CellEnter refreshes the buttons and menu items for the clicked row.
        If e.Button = windows.Forms.MouseButtons.Right Then
            If e.RowIndex = -1 Then
                F_kolom.ShowDialog()
            Else
                adgv.CurrentCell = adgv(e.ColumnIndex, e.RowIndex)
            End If
        End If
    End Sub 'CellMouseDown

End Class
