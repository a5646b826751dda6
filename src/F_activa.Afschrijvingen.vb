' Drives the depreciation grid adgv: it handles grid errors and keys, recalculates depreciation up
' to a chosen date, and closes a book year. bt_ber_syrinex_Click and open_boekjaar share one path.
' They check the vpb flag and, from 2007 on, the koppeling and woz checks. Then afschrijvingen
' sets syrinex_datum and runs the calculation routines, update_database writes the grid, and
' F_las_syrinex is shown. vpb, syrinex_datum, naam_org and licentie are form-level state shared
' between these methods. T_jaar and T_afsdatum carry the year and the cut-off date as dd-mm-yyyy
' text.
Imports Microsoft.Office.Interop

Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------
    Private Sub adgv_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles adgv.DataError

        ' The error context is always shown first; the messages below add one more box for some
        ' specific contexts.
        MsgBox("Error happened A1" & e.Context.ToString(), MsgBoxStyle.Exclamation, "Fout")

        If e.Context = DataGridViewDataErrorContexts.Commit Then
            MessageBox.Show("Commit error A2")
        End If
        If e.Context = DataGridViewDataErrorContexts.CurrentCellChange Then
            MessageBox.Show("Cell change A3")
        End If
        If e.Context = DataGridViewDataErrorContexts.Parsing Then
            MessageBox.Show("parsing error A4")
        End If
        If e.Context = DataGridViewDataErrorContexts.LeaveControl Then
            MessageBox.Show("leave control error A5")
        End If

        ' Only a ConstraintException gets error texts on its row and cell, and only then is
        ' ThrowException explicitly set to False.
        If (TypeOf (e.Exception) Is ConstraintException) Then
            Dim view As DataGridView = CType(sender, DataGridView)
            view.Rows(e.RowIndex).ErrorText = "an error A6"
            view.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "an error A7"
            e.ThrowException = False
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    Private Sub adgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles adgv.KeyDown
        'Handles the keydown event for the grid
        Select Case e.KeyCode
            ' Enter dispatches on the current column index, so these numbers depend on the grid's
            ' column order. Columns 30 to 33 open their own editors, and any other column falls
            ' through to the edit button if it is enabled.
            Case Keys.Enter   'wijziging maken
                If adgv.CurrentCell.ColumnIndex = 30 Then
                    aantekening()
                ElseIf adgv.CurrentCell.ColumnIndex = 31 Then
                    factuurw()
                ElseIf adgv.CurrentCell.ColumnIndex = 32 Then        'aanpassing w.o.z. webcommissie 2006
                    wijzkenmerk1()
                ElseIf adgv.CurrentCell.ColumnIndex = 33 Then        'aanpassing w.o.z. webcommissie 2006
                    wijzkenmerk2()
                ElseIf adgv.CurrentCell.ColumnIndex = 16 Or adgv.CurrentCell.ColumnIndex = 17 Then        'aanpassing w.o.z. webcommissie 2006
                    ' On columns 16 and 17, Enter does nothing in any year except 2007.
                    If Val(T_jaar.Text) = 2007 Then
                        F_cum_syrinex_2007.ShowDialog()
                    End If
                Else
                    If TB_wijzig_activum.Enabled Then TB_wijzig_activum.PerformClick()
                End If
            Case Keys.Escape '    afsluiten zonder afschrijvingen door te rekenen
                Me.Close()
            ' F1 to F12 set the cut-off date to the last day of that month in T_jaar and then run
            ' the same recalculation as the button.
            Case Keys.F1
                T_afsdatum.Text = "31-1-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F2
                ' February is derived as 1 March minus one day, which gives 28 or 29 depending on
                ' leap years. The result is converted back to text by CType, so its format follows
                ' the current culture.
                T_afsdatum.Text = CType(Convert.ToDateTime("1-3-" + Trim(T_jaar.Text)).AddDays(-1), String)
                bt_ber_syrinex.PerformClick()
            Case Keys.F3
                T_afsdatum.Text = "31-3-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F4
                T_afsdatum.Text = "30-4-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F5
                T_afsdatum.Text = "31-5-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F6
                T_afsdatum.Text = "30-6-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F7
                T_afsdatum.Text = "31-7-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F8
                T_afsdatum.Text = "31-8-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F9
                T_afsdatum.Text = "30-9-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F10
                T_afsdatum.Text = "31-10-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F11
                T_afsdatum.Text = "30-11-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            Case Keys.F12
                T_afsdatum.Text = "31-12-" + Trim(T_jaar.Text)
                bt_ber_syrinex.PerformClick()
            ' The digit key is used as the start value of the number search dialog. Keys.D1 to
            ' Keys.D9 have codes 49 to 57, which are the characters '1' to '9'. The Value property
            ' is passed ByRef to TryParse, so VB writes the parsed digit back into it.
            Case Keys.D1 To Keys.D9
                Dim temp As String = Chr(e.KeyValue)
                If Int32.TryParse(temp, zoeknr.NumericUpDown1.Value) = True Then
                    If zoeknr.ShowDialog = DialogResult.OK Then
                        zoeknummer(zoeknr.NumericUpDown1.Value)
                    End If
                End If
            Case Keys.NumPad1 To Keys.NumPad9
                ' Keys.NumPad1 to Keys.NumPad9 have codes 97 to 105. Subtracting 48 gives 49 to
                ' 57, the same characters '1' to '9' as the top-row digits.
                Dim temp As String = Chr(e.KeyValue - 48)
                If Int32.TryParse(temp, zoeknr.NumericUpDown1.Value) = True Then
                    If zoeknr.ShowDialog = DialogResult.OK Then
                        zoeknummer(zoeknr.NumericUpDown1.Value)
                    End If
                End If
        End Select
    End Sub
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub bt_ber_syrinex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ber_syrinex.Click

        'inserted 2019
        If Val(Microsoft.VisualBasic.Right(T_afsdatum.Text, 4)) >= 2019 Then
            ' For a cut-off year of 2019 or later, the vpb flag is read from naw row 1. If it is
            ' empty, the user is asked to set it before anything else runs. The flag later decides
            ' the woz handling here and in afschrijvingen.
            vpb = ExecuteSQLReturn("select vpb from naw where id = 1")
            If vpb = "" Then
                MsgBox("svp invullen of u vpb plichtig bent i.v.m. de bodemwaarde van onroerend goed", vbInformation, "vpb plichtig")
                vpb_plichtig.ShowDialog()
            End If
        End If

        ' An invalid date resets the field to year end, selects its text for retyping and stops
        ' before any calculation.
        If ctrldatum(T_afsdatum.Text) = False Then
            F_syrinex_dialog.Text = "Afschrijvingsdatum"
            F_syrinex_dialog.label1.Text = "Geldige datum voor huidig boekjaar invoeren"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            T_afsdatum.Text = "31-12-" + T_jaar.Text
            T_afsdatum.Focus()
            T_afsdatum.Select(0, T_afsdatum.Text.Length)
            Exit Sub
        End If
        ' From book year 2007 on, both checks must pass, or the click ends without changing
        ' anything.
        If Val(T_jaar.Text) > 2006 Then    'controutine of koppeling nog not-a-null is als vanaf boek. j. 2007
            If controlekoppeling() = False Then Exit Sub 'per middel nakijken of koppeling bestaat
            If controlewoz() = False Then Exit Sub 'dubbele waarde voor selectiejaar
        End If
        ' filter_leeg runs before the calculation and filter_herstel after the reload, so whatever
        ' they change is paired around this whole block.
        filter_leeg()
        afschrijvingen()
        Me.Cursor = Cursors.AppStarting
        ' The computed grid values are written before the report dialog is shown.
        update_database()             'naar LAS
        naam_org = T_naam.Text      'for demo copy, retract later
        ' Without a licence, the name is replaced only while F_las_syrinex is open, in both T_naam
        ' and naw cell 3. It is put back from naam_org afterwards.
        If licentie = False Then                       'licentie is voor een jaar 
            T_naam.Text = "GEEN licentie"
            nawdgv.Rows(0).Cells(3).Value = "GEEN licentie"
        End If
        ' Layout stays suspended across the dialog, the reload and the woz updates, and resumes
        ' only after WozTableAdapter is refilled.
        adgv.SuspendLayout()
        F_las_syrinex.ShowDialog()
        If licentie = False Then                        'licentie is voor een jaar 
            T_naam.Text = naam_org
            nawdgv.Rows(0).Cells(3).Value = naam_org
        End If
        ' AcceptChanges marks every dataset row unchanged, so the values already written are not
        ' seen as pending edits before init_view rebuilds the view.
        LasDataSet.AcceptChanges()
        init_view()
        T_afsdatum.Select(0, 0) 'remove highlighting text
        filter_herstel()
        ' Copies eigengebruik back from waarde_grond: 1 becomes J and 0 becomes N. This undoes the
        ' temporary reset that afschrijvingen makes for years from 2019 with vpb J.
        If syrinex_datum.Year >= 2019 And vpb = "J" Then
            ExecuteSQL("update woz set eigengebruik = 'J' where waarde_grond = 1 and jaar = '" & T_jaar.Text.Replace("'", "''") & "'")
            ExecuteSQL("update woz set eigengebruik = 'N' where waarde_grond = 0 and jaar = '" & T_jaar.Text.Replace("'", "''") & "'")
        End If
        ' Reloads woz so the grid shows the eigengebruik values just written.
        WozTableAdapter.Fill(LasDataSet.Woz)
        adgv.ResumeLayout()
        'The repaint method causes a picture drawn outside the paint event to vanish (DO NOT USE THIS)
        adgv.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub open_boekjaar()
        ' x is the counter for the 2006 loop below.
        Dim x As Object

        ' Unlike the click handler, the koppeling and woz checks run here before the vpb prompt.
        If Val(T_jaar.Text) > 2006 Then    'controutine of koppeling nog not-a-null is als vanaf boek. j. 2007
            If controlekoppeling() = False Then Exit Sub 'per middel nakijken of koppeling bestaat
            If controlewoz() = False Then Exit Sub   'dubbele waarde voor selectiejaar
        End If

        'inserted 2019
        If Val(Microsoft.VisualBasic.Right(T_afsdatum.Text, 4)) >= 2019 Then
            vpb = ExecuteSQLReturn("select vpb from naw where id = 1")
            If vpb = "" Then
                MsgBox("svp invullen of u vpb plichtig bent i.v.m. de bodemwaarde van onroerend goed", vbInformation, "vpb plichtig")
                vpb_plichtig.ShowDialog()
            End If
        End If

        ' A year close always calculates up to year end, whatever date was typed.
        T_afsdatum.Text = "31-12-" + Trim(T_jaar.Text)
        afschrijvingen()
        naam_org = T_naam.Text      'for demo copy, retract later
        If licentie = False Then                       'licentie is voor een jaar 
            T_naam.Text = "GEEN licentie"
            nawdgv.Rows(0).Cells(3).Value = "GEEN licentie"
        End If

        F_las_syrinex.ShowDialog()

        ' Copies the data file at activapath to a file whose name has the closing year appended,
        ' overwriting any earlier copy. It runs before T_jaar moves on, so the copy carries the
        ' closed year.
        My.Computer.FileSystem.CopyFile(activapath, activapath + T_jaar.Text, True)
        ' The name is restored here whether or not there is a licence.
        T_naam.Text = naam_org      'for demo copy, retract later
        nawdgv.Rows(0).Cells(3).Value = naam_org
        ' The grid values must be written before the SQL roll-over below, which reads syrinex from the
        ' table.
        update_database()

        ' Year-end close: adds this year's depreciation to the cumulative total, keeps a copy in
        ' syrinex_bak and zeroes syrinex. It covers only assets that are not disposed, or were disposed in
        ' or after selectiejaar. RIGHT(Dd_desinvest, 4) is compared as text, which works for
        ' four-digit years.
        ExecuteSQL("Update activa set cum_syrinex = cum_syrinex + syrinex, syrinex_bak = syrinex, syrinex = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" + selectiejaar.Replace("'", "''") + "') OR (Dd_desinvest = '')")
        ' Makes the same roll-over for the _c columns, with the same disposal filter.
        ExecuteSQL("Update activa set cum_syrinex_c = cum_syrinex_c + syrinex_c, syrinex_bak_c = syrinex_c, syrinex_c = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" + selectiejaar.Replace("'", "''") + "') OR (Dd_desinvest = '')")
        ' Only when closing 2006: sets the book value at 31-12-2006 after cum_syrinex already includes
        ' 2006. For example, aanschaf 10000, cum_syrinex 4000 and herinvres 1000 give 5000. Rows with
        ' filter '3' get 0.
        If T_afsdatum.Text = "31-12-2006" Then
            ' These two updates run only when closing 2006.
            ExecuteSQL("Update activa set bw31122006 = 0 where filter = '3' and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" + selectiejaar.Replace("'", "''") + "') OR (Dd_desinvest = ''))")
            ExecuteSQL("Update activa set bw31122006 = aanschaf - cum_syrinex - herinvres where filter <> '3' and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" + selectiejaar.Replace("'", "''") + "') OR (Dd_desinvest = ''))")
            ' The select command is reset before FillByWhere reloads the non-disposed assets. Here
            ' the year is compared as a number, not as quoted text.
            ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"
            ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & Val(selectiejaar) & ") OR (Dd_desinvest = '')")
            ' Calls bereken_afsperc_nw once for each grid row; the loop variable is not passed to
            ' it.
            For x = 0 To adgv.Rows.Count - 1
                bereken_afsperc_nw()                             'nw syrinex% (een keer per boekjaar)
            Next
        End If

        ' Maps old gb_gw codes to new ones: 5 becomes 2, 6 becomes 0 and 7 becomes 3. No target
        ' code is also a source code, so the order of the three updates does not matter.
        ExecuteSQL("Update activa set gb_gw = '2' where gb_gw = '5'") 'omzetting old code to new
        ExecuteSQL("Update activa set gb_gw = '0' where gb_gw = '6'")
        ExecuteSQL("Update activa set gb_gw = '3' where gb_gw = '7'")

        'inserted
        If syrinex_datum.Year >= 2019 And vpb = "J" Then
            ' Gives the same restore of eigengebruik from waarde_grond as the click handler, for
            ' the year being closed.
            ExecuteSQL("update woz set eigengebruik = 'J' where waarde_grond = 1 and jaar = '" & T_jaar.Text.Replace("'", "''") & "'")
            ExecuteSQL("update woz set eigengebruik = 'N' where waarde_grond = 0 and jaar = '" & T_jaar.Text.Replace("'", "''") & "'")
        End If

        WozTableAdapter.Fill(LasDataSet.Woz)

        ' The closed year is stored in the naw grid, and the syrinex_bak column is labelled with it
        ' before T_jaar moves on to the next year.
        nawdgv.Rows(0).Cells(9).Value = Trim(T_jaar.Text)
        syrinex_bak.HeaderText = Trim(T_jaar.Text)
        ' Val turns the year text into a number, so "2023" becomes 2024, which VB converts back to
        ' text on assignment.
        T_jaar.Text = Val(T_jaar.Text) + 1
        ' Sets the cut-off to year end of the new book year.
        T_afsdatum.Text = "31-12-" + Trim(T_jaar.Text)

    End Sub

    '-----------------------------------------------------------------------------------------------------
    Sub afschrijvingen()
        Dim x As Integer
        ' Convert.ToDateTime parses with the current culture, and the dd-mm-yyyy strings built
        ' elsewhere rely on that.
        syrinex_datum = Convert.ToDateTime(T_afsdatum.Text)
        ' The text is converted implicitly to a date and then moved back one year. For a cut-off
        ' in year Y this gives 31-12 of year Y-1.
        syrinex_datum_vj = ("31-12-" & syrinex_datum.Year.ToString)
        syrinex_datum_vj = syrinex_datum_vj.AddYears(-1)
        ' Years up to 2006 get only filterinit and the depreciation. From 2007 on, bw31122006 and
        ' the new percentage are computed first, in that order, before bereken_afschrijvingen.
        Select Case syrinex_datum.Year
            Case Is <= 2006
                filterinit(T_afsdatum.Text)
                bereken_afschrijvingen()
            Case Is >= 2007
                filterinit(T_afsdatum.Text)
                bereken_bw31122006()
                bereken_afsperc_nw()                             'nw syrinex% (een keer per boekjaar)
                bereken_afschrijvingen()
                x = 0

                ' From 2019 with vpb J, eigengebruik is first saved into waarde_grond (J becomes
                ' 1, N becomes 0). All rows of that year are then reset to N, and J is set again
                ' only for assets that qualify below. The callers restore eigengebruik from
                ' waarde_grond afterwards.
                If syrinex_datum.Year >= 2019 Then
                    If vpb = "J" Then
                        ExecuteSQL("update Woz set waarde_grond = 1 where eigengebruik = 'J' and jaar = '" & syrinex_datum.Year & "'")
                        ExecuteSQL("update woz set waarde_grond = 0 where eigengebruik = 'N' and jaar = '" & syrinex_datum.Year & "'")
                        ExecuteSQL("update woz set eigengebruik = 'N' where jaar = '" & syrinex_datum.Year & "'")

                        For x = 0 To adgv.Rows.Count - 1
                            ' Only rows with gb_gw "1" are considered, and only if their saved
                            ' waarde_grond for that year is 1.
                            If adgv.Rows(x).Cells("gb_gw").Value.ToString = "1" Then
                                If ExecuteSQLReturn("select waarde_grond from woz where middel = " & _
                                                adgv.Rows(x).Cells("id").Value.ToString & _
                                                " and jaar  = '" & syrinex_datum.Year & "'") = "1" Then


                                    ' Only years 2019 to 2021 can mark assets. An asset must have
                                    ' gone into use from 2016 to 2018.
                                    If syrinex_datum.Year = 2019 Or syrinex_datum.Year = 2020 Or syrinex_datum.Year = 2021 Then
                                        If Convert.ToDateTime(adgv.Rows(x).Cells("Ingebruik").Value.ToString) >= Convert.ToDateTime("1-1-2016") And _
                                            Convert.ToDateTime(adgv.Rows(x).Cells("Ingebruik").Value.ToString) < Convert.ToDateTime("1-1-2019") Then
                                            Select Case syrinex_datum.Year
                                                Case 2019
                                                    ' VB's And binds tighter than Or, so this reads as
                                                    ' (in use from 2016 and year 2016) or year 2017 or
                                                    ' year 2018. With the outer range check, that means
                                                    ' any of 2016 to 2018.
                                                    If Convert.ToDateTime(adgv.Rows(x).Cells("Ingebruik").Value.ToString) >= Convert.ToDateTime("1-1-2016") _
                                                            And adgv.Rows(x).Cells("Ingebruik").Value.Year = "2016" _
                                                            Or adgv.Rows(x).Cells("Ingebruik").Value.Year = "2017" Or adgv.Rows(x).Cells("Ingebruik").Value.Year = "2018" Then
                                                        'Run routine 
                                                        ExecuteSQL("update woz set eigengebruik = 'J' where  jaar = '" & syrinex_datum.Year & "' and middel = " & adgv.Rows(x).Cells("id").Value.ToString & "")
                                                    End If
                                                Case 2020
                                                    ' For 2020, only assets that went into use in 2017
                                                    ' or 2018 are marked. So an asset in use since 2016
                                                    ' stays N.
                                                    If Convert.ToDateTime(adgv.Rows(x).Cells("Ingebruik").Value.ToString) >= Convert.ToDateTime("1-1-2017") _
                                                        And adgv.Rows(x).Cells("Ingebruik").Value.Year = "2017" _
                                                        Or adgv.Rows(x).Cells("Ingebruik").Value.Year = "2018" Then
                                                        'Run routine 
                                                        ExecuteSQL("update woz set eigengebruik = 'J' where  jaar = '" & syrinex_datum.Year & "' and middel = " & adgv.Rows(x).Cells("id").Value.ToString & "")
                                                    End If

                                                Case 2021
                                                    ' For 2021, only assets that went into use in 2018
                                                    ' are marked.
                                                    If Convert.ToDateTime(adgv.Rows(x).Cells("Ingebruik").Value.ToString) >= Convert.ToDateTime("1-1-2018") _
                                                        And adgv.Rows(x).Cells("Ingebruik").Value.Year = "2018" Then
                                                        'Run routine 
                                                        ExecuteSQL("update woz set eigengebruik = 'J' where  jaar = '" & syrinex_datum.Year & "' and middel = " & adgv.Rows(x).Cells("id").Value.ToString & "")
                                                    End If

                                            End Select
                                        End If
                                    End If

                                End If
                            End If
                        Next
                    End If

                    ' Reloads woz so that the values set above are visible.
                    WozTableAdapter.Fill(LasDataSet.Woz)

                End If
                'Waardevermindering 2019
                F_toets_bdmwaarde.ShowDialog()
        End Select
    End Sub
    'core routine for book depreciations values------------------------------------------------------------------------------------
    Private Sub bereken_afschrijvingen()
        Dim x As Object
        Dim dagen As Object = 0
        ' Only rows whose column 1 value is below 5 are recalculated. Val of empty text is 0, so
        ' those rows are included, and other rows keep their columns 18 and 19.
        For x = 0 To adgv.Rows.Count - 1
            If Val(adgv.Rows(x).Cells(1).Value.ToString) < 5 Then                                'afscrijf variabel
                ' The day count is computed per asset up to syrinex_datum. dagen is passed in and
                ' also overwritten with the result.
                dagen = Bereken_dagen_jaar(dagen, x, syrinex_datum)  'dagen gespecified per activum
                ' Column 18 gets the yearly amount only when column 25 is exactly lowercase "f",
                ' and 0 otherwise.
                If adgv.Rows(x).Cells(25).Value.ToString = "f" Then
                    adgv.Rows(x).Cells(18).Value = Syrinex_per_jaar(dagen, x)
                Else
                    adgv.Rows(x).Cells(18).Value = 0
                End If
                ' The day count is recomputed with the _c routine before column 19 is filled, so
                ' each column uses its own count.
                dagen = Bereken_dagen_jaar_c(dagen, x, syrinex_datum)
                adgv.Rows(x).Cells(19).Value = Syrinex_per_jaar_c(dagen, x)
            End If
        Next
    End Sub
    '-----------------------------------------------------------------------------------------------------
End Class
