' Shared helpers for the asset grid on F_activa, in four groups: yearly amounts and remaining
' values computed from cells of one grid row, day-fraction helpers that supply those amounts with
' a factor, OleDb access to the Jet database, and small formatting and input helpers. The
' calculation functions read row cells by index together with module-level state such as
' syrinex_datum, heeljaar and grondslag. Bereken_dagen_jaar and Bereken_dagen_jaar_c also write
' syrinex_datum_vj, which syrinex_per_jaar reads, so one of them must run for a row before it. The
' database helpers open their own connection from cnnString, except existTable, which builds one
' from activapath on each call. The field-check helpers add a missing column to a table and report
' whether it was already there.
Imports System.Data.OleDb

Module general
    Public activapath As String

    Public licentie As Boolean
    Public middel As String
    Public dubbelwoz As String
    ''' <summary>
    ''' With a trimmed value of "aw" and a T_jaar year above 2006, syrinex_per_jaar leaves cell 11
    ''' out of its base.
    ''' </summary>
    Public grondslag As String = ""
    Public wie_kiest As String = ""
    ''' <summary>
    ''' End date of the calculation period: the syrinex_per_jaar functions return zero for rows
    ''' whose cell 6 is after it, and the day functions take their year length from its year.
    ''' </summary>
    Public syrinex_datum As Date
    Public syrinex_datum_vj As Date
    Public form_grid As Boolean
    Public verberg As String
    Public datapath As String
    ''' <summary>
    ''' Built once, when the module is initialized, from the value activapath has at that moment;
    ''' assigning activapath later does not change this string unless it is reassigned, whereas
    ''' existTable reads activapath afresh on each call.
    ''' </summary>
    Public cnnString As String = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath & ""
    Public templas As String
    Public vpb As String
    Public excelpath As String
    Public sheetname As String
    ''' <summary>
    ''' Puntos groups digits only when this is True.
    ''' </summary>
    Public duizendtal As Boolean
    Public WOZbottom As System.Drawing.Point
    Public kenmerk1label, kenmerk2label As String
    Public extensie
    Public ontwikkeling As Boolean
    Public hisafs As Boolean
    ''' <summary>
    ''' When True, both syrinex_per_jaar functions replace their factor with 1.
    ''' </summary>
    Public heeljaar As Boolean

    ''' <summary>
    ''' Returns the year's amount for grid row counter, scaled by factor. It works on
    ''' sign-normalized values, applies a rate to a base, lowers the book value by the result,
    ''' floors that value at cell 11, and returns the whole-number drop from the prior value with
    ''' the row's sign restored.
    ''' </summary>
    Public Function syrinex_per_jaar(ByVal factor, ByVal counter)
        Dim rest As Object
        Dim poging As Object
        Dim syrinex2 As Object
        Dim restbedrag As Object
        Dim syrinex_perc
        Dim afsb As Object
        Dim posneg As Integer = 1
        Dim woz As Object

        ' A negative cell 7 sets posneg to -1; every amount is multiplied by it so the floor tests
        ' below compare positive magnitudes, and the sign is put back just before returning.
        If F_activa.adgv.Rows(counter).Cells(7).Value < 0 Then
            posneg = -1
        Else
            posneg = 1
        End If

        restbedrag = F_activa.adgv.Rows(counter).Cells(11).Value * posneg

        ' Val reads leading digits, so a blank year gives 0, and cell 11 then stays in the base.
        If Trim(grondslag) = "aw" And Val(F_activa.T_jaar.Text) > 2006 Then
            woz = 0
        Else
            woz = F_activa.adgv.Rows(counter).Cells(11).Value
        End If

        '(restwaarde-waardeoverdracht) * aankoopbedrag - herinvestering(boekwaarde) - woz
        If F_activa.adgv.Rows(counter).Cells(22).Value > 0 Then
            ' Example for the other branch: cell 7 10000, cell 10 500 and woz 1500 give a base of
            ' 8000 with cell 8 as the rate.
            syrinex_perc = F_activa.adgv.Rows(counter).Cells(23).Value * posneg
            afsb = F_activa.adgv.Rows(counter).Cells(22).Value
        Else
            syrinex_perc = ((F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(10).Value * posneg)) - (woz * posneg)
            afsb = F_activa.adgv.Rows(counter).Cells(8).Value
        End If

        ' The caps apply only when the cell 5 date is on or after the cutoff. Both tests read cell
        ' 8, yet the cap replaces afsb whichever cell it came from: cell 8 at 25 with cell 22 at
        ' 15 still yields 20.
        If (CDate(F_activa.adgv.Rows(counter).Cells(5).Value.ToString) >= Convert.ToDateTime("01-01-2007")) Then
            If (F_activa.adgv.Rows(counter).Cells(1).Value.ToString = "0") _
                And (F_activa.adgv.Rows(counter).Cells(8).Value > 20) _
                And (F_activa.adgv.Rows(counter).Cells(27).Value = 0) Then
                afsb = 20
            End If
            If (F_activa.adgv.Rows(counter).Cells(1).Value.ToString = "3") _
                And (F_activa.adgv.Rows(counter).Cells(8).Value > 10) Then
                afsb = 10
            End If

        End If

        If F_activa.adgv.Rows(counter).Cells(27).Value <> 0 And _
            (Convert.ToDateTime(F_activa.adgv.Rows(counter).Cells(6).Value).Year = syrinex_datum.Year) Then
            ' Needs syrinex_datum_vj to be set first, because Bereken_dagen_jaar and
            ' Bereken_dagen_jaar_c assign it. The factor is scaled by days in the year over days
            ' held from cell 6 to year end, counting both ends. Example: 365 days in the year and
            ' a start of 1-7 gives 365 / 184, so a first-year asset gets the amount for its days
            ' held instead of a fraction that was already shortened.
            factor = factor * (Convert.ToDateTime("31-12-" + syrinex_datum.Year.ToString).Subtract(syrinex_datum_vj).Days())
            factor = factor / (Convert.ToDateTime("31-12-" + syrinex_datum.Year.ToString).Subtract(Convert.ToDateTime(F_activa.adgv.Rows(counter).Cells(6).Value)).Days + 1)
        End If

        ' Runs after the first-year scaling, so heeljaar discards that scaling as well as the
        ' caller's factor.
        If heeljaar = True Then
            factor = 1
        End If

        ' Example: afsb 20, syrinex_perc 10000, factor 0.5 gives 1000.
        syrinex2 = (((afsb * syrinex_perc) / 100) * factor)
        rest = ((F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(10).Value * posneg)) - (F_activa.adgv.Rows(counter).Cells(16).Value * posneg) - (syrinex2)

        ' Example: cell 7 10000, cell 10 0, cell 16 2000 and syrinex2 1000 give rest 7000. With
        ' restbedrag 7500 the floor raises rest to 7500, so the amount returned shrinks to 500.
        If rest < restbedrag Then
            rest = restbedrag
        End If
        rest = Int(rest)

        ' Taken as a difference after flooring the book value, so the returned amount rounds up.
        ' Example: cell 7 10000, cell 16 2000, syrinex2 1333.33 gives rest 6666.67, which becomes
        ' 6666, so poging is 1334.
        poging = (((F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(16).Value * posneg)) - rest - (F_activa.adgv.Rows(counter).Cells(10).Value * posneg))

        ' Zero for cell 15 "3", a zero multiplier, or a start after syrinex_datum.
        If F_activa.adgv.Rows(counter).Cells(15).Value = "3" _
            Or afsb = 0 _
            Or F_activa.adgv.Rows(counter).Cells(6).Value > syrinex_datum Then

            poging = 0
        End If

        ' Restores the row's sign, so a negative cell 7 gives a negative amount.
        poging = poging * posneg

        syrinex_per_jaar = poging


    End Function

    ''' <summary>
    ''' Commercial counterpart of syrinex_per_jaar. The base is cell 7 minus cell 12, the rate is cell
    ''' 9, the floor is cell 12 and the prior total is cell 17. There is no first-year day scaling
    ''' and no 2007 cap.
    ''' </summary>
    Public Function syrinex_per_jaar_c(ByVal factor, ByVal counter)
        Dim syrinex1 As Object
        Dim rest As Object
        Dim poging As Object
        Dim syrinex2 As Object
        Dim restbedrag As Object
        Dim syrinex_perc
        Dim posneg As Integer = 1
        Dim bw_c As Object

        If F_activa.adgv.Rows(counter).Cells(7).Value < 0 Then
            posneg = -1
        Else
            posneg = 1
        End If
        ' bw_c is the raw cell 12 and is multiplied by posneg inside syrinex1; restbedrag is the
        ' same cell already normalized and serves as the floor.
        bw_c = F_activa.adgv.Rows(counter).Cells(12).Value
        restbedrag = F_activa.adgv.Rows(counter).Cells(12).Value * posneg
        syrinex1 = ((F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (bw_c * posneg))
        syrinex_perc = F_activa.adgv.Rows(counter).Cells(9).Value
        ' Example: cell 7 10000, cell 12 1000 and cell 9 20 give syrinex1 9000 and syrinex2 1800
        ' before factor.
        syrinex2 = ((syrinex_perc * syrinex1) / 100)
        If heeljaar = True Then
            factor = 1
        End If
        syrinex2 = (syrinex2 * factor)
        ' Continuing the example with cell 17 at 2000 and factor 1: rest is 6200, above the floor
        ' of 1000, so poging ends as 1800.
        rest = (F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(17).Value * posneg) - syrinex2

        If rest < restbedrag Then
            rest = restbedrag

        End If

        rest = Int(rest)

        ' Recomputed after flooring for the same reason as in syrinex_per_jaar, so the amount is a
        ' whole number.
        poging = (F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(17).Value * posneg) - rest

        ' Here the zero test checks the cell 9 rate.
        If F_activa.adgv.Rows(counter).Cells(15).Value = "3" _
        Or syrinex_perc = 0 _
        Or F_activa.adgv.Rows(counter).Cells(6).Value > syrinex_datum Then

            poging = 0

        End If

        poging = poging * posneg

        syrinex_per_jaar_c = poging

    End Function
    ''' <summary>
    ''' Counts the days between two dates, including both ends, for any values Convert.ToDateTime
    ''' accepts: equal dates give 1, consecutive dates give 2, and an end before the start gives
    ''' zero or less. The day count passes through a string, and adding 1 turns it back into a
    ''' number under late binding.
    ''' </summary>
    Public Function B_dagen(ByVal datum_vanaf, ByVal datum_tm)
        Dim dagen
        dagen = Convert.ToDateTime(datum_tm).Subtract(Convert.ToDateTime(datum_vanaf))
        dagen = dagen.days().ToString
        dagen = dagen + 1

        B_dagen = dagen

    End Function
    ''' <summary>
    ''' Returns the days from cell 6 to datum, counting both ends, divided by the average year
    ''' length that Dagenperiode gives for the years in between; the dagen argument serves only as a
    ''' scratch variable. Cell 15 values "0" and "1" are handled alike. Example: a start on 1 July
    ''' and a datum on 31 December of a year not divisible by 4 give 184 / 365. A datum on or before
    ''' the start gives 0, so a same-day start counts nothing, unlike case "1" of
    ''' Bereken_dagen_jaar.
    ''' </summary>
    Public Function bereken_dagen(ByVal dagen, ByVal counter, ByVal datum)
        Dim begin_datum As Object
        Dim dagen_periode
        begin_datum = F_activa.adgv.Rows(counter).Cells(6).Value
        ' Passes 0 because Dagenperiode overwrites that argument.
        dagen_periode = Dagenperiode(0, begin_datum, datum)

        Select Case F_activa.adgv.Rows(counter).Cells(15).Value.ToString
            Case "0"

                dagen = datum.Subtract(begin_datum).days().ToString

                If dagen > 0 Then
                    dagen = dagen + 1
                    dagen = (dagen / dagen_periode)
                Else
                    dagen = 0
                End If

                bereken_dagen = dagen

            Case "1"

                dagen = datum.Subtract(begin_datum).days().ToString

                If dagen > 0 Then
                    dagen = dagen + 1
                    dagen = dagen / dagen_periode
                Else
                    dagen = 0
                End If

                bereken_dagen = dagen
            Case "2"

                ' Only on syrinex_datum do type "2" rows end at cell 13 instead of datum.
                If datum = syrinex_datum Then
                    dagen = (Convert.ToDateTime(F_activa.adgv.Rows(counter).Cells(13).Value).Subtract(begin_datum)).days.ToString
                    If dagen > 0 Then
                        dagen = dagen + 1
                        dagen = dagen / dagen_periode
                    Else
                        dagen = 0
                    End If
                Else

                    dagen = datum.Subtract(begin_datum).days().ToString

                    If dagen > 0 Then
                        dagen = dagen + 1
                        dagen = dagen / dagen_periode
                    Else
                        dagen = 0
                    End If
                End If

                bereken_dagen = dagen
            ' Cell 15 "3" and any unlisted value contribute no days.
            Case "3"
                dagen = 0

                bereken_dagen = dagen
            Case Else
                dagen = 0

                bereken_dagen = dagen
        End Select


    End Function
    ''' <summary>
    ''' Returns the part of syrinex_datum's year that row counter covers up to datum. The count
    ''' starts at the later of cell 6 and syrinex_datum_vj. dagen_jaar is the day count from
    ''' syrinex_datum_vj to the year end of syrinex_datum: 365 or 366 when datum lies in that year,
    ''' and more when datum lies in an earlier year.
    ''' </summary>
    Public Function Bereken_dagen_jaar(ByVal dagen, ByVal counter, ByVal datum)
        ' Side effect: syrinex_datum_vj is set to 31-12 of the year before datum, and syrinex_per_jaar
        ' reads it later. dagen_jaar takes its year from syrinex_datum, not from datum.
        syrinex_datum_vj = CDate("31-12-" + datum.Year.ToString())
        syrinex_datum_vj = syrinex_datum_vj.AddYears(-1)
        Dim dagen_jaar As Object = Convert.ToDateTime("31-12-" + syrinex_datum.Year.ToString).Subtract(syrinex_datum_vj).Days()
        Dim boek As Object
        Dim vanaf_datum As Object

        vanaf_datum = F_activa.adgv.Rows(counter).Cells(6).Value

        ' Raises the start to the prior year end, so rows started in earlier years count from
        ' there; the first branch leaves the value as it is.
        If vanaf_datum > syrinex_datum_vj Then
            vanaf_datum = vanaf_datum
        Else
            vanaf_datum = syrinex_datum_vj
        End If
        boek = F_activa.adgv.Rows(counter).Cells(15).Value.ToString

        ' A start inside syrinex_datum's year forces the inclusive count of case "1", even for rows
        ' whose cell 15 is "3" (not "2": a disposal keeps its own count). The depreciation
        ' functions zero such rows separately.
        If vanaf_datum.year = syrinex_datum.Year And boek <> "2" Then
            boek = "1"
        End If

        Select Case boek
            Case "0"

                ' Case "0" has no +1 and no clamp: counting from the prior year end to 31 December
                ' gives 365 / 365 = 1.
                dagen = datum.Subtract(vanaf_datum).days().ToString
                dagen = dagen / dagen_jaar

                Bereken_dagen_jaar = dagen
            Case "1"

                ' Inclusive count: a start equal to datum gives 1 / dagen_jaar, and a start after
                ' datum gives 0.
                dagen = datum.Subtract(vanaf_datum).days().ToString

                If dagen >= 0 Then
                    dagen = dagen + 1
                    dagen = dagen / dagen_jaar
                Else
                    dagen = 0
                End If

                Bereken_dagen_jaar = dagen
            Case "2"

                ' Type "2" ends at cell 13, counting both ends. If cell 13 falls before the start,
                ' the count falls back to the days up to datum without the +1, which is negative
                ' when datum is also before the start.
                dagen = (Convert.ToDateTime(F_activa.adgv.Rows(counter).Cells(13).Value).Subtract(vanaf_datum)).days.ToString

                If dagen >= 0 Then
                    dagen = dagen + 1
                    dagen = dagen / dagen_jaar
                Else
                    dagen = datum.Subtract(vanaf_datum).days().ToString
                    dagen = dagen / dagen_jaar

                End If

                Bereken_dagen_jaar = dagen
            Case "3"
                dagen = 0

                Bereken_dagen_jaar = dagen
            Case Else
                dagen = 0

                Bereken_dagen_jaar = dagen
        End Select

    End Function
    ''' <summary>
    ''' Same calculation as Bereken_dagen_jaar, and the same write to syrinex_datum_vj, except that
    ''' the start date comes from cell 29 instead of cell 6.
    ''' </summary>
    Public Function Bereken_dagen_jaar_c(ByVal dagen, ByVal counter, ByVal datum)
        syrinex_datum_vj = CDate("31-12-" + datum.Year.ToString())
        syrinex_datum_vj = syrinex_datum_vj.AddYears(-1)
        Dim dagen_jaar As Object = Convert.ToDateTime("31-12-" + syrinex_datum.Year.ToString).Subtract(syrinex_datum_vj).Days()
        Dim vanaf_datum As Object
        Dim boek As Object

        vanaf_datum = F_activa.adgv.Rows(counter).Cells(29).Value
        If vanaf_datum > syrinex_datum_vj Then
            vanaf_datum = vanaf_datum
        Else
            vanaf_datum = syrinex_datum_vj
        End If
        boek = F_activa.adgv.Rows(counter).Cells(15).Value.ToString

        If vanaf_datum.year = syrinex_datum.Year And boek <> "2" Then
            boek = "1"
        End If

        Select Case boek
            Case "0"

                dagen = datum.Subtract(vanaf_datum).days().ToString
                dagen = dagen / dagen_jaar

                Bereken_dagen_jaar_c = dagen
            Case "1"

                dagen = datum.Subtract(vanaf_datum).days().ToString

                If dagen >= 0 Then
                    dagen = dagen + 1
                    dagen = dagen / dagen_jaar
                Else
                    dagen = 0
                End If

                Bereken_dagen_jaar_c = dagen
            Case "2"

                dagen = (Convert.ToDateTime(F_activa.adgv.Rows(counter).Cells(13).Value).Subtract(vanaf_datum)).days.ToString

                If dagen >= 0 Then
                    dagen = dagen + 1
                    dagen = dagen / dagen_jaar
                Else
                    dagen = datum.Subtract(vanaf_datum).days().ToString
                    dagen = dagen / dagen_jaar

                End If

                Bereken_dagen_jaar_c = dagen
            Case "3"
                dagen = 0

                Bereken_dagen_jaar_c = dagen
            Case Else
                dagen = 0

                Bereken_dagen_jaar_c = dagen
        End Select
    End Function
    ''' <summary>
    ''' Returns the whole-number value left in row counter after factor times one rate is applied to
    ''' a base. The result is floored at cell 11 and is zero for cell 15 "3". It has no rate cap and
    ''' no first-year scaling, and it subtracts from cell 7 minus cell 10 rather than from the prior
    ''' total in cell 16.
    ''' </summary>
    Public Function boekwaarde(ByVal factor, ByVal counter)

        Dim boekw As Object
        Dim posneg As Integer = 1
        Dim herinv As Object
        Dim bw As Object
        If F_activa.adgv.Rows(counter).Cells(7).Value < 0 Then
            posneg = -1
        Else
            posneg = 1
        End If

        herinv = F_activa.adgv.Rows(counter).Cells(11).Value * posneg

        ' A zero cell 22 takes cell 8 as the rate on cell 7 minus cells 11 and 10. A nonzero cell
        ' 22 is itself the rate: its base is cell 23 when cell 6 compares as not later than the
        ' literal, and cell 7 minus cells 11 and 10 otherwise.
        If F_activa.adgv.Rows(counter).Cells(22).Value = 0 Then
            boekw = (F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(11).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(10).Value * posneg)
            bw = F_activa.adgv.Rows(counter).Cells(8).Value * boekw
        Else

            If F_activa.adgv.Rows(counter).Cells(6).Value <= "31-12-2006" Then
                boekw = F_activa.adgv.Rows(counter).Cells(23).Value * posneg
                bw = F_activa.adgv.Rows(counter).Cells(22).Value * boekw

            Else

                boekw = (F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(11).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(10).Value * posneg)
                bw = F_activa.adgv.Rows(counter).Cells(22).Value * boekw
            End If
        End If

        ' Example: cell 7 10000, cell 11 1000, cell 10 0, rate 20 and factor 0.5 give bw 180000,
        ' which becomes 900, so the value is 10000 - 900 = 9100, above the floor of 1000.
        If bw <> 0 Then
            bw = ((bw / 100) * factor)
        End If

        bw = ((F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - bw - (F_activa.adgv.Rows(counter).Cells(10).Value * posneg))

        If bw < herinv Then
            bw = herinv
        End If

        If F_activa.adgv.Rows(counter).Cells(15).Value = "3" Then
            bw = 0
        End If

        ' Int runs before the sign is restored, so a negative row is cut toward zero: a magnitude
        ' of 9100.6 returns as -9100.
        bw = Int(bw)
        bw = (bw * posneg)

        boekwaarde = bw
    End Function
    ''' <summary>
    ''' Counterpart of boekwaarde that uses cell 12 as the floor and cell 9 as the rate. The value
    ''' is cell 7 less the rate percentage of cell 7 minus cell 12, times factor, floored at cell 12
    ''' and zero for cell 15 "3"; cell 17 is not subtracted. Example: cell 7 10000, cell 12 1000,
    ''' rate 20 and factor 1 give 10000 - 1800 = 8200.
    ''' </summary>
    Public Function boekwaarde_c(ByVal factor, ByVal counter)
        Dim boekw, boekwr As Object
        Dim posneg As Integer = 1
        Dim herinv As Object
        Dim oppr As Object

        If F_activa.adgv.Rows(counter).Cells(7).Value < 0 Then
            posneg = -1
        Else
            posneg = 1
        End If

        herinv = F_activa.adgv.Rows(counter).Cells(12).Value * posneg
        oppr = F_activa.adgv.Rows(counter).Cells(9).Value

        boekw = (F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - (F_activa.adgv.Rows(counter).Cells(12).Value * posneg)

        boekwr = (oppr * boekw)

        If boekwr <> 0 Then
            boekwr = ((boekwr / 100) * factor)
        End If

        boekw = (F_activa.adgv.Rows(counter).Cells(7).Value * posneg) - boekwr

        If boekw < herinv Then
            boekw = herinv
        End If

        If F_activa.adgv.Rows(counter).Cells(15).Value = "3" Then
            boekw = 0
        End If

        boekw = Int(boekw)
        boekw = boekw * posneg
        boekwaarde_c = boekw
    End Function
    ''' <summary>
    ''' Runs a select through cnnString and returns every row in a new DataTable; a query with no
    ''' rows gives a table with columns but no rows. The Using blocks dispose the adapter and the
    ''' connection even when Fill throws, and the exception still reaches the caller.
    ''' </summary>
    Public Function CreateDataTable(ByVal sqlText As String) As DataTable

        Dim cnnStr As String = cnnString
        Dim dt As New DataTable

        Using adoCnn As New OleDb.OleDbConnection(cnnStr)

            adoCnn.Open()
            Using adoAdap As New OleDb.OleDbDataAdapter
                adoAdap.SelectCommand = New OleDb.OleDbCommand(sqlText, adoCnn)
                adoAdap.Fill(dt)
            End Using
            adoCnn.Close()
        End Using

        CreateDataTable = dt

    End Function
    ''' <summary>
    ''' True only when the text parses as a date, has at least 8 characters, and has a year whose
    ''' text equals T_jaar exactly; any failed test gives False. A short d-m-yy form is rejected by
    ''' its length even when it parses, and a T_jaar with spaces never matches.
    ''' </summary>
    Public Function ctrldatum(ByVal datumtext As String)
        If IsDate(datumtext) = True And Len(datumtext) >= 8 Then
            If Convert.ToDateTime(datumtext).Year.ToString = F_activa.T_jaar.Text Then
                ctrldatum = True
            Else
                ctrldatum = False
            End If
        Else
            ctrldatum = False
        End If
    End Function
    ''' <summary>
    ''' Average number of days per year across the calendar years from begindatum to einddatum
    ''' inclusive, counting a year as 366 days when it is divisible by 4. The incoming dagen_periode
    ''' is discarded. Example: one year divisible by 4 and one not give (366 + 365) / 2 = 365.5.
    ''' </summary>
    Public Function Dagenperiode(ByVal dagen_periode, ByVal begindatum, ByVal einddatum)
        Dim i

        dagen_periode = 0
        Dim beginjaar As Object = Year(begindatum)
        Dim eindjaar As Object = Year(einddatum)
        For i = beginjaar To eindjaar
            If (i Mod 4) = 0 Then
                dagen_periode = dagen_periode + 366
            Else
                dagen_periode = dagen_periode + 365
            End If
        Next

        dagen_periode = dagen_periode / (1 + (eindjaar - beginjaar))

        Dagenperiode = dagen_periode
    End Function
    ''' <summary>
    ''' Reads the first row of tblName only to get its column list. When fldName is absent, it adds
    ''' fldName as a DATETIME column over a second connection. Returns True when the column was
    ''' there and False when it was missing, even if it has just been added. A failed ALTER is shown
    ''' in a message box and not rethrown; a failed read disposes the adapter and connection and is
    ''' rethrown.
    ''' </summary>
    Public Function DateFieldExist(ByVal tblName As String, ByVal fldName As String, ByVal database As String) As Boolean
        'IN:    tblName ==> name of a OleDB table
        '       fldName  ==> name of a field in the table
        'Out:   Function result ==> true if field exists, false if field doesn't exists
        Dim fieldExists As Boolean
        Dim n As Integer, sSQL As String
        Dim cnn As OleDbConnection

        Dim dApt As OleDbDataAdapter

        'Get the list of the field of the table
        cnn = New OleDbConnection(cnnString)
        cnn.Open()

        Dim MyTable As New DataTable

        sSQL = "Select TOP 1 * from " & tblName
        dApt = New OleDbDataAdapter(sSQL, cnn)
        Try
            dApt.Fill(MyTable)
        Catch
            dApt.Dispose()
            cnn.Dispose()
            Throw
        End Try

        'See if the requested field is not present in the list
        n = MyTable.Columns.IndexOf(fldName)

        'if the field doesn't exist add it to the table
        If n = -1 Then

            Dim cmd As New OleDbCommand
            Dim cnn2 As Object = New OleDbConnection(cnnString)
            Dim strSQL As String = "ALTER TABLE " & tblName & " ADD COLUMN " & fldName & " DATETIME"
            cmd = New OleDbCommand(strSQL, cnn2)
            cnn2.Open()
            Try
                cmd.ExecuteNonQuery()
            Catch ex As System.Exception
                MessageBox.Show(ex.Message)

            End Try
            cnn2.close()
            cnn2.dispose()

            fieldExists = False
        Else
            fieldExists = True

        End If

        MyTable.Dispose()
        cnn.Close()
        cnn.Dispose()


        DateFieldExist = fieldExists
    End Function
    ''' <summary>
    ''' Same check as DateFieldExist, but a missing column is added as TEXT(50), and no handler
    ''' surrounds the read.
    ''' </summary>
    Public Function DoesFieldExist(ByVal tblName As String, ByVal fldName As String, ByVal database As String) As Boolean
        Dim fieldExists As Boolean
        Dim n As Integer, sSQL As String
        Dim cnn As OleDbConnection

        Dim dApt As OleDbDataAdapter

        'Get the list of the field of the table
        cnn = New OleDbConnection(cnnString)
        cnn.Open()

        Dim MyTable As New DataTable

        sSQL = "Select TOP 1 * from " & tblName
        dApt = New OleDbDataAdapter(sSQL, cnn)
        dApt.Fill(MyTable)

        'See if the requested field is not present in the list
        n = MyTable.Columns.IndexOf(fldName)

        'if the field doesn't exist add it to the table
        If n = -1 Then

            Dim cmd As New OleDbCommand
            Dim cnn2 As Object = New OleDbConnection(cnnString)
            Dim strSQL As String = "ALTER TABLE " & tblName & " ADD COLUMN " & fldName & " TEXT(50)"
            cmd = New OleDbCommand(strSQL, cnn2)
            cmd = New OleDbCommand(strSQL, cnn2)
            cnn2.Open()
            Try
                cmd.ExecuteNonQuery()
            Catch ex As System.Exception
                MessageBox.Show(ex.Message)

            End Try
            cnn2.close()
            cnn2.dispose()

            fieldExists = False
        Else
            fieldExists = True

        End If

        MyTable.Dispose()
        cnn.Close()
        cnn.Dispose()


        DoesFieldExist = fieldExists
    End Function
    ''' <summary>
    ''' Turns a 1-based column number into letters: up to 26 gives one letter, so 1 is A and 26 is
    ''' Z. Above 26, the remainder picks the second letter and the quotient the first; a zero
    ''' remainder borrows one from the quotient, so 28 gives AB and 52 gives AZ.
    ''' </summary>
    Public Function ExcelColName(Col As Integer) As String
        'Here we have an argument for with row should be in 'A'.
        If Col < 0 And Col > 256 Then
            MsgBox("Invalid Argument", 16)
            Return Nothing
        End If

        Dim col1, col2 As Short
        Dim Ret As String

        'Up to column 'Z' there is no problem
        If Col <= 26 Then
            Ret = Chr(Col + 64)
            Return Ret
        End If
        'In case the column name is 'AA' and ahead
        col2 = Col Mod 26
        col1 = CShort(Int(Col / 26))
        If col2 = 0 Then
            col2 = 26
            col1 = col1 - 1
        End If
        Ret = Chr(col1 + 64) & Chr(col2 + 64)
        Return Ret
    End Function
    ''' <summary>
    ''' Runs a statement that returns no rows over a new connection; Finally closes the connection
    ''' whether or not the command throws, and any exception still reaches the caller.
    ''' </summary>
    Public Sub ExecuteSQL(ByVal sqlText As String)

        Dim cnnStr As String = cnnString

        Dim adoCnn As New OleDb.OleDbConnection(cnnStr)

        adoCnn.Open()

        Try
            Dim cmd As New OleDb.OleDbCommand(sqlText, adoCnn)
            cmd.ExecuteNonQuery()
        Finally
            adoCnn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the first column of the first row as text; Convert.ToString turns no row (Nothing)
    ''' or a database null into an empty string. If the connection cannot open, the SQL text is
    ''' shown before the exception is rethrown.
    ''' </summary>
    Public Function ExecuteSQLReturn(ByVal sqlText As String) As String

        Dim cnnStr As String = cnnString

        Dim adoCnn As New OleDb.OleDbConnection(cnnStr)
        Try
            adoCnn.Open()
        Catch
            MsgBox(sqlText)
            Throw
        End Try

        Dim cmd As New OleDb.OleDbCommand(sqlText, adoCnn)
        ExecuteSQLReturn = Convert.ToString(cmd.ExecuteScalar())
        adoCnn.Close()

    End Function
    ''' <summary>
    ''' Asks the provider's column schema for the columns of the named table; any returned row means
    ''' the table exists.
    ''' </summary>
    Public Function existTable(ByVal tablename As String) As Boolean
        Dim adoConn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        adoConn.ConnectionString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath & ""
        adoConn.Open()

        '//define the schema we want to call for check if a table exists :
        '//OleDb.OleDbSchemaGuid.Columns (list all the columns in the DB
        '//or OleDb.OleDbSchemaGuid.Tables (list all the tables in the DB)
        Dim adoTable As DataTable = adoConn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, tablename})
        adoConn.Close()

        If adoTable.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Replaces its argument with the fixed year, filters the binding source to rows whose
    ''' investering falls on or after 1 January of that year, shows the year, and clears the filter
    ''' once the box closes, so the filter applies only while the message shows. Always returns an
    ''' empty string.
    ''' </summary>
    Public Function filterrows(ByVal criterium)
        criterium = "2006"
        F_activa.ActivaBindingSource.Filter = "investering >= #01/01/" & criterium & " 00:00:00#"

        MsgBox(criterium)

        F_activa.ActivaBindingSource.Filter = ""

        filterrows = ""
    End Function
    ''' <summary>
    ''' Moves the binding source to the row whose id equals by_id and returns by_id unchanged.
    ''' </summary>
    Public Function findrow(ByVal by_id)
        F_activa.ActivaBindingSource.Position = F_activa.ActivaBindingSource.Find("id", by_id)
        findrow = by_id
    End Function
    ''' <summary>
    ''' Fills empty or null values in the activa table with defaults over one connection: blank or
    ''' null text fields get '0' (fc gets 'f'), each column in the loop gets 0 when null, and a null
    ''' gebouw takes the row's own id. Finally closes the connection even when a statement fails.
    ''' </summary>
    Public Sub initactiva()
        Dim cmd As OleDbCommand
        Dim cnn As OleDbConnection
        Dim veld As String = ""
        Dim teller As Integer = 1

        cnn = New OleDbConnection(cnnString)
        cnn.Open()
        Try
            cmd = New OleDbCommand("Update activa set filter = '0' where filter IS NULL or filter = ''", cnn)
            cmd.ExecuteNonQuery()

            cmd = New OleDbCommand("Update activa set fc = 'f' where fc IS NULL or fc = ''", cnn)
            cmd.ExecuteNonQuery()

            cmd = New OleDbCommand("UPDATE activa set kenmerk1 = '0' where (kenmerk1 IS NULL or kenmerk1 = '')", cnn)
            cmd.ExecuteNonQuery()

            cmd = New OleDbCommand("UPDATE activa set kenmerk2 = '0' where (kenmerk2 IS NULL or kenmerk2 = '')", cnn)
            cmd.ExecuteNonQuery()

            ' When the year after selectiejaar is at most 2006, afsperc_nw is reset to 0 on every
            ' row, not only on null ones.
            If Val(F_activa.selectiejaar) + 1 <= 2006 Then
                cmd = New OleDbCommand("Update activa set afsperc_nw = 0 ", cnn)
                cmd.ExecuteNonQuery()
            End If

            For teller = 1 To 12

                Select Case teller
                    Case 1
                        veld = "syrinex"
                    Case 2
                        veld = "syrinex_c"
                    Case 3
                        veld = "woz_cor"
                    Case 4
                        veld = "cum_syrinex"
                    Case 5
                        veld = "cum_syrinex_c"
                    Case 6
                        veld = "herinvres"
                    Case 7
                        veld = "restwrd"
                    Case 8
                        veld = "rw_c"
                    Case 9
                        veld = "Afschperc"
                    Case 10
                        veld = "syrinex_p_c"
                    Case 11
                        veld = "ondergrond"
                    Case 12
                        veld = "bw31122006"

                End Select


                ' Each pass clears the nulls of one column. The name is pasted into the SQL text,
                ' so the names chosen above must exist in the table.
                cmd = New OleDbCommand("Update activa set " & veld & " = 0 where " & veld & " IS NULL ", cnn)
                cmd.ExecuteNonQuery()


            Next
            cmd = New OleDbCommand("Update activa set gebouw = id where gebouw IS NULL ", cnn)
            cmd.ExecuteNonQuery()
        Finally
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Days in the twelve months ending at einddatum: 366 when that span includes a 29 February,
    ''' otherwise 365.
    ''' </summary>
    Public Function J_dagen(ByVal einddatum)
        Dim oneyear_ago, dagen As Object

        oneyear_ago = Convert.ToDateTime(einddatum).AddYears(-1)
        dagen = Convert.ToDateTime(einddatum).Subtract(oneyear_ago).days()

        J_dagen = dagen

    End Function
    ''' <summary>
    ''' Reads column veld from the NAW table and keeps the value of the last row read; any error is
    ''' shown in a message box and swallowed. An empty result, including a database null, whose
    ''' ToString is empty, falls back to My.Settings.methode.
    ''' </summary>
    Public Function lees_nawveld(ByVal database As String, ByVal veld As String)
        Dim reader As OleDbDataReader = Nothing
        Dim sql As String
        Dim bedrag As String = ""

        Dim cnn As New OleDbConnection(cnnString)

        Try

            cnn.Open()
            sql = "SELECT " & veld & " FROM NAW "
            Dim cmd As New OleDbCommand(sql, cnn)
            reader = cmd.ExecuteReader()
            ' Display the record.
            While reader.Read()
                bedrag = reader.Item(0).ToString
            End While
            reader.Close()
            cnn.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Access Database", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If reader IsNot Nothing Then reader.Close()
            cnn.Close()
        End Try
        If String.IsNullOrEmpty(bedrag) = True Then
            bedrag = My.Settings.methode
        End If

        lees_nawveld = bedrag
    End Function

    ''' <summary>
    ''' Same check as DoesFieldExist, but a missing column is added as a double.
    ''' </summary>
    Public Function NumFieldExist(ByVal tblName As String, ByVal fldName As String, ByVal database As String) As Boolean
        'IN:    tblName ==> name of a OleDB table
        '       fldName  ==> name of a field in the table
        'Out:   Function result ==> true if field exists, false if field doesn't exists
        Dim fieldExists As Boolean
        Dim n As Integer, sSQL As String
        Dim cnn As OleDbConnection

        Dim dApt As OleDbDataAdapter

        'Get the list of the field of the table
        cnn = New OleDbConnection(cnnString)
        cnn.Open()

        Dim MyTable As New DataTable

        sSQL = "Select TOP 1 * from " & tblName
        dApt = New OleDbDataAdapter(sSQL, cnn)
        dApt.Fill(MyTable)

        'See if the requested field is not present in the list
        n = MyTable.Columns.IndexOf(fldName)

        'if the field doesn't exist add it to the table
        If n = -1 Then

            Dim cmd As New OleDbCommand
            Dim cnn2 As Object = New OleDbConnection(cnnString)
            Dim strSQL As String = "ALTER TABLE " & tblName & " ADD COLUMN " & fldName & " double"
            cmd = New OleDbCommand(strSQL, cnn2)
            cmd = New OleDbCommand(strSQL, cnn2)
            cnn2.Open()
            Try
                cmd.ExecuteNonQuery()

            Catch ex As System.Exception
                MessageBox.Show(ex.Message)

            End Try
            cnn2.close()
            cnn2.dispose()

            fieldExists = False
        Else
            fieldExists = True

        End If

        MyTable.Dispose()
        cnn.Close()
        cnn.Dispose()


        NumFieldExist = fieldExists
    End Function
    ''' <summary>
    ''' Asks for a search text and, if the dialog is confirmed, scans cells 3 to 9 of every grid row
    ''' for a case-insensitive substring match. Each hit becomes the current cell and the user is
    ''' asked whether to go on. Cancelling the first dialog or any follow-up returns at once; after
    ''' a full scan a closing message is shown. The result is always an empty string.
    ''' </summary>
    Public Function zoekstring()
        Dim tekst, antw
        Dim telb As Integer

        antw = ""
        tekst = ""


        If F_zoeken.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tekst = UCase(F_zoeken.Txt_zoek.Text)
        Else
            Return ""
        End If

        For telb = 0 To F_activa.adgv.Rows.Count - 1
            For i As Integer = 3 To 10 - 1
                With F_activa.adgv.Rows(telb).Cells(i)
                    If .Value IsNot System.DBNull.Value Or 0 Then
                        If InStr(UCase(.Value), tekst) Then

                            F_activa.adgv.CurrentCell = F_activa.adgv(i, telb)
                            F_syrinex_dialog.Text = "zoeken naar: " & tekst
                            F_syrinex_dialog.label1.Text = "Volgende zoeken ?  "
                            F_syrinex_dialog.TS_annuleren.Visible = True
                            F_syrinex_dialog.TS_ok.Visible = True
                            antw = F_syrinex_dialog.ShowDialog
                            ' ShowDialog returns a DialogResult, and DialogResult.Cancel has the
                            ' value 2, so the search stops when the follow-up dialog ends as
                            ' Cancel.
                            If antw = "2" Then
                                Return ""
                            End If
                        End If
                    End If
                End With

            Next i
        Next telb

        F_syrinex_dialog.Text = "Zoeken"
        F_syrinex_dialog.label1.Text = "Alle activa zijn doorzocht!"
        F_syrinex_dialog.TS_annuleren.Visible = False
        F_syrinex_dialog.TS_ok.Visible = True
        F_syrinex_dialog.ShowDialog()

        zoekstring = ""

    End Function
    ''' <summary>
    ''' When duizendtal is True, regroups the integer part of a comma-decimal number with a dot
    ''' every three digits and pads the decimals with zeros up to intNumDecimales; a leading minus
    ''' is set aside and put back. Existing dots are removed first, so already grouped input works
    ''' too. Example: "1234567,5" with 2 decimals leaves "1" after the loop has built ".234.567",
    ''' the padding turns ",5" into ",50", and the result is "1.234.567,50".
    ''' </summary>
    Function Puntos(ByVal strValor As String, Optional ByVal intNumDecimales As Integer = 0) As String
        Dim strDecimales As String = ""
        Dim strEntera As String
        Dim blnNegativo As Boolean
        Dim i As Integer

        If Not duizendtal Then
            Puntos = strValor
            Exit Function
        End If

        strValor = strValor.Replace(".", "")

        If InStr(strValor, ",") > 0 Then
            strEntera = Mid(strValor, 1, InStr(strValor, ",") - 1)
            strDecimales = Mid(strValor, InStr(strValor, ","))
        Else
            strEntera = strValor
        End If

        If Mid(strEntera, 1, 1) = "-" Then
            blnNegativo = True
            strEntera = Mid(strEntera, 2)
        End If

        Dim strResultTmp As String = strEntera
        strEntera = ""

        Do While strResultTmp.Length > 3
            strEntera = "." & Mid(strResultTmp, strResultTmp.Length - 2, 3) & strEntera
            strResultTmp = Mid(strResultTmp, 1, strResultTmp.Length - 3)
        Loop

        ' Padding only adds zeros; decimals longer than intNumDecimales are kept as they are.
        If intNumDecimales Then
            If strDecimales = "" Then
                strDecimales = ","
            End If

            For i = Len(strDecimales) - 1 To intNumDecimales - 1
                strDecimales = strDecimales & "0"
            Next
        End If

        strEntera = strResultTmp & strEntera

        strEntera = strEntera & strDecimales

        If Mid(strEntera, 1, 1) = "." Then
            strEntera = Mid(strEntera, 2)
        End If

        If blnNegativo Then
            strEntera = "-" & strEntera
        End If

        Puntos = strEntera
    End Function
    ''' <summary>
    ''' Gives "0" for empty or blank text so a SQL statement still gets a number; any other text is
    ''' returned unchanged, without a check that it is numeric.
    ''' </summary>
    Public Function DBNum(ByVal origText As String) As String
        If Trim(origText) = "" Or String.IsNullOrEmpty(origText) = True Then
            DBNum = "0"
            Exit Function
        End If
        DBNum = origText
    End Function
    ''' <summary>
    ''' Blank text becomes the unquoted NULL keyword; other text is wrapped in single quotes with
    ''' each inner quote doubled, so it's becomes 'it''s'.
    ''' </summary>
    Public Function DBText(ByVal origText As String) As String
        If Trim(origText) = "" Then
            DBText = "NULL"
            Exit Function
        End If
        DBText = "'" + Replace(origText, "'", "''") + "'"
    End Function
    ''' <summary>
    ''' Removes from the textbox every character not found in range, and keeps the caret in place by
    ''' subtracting the number of characters removed before it. Example: text "1a2" with the caret
    ''' at 3 and range "0123456789" becomes "12" with the caret at 2.
    ''' </summary>
    Public Sub invoer(ByRef textbox As Object, ByVal range As String)

        Dim curCount As Integer = textbox.SelectionStart
        Dim chars As Integer = 0
        Dim newStr As String = ""
        For j As Integer = 0 To textbox.Text.Length - 1
            With textbox
                If range.IndexOf(.Text(j)) <> -1 Then
                    newStr &= .Text(j)
                Else
                    If j < curCount Then
                        chars += 1
                    End If
                End If
            End With
        Next
        textbox.Text = newStr
        textbox.SelectionStart = curCount - chars

    End Sub
End Module
