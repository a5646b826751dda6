' Stand-in for Microsoft.Office.Interop.Excel (the Excel host program, which this machine lacks).
' The workbook lives in memory with the members mitaro calls; Open reads a file with
' ExcelDataReader, Visible = True shows the workbook in a plain window (ExcelVenster.vb).
' No formula evaluation, no formats, nothing is written back to disk.
Imports System.IO
Imports ExcelDataReader

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlSortOrder
        xlAscending = 1
    End Enum

    Public Enum XlYesNoGuess
        xlYes = 1
        xlNo = 2
    End Enum

    Public Class Application
        Private _visible As Boolean
        Friend venster As ExcelVenster

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
        Public Property ActiveWorkbook As Workbook
        Public Property Selection As Object
        Public ReadOnly Property ActiveWindow As New Window

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If value AndAlso venster Is Nothing Then
                    venster = New ExcelVenster(Me)
                    venster.Show()
                ElseIf Not value AndAlso venster IsNot Nothing Then
                    venster.Close()
                End If
            End Set
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Cells
            End Get
        End Property

        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Return ActiveWorkbook.ActiveSheet.Range(Cell1, Cell2)
        End Function

        Public Sub Quit()
            ' Quit only hides the window here, and the workbooks stay in memory; in Excel, Quit
            ' ends the Excel application.
            Visible = False
        End Sub

        ''' <summary>Asks the window (when shown) to show the workbook anew once the caller is done.</summary>
        Friend Sub Gewijzigd()
            If venster IsNot Nothing Then venster.Ververs()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Window
        ''' <summary>
        ''' FreezePanes is only stored and nothing is frozen in the window, unlike Excel, which
        ''' freezes the panes at the current selection.
        ''' </summary>
        Public Property FreezePanes As Boolean
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application
        Private aantal As Integer

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        ''' <summary>A new workbook with one empty sheet, as Excel opens it.</summary>
        Public Function Add() As Workbook
            aantal += 1
            Dim wb As New Workbook(app, "Map" & aantal)
            wb.Worksheets.Add()
            Return Actief(wb)
        End Function

        ''' <summary>Reads every sheet of the file, values only.</summary>
        Public Function Open(Filename As String) As Workbook
            Dim wb As New Workbook(app, Path.GetFileName(Filename))
            Using stroom = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using lezer = ExcelReaderFactory.CreateReader(stroom)
                    Do
                        Dim blad As New Worksheet(wb, lezer.Name)
                        wb.Worksheets.lijst.Add(blad)
                        Dim rij = 0
                        While lezer.Read()
                            rij += 1
                            For k = 0 To lezer.FieldCount - 1
                                Dim waarde = lezer.GetValue(k)
                                If waarde IsNot Nothing Then blad.cellen((rij, k + 1)) = waarde
                            Next
                        End While
                    Loop While lezer.NextResult()
                End Using
            End Using
            wb.ActiveSheet = wb.Worksheets.lijst(0)
            Return Actief(wb)
        End Function

        Private Function Actief(wb As Workbook) As Workbook
            app.ActiveWorkbook = wb
            app.Gewijzigd()
            Return wb
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly app As Application
        Friend ActiveSheet As Worksheet

        Friend Sub New(app As Application, naam As String)
            Me.app = app
            Name = naam
            Worksheets = New Sheets(Me)
        End Sub

        Friend ReadOnly Name As String
        Public ReadOnly Property Worksheets As Sheets

        ''' <summary>Nothing is written back to the file: the work ends here.</summary>
        Public Sub Save()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly boek As Workbook
        Friend ReadOnly lijst As New List(Of Worksheet)

        Friend Sub New(boek As Workbook)
            Me.boek = boek
        End Sub

        ''' <summary>By position, from 1.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                ' Index is always cast with CInt, so a sheet name such as "Blad1" throws
                ' InvalidCastException here, whereas Excel also accepts a sheet's name.
                Return lijst(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>The new sheet goes before the active one and becomes active.</summary>
        Public Function Add() As Worksheet
            Dim nummer = 1
            While lijst.Any(Function(b) b.Name = "Blad" & nummer)
                nummer += 1
            End While
            Dim blad As New Worksheet(boek, "Blad" & nummer)
            lijst.Insert(If(boek.ActiveSheet Is Nothing, 0, lijst.IndexOf(boek.ActiveSheet)), blad)
            boek.ActiveSheet = blad
            boek.app.Gewijzigd()
            Return blad
        End Function
    End Class

    Public Class Worksheet
        Friend Const MaxRij = 1048576, MaxKolom = 16384
        Friend ReadOnly boek As Workbook
        Friend ReadOnly cellen As New Dictionary(Of (Integer, Integer), Object)
        Private _name As String

        Friend Sub New(boek As Workbook, naam As String)
            Me.boek = boek
            _name = naam
            Pictures = New Pictures
        End Sub

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
                boek.app.Gewijzigd()
            End Set
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return boek.app
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRij, MaxKolom)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Pictures As Pictures

        ''' <summary>An address such as "A1", "a1:d1", "$A:$O" or "B:D"; Cell2 (a cell) widens it.</summary>
        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Dim r = If(TypeOf Cell1 Is Range, CType(Cell1, Range), Adres(CStr(Cell1)))
            ' A Cell2 given as an address string is ignored here, leaving only Cell1's area,
            ' whereas Excel also accepts a string for Cell2.
            If TypeOf Cell2 Is Range Then
                Dim t = CType(Cell2, Range)
                r = New Range(Me, r.r1, r.k1, t.r2, t.k2)
            End If
            Return r
        End Function

        Private Function Adres(tekst As String) As Range
            Dim delen = tekst.Replace("$", "").ToUpperInvariant().Split(":"c)
            Dim van = Punt(delen(0), True)
            Dim tot = Punt(delen(delen.Length - 1), False)
            Return New Range(Me, van.Item1, van.Item2, tot.Item1, tot.Item2)
        End Function

        ''' <summary>"B7" → (7, 2); a bare column or row spans the whole sheet in the other direction.</summary>
        Private Shared Function Punt(deel As String, begin As Boolean) As (Integer, Integer)
            Dim letters = New String(deel.TakeWhile(Function(c) Char.IsLetter(c)).ToArray())
            Dim cijfers = deel.Substring(letters.Length)
            Dim kolom = 0
            For Each c In letters
                kolom = kolom * 26 + (AscW(c) - AscW("A"c) + 1)
            Next
            If kolom = 0 Then kolom = If(begin, 1, MaxKolom)
            Dim rij = If(cijfers = "", If(begin, 1, MaxRij), CInt(cijfers))
            Return (rij, kolom)
        End Function

        Friend Function Waarde(rij As Integer, kolom As Integer) As Object
            Dim v As Object = Nothing
            cellen.TryGetValue((rij, kolom), v)
            Return v
        End Function

        Friend Sub Zet(rij As Integer, kolom As Integer, waarde As Object)
            If waarde Is Nothing OrElse TypeOf waarde Is DBNull Then
                cellen.Remove((rij, kolom))
            Else
                cellen((rij, kolom)) = waarde
            End If
            boek.app.Gewijzigd()
        End Sub
    End Class

    Public Class Range
        Private ReadOnly blad As Worksheet
        Friend ReadOnly r1, k1, r2, k2 As Integer

        Friend Sub New(blad As Worksheet, r1 As Integer, k1 As Integer, r2 As Integer, k2 As Integer)
            Me.blad = blad
            Me.r1 = r1 : Me.k1 = k1 : Me.r2 = r2 : Me.k2 = k2
        End Sub

        ''' <summary>Cells(row, column) is a one-cell range; Columns("B:D") an address.</summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If TypeOf RowIndex Is String AndAlso (ColumnIndex Is Nothing OrElse TypeOf ColumnIndex Is System.Reflection.Missing) Then
                    Return blad.Range(RowIndex)
                End If
                Dim r = r1 + CInt(RowIndex) - 1, k = k1 + CInt(ColumnIndex) - 1
                Return New Range(blad, r, k, r, k)
            End Get
            Set(value As Object)
                blad.Zet(r1 + CInt(RowIndex) - 1, k1 + CInt(ColumnIndex) - 1, value)
            End Set
        End Property

        ''' <summary>A 2-D array is written from the first cell on.</summary>
        Public WriteOnly Property Value2 As Object
            Set(value As Object)
                ' Value2 has no getter in this stub, unlike Excel, where it also reads the values.
                ' A 2-D array is written in full from the first cell, whatever the range's size,
                ' whereas Excel fills only the range.
                If TypeOf value Is Array AndAlso CType(value, Array).Rank = 2 Then
                    Dim a = CType(value, Array)
                    For i = 0 To a.GetLength(0) - 1
                        For j = 0 To a.GetLength(1) - 1
                            blad.Zet(r1 + i, k1 + j, a.GetValue(a.GetLowerBound(0) + i, a.GetLowerBound(1) + j))
                        Next
                    Next
                Else
                    ' A single value is set in the first cell only, unlike Excel, which writes it
                    ' to every cell of the range: "A1:B2" gets just A1.
                    blad.Zet(r1, k1, value)
                End If
            End Set
        End Property

        ''' <summary>The formula text is kept as written; it is not evaluated.</summary>
        Public WriteOnly Property Formula As Object
            Set(value As Object)
                Value2 = value
            End Set
        End Property

        ''' <summary>Formats are not applied.</summary>
        Public WriteOnly Property NumberFormat As Object
            Set(value As Object)
            End Set
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return blad.Application
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(blad, 1, k1, Worksheet.MaxRij, k2)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Me
            End Get
        End Property

        ''' <summary>Points from the sheet's top left, at Excel's standard row height and column width.</summary>
        Public ReadOnly Property Top As Double
            Get
                ' Row heights and column widths that were changed are not taken into account here,
                ' unlike Excel. For example, C5 gives Top 60 and Left 96.
                Return (r1 - 1) * 15.0
            End Get
        End Property

        Public ReadOnly Property Left As Double
            Get
                Return (k1 - 1) * 48.0
            End Get
        End Property

        ''' <summary>
        ''' This does nothing, whereas Excel resizes the columns to fit their contents.
        ''' </summary>
        Public Sub AutoFit()
        End Sub

        Public Sub [Select]()
            blad.Application.Selection = Me
        End Sub

        ''' <summary>
        ''' This does nothing, whereas Excel switches the filter drop-downs on or off for the range.
        ''' </summary>
        Public Sub AutoFilter()
        End Sub

        ''' <summary>
        ''' Orders the rows of the range on Key1's column: numbers, then text, then blanks. With Header
        ''' xlYes the range's first row holds titles and stays in place.
        ''' </summary>
        Public Sub Sort(Key1 As Object, Order1 As XlSortOrder, Optional Header As XlYesNoGuess = XlYesNoGuess.xlNo)
            ' Order1 is never read, so the sort is always ascending. Excel sorts descending when
            ' given xlDescending.
            Dim sleutel = CType(Key1, Range).k1
            Dim eerste = If(Header = XlYesNoGuess.xlYes, r1 + 1, r1)
            If blad.cellen.Count = 0 Then Return
            Dim laatsteRij = Math.Min(r2, blad.cellen.Keys.Max(Function(p) p.Item1))
            Dim laatsteKolom = Math.Min(k2, blad.cellen.Keys.Max(Function(p) p.Item2))
            Dim rijen As New List(Of Object())
            For r = eerste To laatsteRij
                Dim rij(laatsteKolom - k1) As Object
                For k = k1 To laatsteKolom
                    rij(k - k1) = blad.Waarde(r, k)
                Next
                rijen.Add(rij)
            Next
            Dim gesorteerd = rijen.Select(Function(rij, i) (rij, i)).ToList()
            gesorteerd.Sort(Function(a, b)
                                 Dim x = a.rij(sleutel - k1), y = b.rij(sleutel - k1)
                                 Dim uitkomst As Integer
                                 If x Is Nothing OrElse y Is Nothing Then
                                     uitkomst = If(x Is Nothing, 1, 0) - If(y Is Nothing, 1, 0)
                                 Else
                                     uitkomst = Vergelijk(x, y)
                                 End If
                                 Return If(uitkomst <> 0, uitkomst, a.i.CompareTo(b.i))
                             End Function)
            For i = 0 To gesorteerd.Count - 1
                For k = k1 To laatsteKolom
                    blad.Zet(eerste + i, k, gesorteerd(i).rij(k - k1))
                Next
            Next
        End Sub

        Private Shared Function Vergelijk(x As Object, y As Object) As Integer
            Dim getalX = IsNumeric(x) AndAlso Not TypeOf x Is String OrElse TypeOf x Is Date
            Dim getalY = IsNumeric(y) AndAlso Not TypeOf y Is String OrElse TypeOf y Is Date
            If getalX AndAlso getalY Then Return Getal(x).CompareTo(Getal(y))
            If getalX <> getalY Then Return If(getalX, -1, 1)
            Return String.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Shared Function Getal(x As Object) As Double
            Return If(TypeOf x Is Date, CDate(x).ToOADate(), CDbl(x))
        End Function
    End Class

    Public Class Pictures
        ''' <summary>The picture is placed, not shown: the window holds values only.</summary>
        Public Function Insert(Filename As String) As Picture
            ' Filename is never read, and the returned picture starts at Top and Left 0, whereas
            ' Excel inserts the image from that file.
            Return New Picture
        End Function
    End Class

    Public Class Picture
        Public Property Top As Double
        Public Property Left As Double
    End Class

End Namespace
