' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine): ReportDocument reads a
' report file in plain text (src/reports/*.rpt) and yields its rows; no layout is rendered.
' A report file has one "key: value" a line ("#" starts a comment):
'   titel: <title>
'   bron: dataset <table> | lijst | database <SELECT on the .las file>
'   selectie: <selection formula used when the viewer sets none>
'   formule: @<name> = <DataColumn expression> | datum(<field>)   (day-first date text as a date)
'   groepeer: <field>            (one row per value, numeric columns summed)
'   tekst: <name of a text object the code fills>
'   kolom: <field> | <column header, or {text object} for that object's text>
' Fields are written {table.field} or {@formula} in formulas, as in the program's own formulas.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports CrystalDecisions.Shared

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class TextObject
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New Dictionary(Of String, TextObject)(StringComparer.OrdinalIgnoreCase)
    End Class

    Public Class ReportDocument
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataSourceConnections As New List(Of ConnectionInfo)
        Public ReadOnly Property ExportOptions As New ExportOptions

        Friend Titel As String = ""
        Private bron As String = ""
        Private selectie As String = ""
        Private groepeer As String = ""
        Private ReadOnly formules As New List(Of String())
        Friend ReadOnly Kolommen As New List(Of String())          ' {field, header}
        ''' <summary>SelectionFormula of the viewer that shows this report; replaces selectie.</summary>
        Friend ViewerSelectie As String = ""
        Private gegevens As DataTable

        Public Sub Load(filename As String)
            Close()
            For Each regel In File.ReadAllLines(filename.Replace("\"c, Path.DirectorySeparatorChar))
                Dim p = regel.IndexOf(":"c)
                If regel.TrimStart().StartsWith("#") OrElse p < 0 Then Continue For
                Dim waarde = regel.Substring(p + 1).Trim()
                Select Case regel.Substring(0, p).Trim().ToLowerInvariant()
                    Case "titel" : Titel = waarde
                    Case "bron"
                        bron = waarde
                        If bron.StartsWith("database ") Then DataSourceConnections.Add(New ConnectionInfo)
                    Case "selectie" : selectie = waarde
                    Case "groepeer" : groepeer = waarde
                    Case "formule" : formules.Add(Array.ConvertAll(waarde.Split(New Char() {"="c}, 2), Function(s) s.Trim()))
                    Case "tekst" : ReportDefinition.ReportObjects(waarde) = New TextObject With {.Name = waarde}
                    Case "kolom" : Kolommen.Add(Array.ConvertAll(waarde.Split("|"c), Function(s) s.Trim()))
                End Select
            Next
        End Sub

        ''' <summary>A DataSet (the report's table is taken), a DataTable or a list of objects.</summary>
        Public Sub SetDataSource(dataSource As Object)
            If TypeOf dataSource Is DataSet Then
                gegevens = CType(dataSource, DataSet).Tables(bron.Substring(bron.IndexOf(" "c) + 1).Trim())
            ElseIf TypeOf dataSource Is DataTable Then
                gegevens = CType(dataSource, DataTable)
            Else
                gegevens = New DataTable
                For Each item In CType(dataSource, IEnumerable)
                    Dim props = item.GetType().GetProperties()
                    If gegevens.Columns.Count = 0 Then
                        For Each pr In props
                            gegevens.Columns.Add(pr.Name, If(Nullable.GetUnderlyingType(pr.PropertyType), pr.PropertyType))
                        Next
                    End If
                    gegevens.Rows.Add(Array.ConvertAll(props, Function(pr) If(pr.GetValue(item, Nothing), DBNull.Value)))
                Next
            End If
        End Sub

        ''' <summary>Writes the report as shown, as plain text, to the DiskFileName of the options.</summary>
        Public Sub Export()
            Dim naar = CType(ExportOptions.DestinationOptions, DiskFileDestinationOptions).DiskFileName
            File.WriteAllText(naar.Replace("\"c, Path.DirectorySeparatorChar), Tekst(), Encoding.UTF8)
        End Sub

        Public Sub Close()
            Titel = "" : bron = "" : selectie = "" : groepeer = "" : ViewerSelectie = ""
            formules.Clear() : Kolommen.Clear() : gegevens = Nothing
            ReportDefinition.ReportObjects.Clear()
            DataSourceConnections.Clear()
        End Sub

        ''' <summary>The rows of the report: its source, formula fields, selection, grouping.</summary>
        Friend Function Rijen() As DataTable
            Dim dt As New DataTable
            If bron.StartsWith("database ") Then
                If DataSourceConnections(0).DatabaseName <> "" Then
                    Using cnn As New OleDbConnection("Provider=Microsoft.Jet.OleDb.4.0;data source=" & DataSourceConnections(0).DatabaseName)
                        cnn.Open()
                        Using da As New OleDbDataAdapter
                            da.SelectCommand = New OleDbCommand(bron.Substring(9), cnn)
                            da.Fill(dt)
                        End Using
                    End Using
                End If
            ElseIf gegevens IsNot Nothing Then
                dt = New DataView(gegevens).ToTable()       ' current rows only, the caller's table untouched
            End If
            If dt.Columns.Count = 0 Then Return dt

            For Each f In formules
                Dim expr = Velden(f(1))
                Dim m = Regex.Match(expr, "^datum\(\[(.+)\]\)$", RegexOptions.IgnoreCase)
                If m.Success Then
                    dt.Columns.Add(f(0), GetType(Date))
                    For Each r As DataRow In dt.Rows
                        Dim d As Date
                        If TypeOf r(m.Groups(1).Value) Is Date Then
                            r(f(0)) = r(m.Groups(1).Value)
                        ElseIf Date.TryParse(r(m.Groups(1).Value).ToString(), CultureInfo.GetCultureInfo("nl-NL"), DateTimeStyles.None, d) Then
                            r(f(0)) = d
                        End If
                    Next
                Else
                    dt.Columns.Add(f(0), GetType(Double), expr)
                End If
            Next

            Dim formule = If(ViewerSelectie <> "", ViewerSelectie, selectie)
            If formule.Trim() <> "" Then dt = New DataView(dt, Filter(formule), "", DataViewRowState.CurrentRows).ToTable()

            If groepeer <> "" Then
                Dim som As New DataTable
                For Each k In Kolommen
                    If dt.Columns.Contains(k(0)) Then som.Columns.Add(k(0), dt.Columns(k(0)).DataType)
                Next
                Dim perGroep As New Dictionary(Of String, DataRow)
                For Each r As DataRow In dt.Rows
                    Dim s As DataRow = Nothing
                    If Not perGroep.TryGetValue(r(groepeer).ToString(), s) Then
                        s = som.Rows.Add()
                        s(groepeer) = r(groepeer)
                        perGroep(r(groepeer).ToString()) = s
                    End If
                    For Each c As DataColumn In som.Columns
                        If Getal(c.DataType) AndAlso Not c.ColumnName.Equals(groepeer, StringComparison.OrdinalIgnoreCase) AndAlso Not IsDBNull(r(c.ColumnName)) Then
                            s(c) = If(IsDBNull(s(c)), 0, s(c)) + r(c.ColumnName)
                        End If
                    Next
                Next
                dt = New DataView(som, "", "[" & groepeer & "]", DataViewRowState.CurrentRows).ToTable()
            End If
            Return dt
        End Function

        ''' <summary>
        ''' A selection formula as a DataView row filter: {table.field} and {@formula} become
        ''' [field] and [@formula], DateTime (y, m, d, h, n, s) a date, in [..] IN (..), "x" 'x'.
        ''' </summary>
        Friend Shared Function Filter(formule As String) As String
            Dim f = Regex.Replace(formule, "\bin\s*\[([^\]]*)\]", "IN ($1)", RegexOptions.IgnoreCase)
            f = Regex.Replace(f, """([^""]*)""", Function(m) "'" & m.Groups(1).Value.Replace("'", "''") & "'")
            f = Regex.Replace(f, "DateTime\s*\(\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*\)",
                              "#$2/$3/$1 $4:$5:$6#", RegexOptions.IgnoreCase)
            Return Velden(f)
        End Function

        Private Shared Function Velden(formule As String) As String
            Return Regex.Replace(formule, "\{(@?)(?:[^}]*\.)?([^}.]+)\}", "[$1$2]")
        End Function

        Private Shared Function Getal(t As Type) As Boolean
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.Byte
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>Header row and rows as shown: dates day-first, amounts with two decimals.</summary>
        Friend Function Cellen(ByRef rechts As Boolean()) As List(Of String())
            Dim dt = Rijen()
            Dim uit As New List(Of String()) From {Kolommen.Select(Function(k) Kolomkop(k(1))).ToArray()}
            rechts = Kolommen.Select(Function(k) dt.Columns.Contains(k(0)) AndAlso Getal(dt.Columns(k(0)).DataType)).ToArray()
            For Each r As DataRow In dt.Rows
                uit.Add(Kolommen.Select(Function(k) If(dt.Columns.Contains(k(0)), Opmaak(r(k(0))), "")).ToArray())
            Next
            Return uit
        End Function

        ''' <summary>A header written {name} shows the text of that text object.</summary>
        Private Function Kolomkop(kop As String) As String
            Dim t As TextObject = Nothing
            If kop.StartsWith("{") AndAlso ReportDefinition.ReportObjects.TryGetValue(kop.Trim("{"c, "}"c), t) Then Return t.Text
            Return kop
        End Function

        Private Shared Function Opmaak(v As Object) As String
            If TypeOf v Is Date Then Return CDate(v).ToString("dd-MM-yyyy")
            If TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CDbl(v).ToString("N2")
            Return If(IsDBNull(v), "", v.ToString())
        End Function

        ''' <summary>The title and the text objects that are filled, one a line.</summary>
        Friend Function Kop() As String
            Return String.Join(vbCrLf, {Titel}.Concat(ReportDefinition.ReportObjects.Values.Select(Function(t) t.Text).Where(Function(t) t.Trim() <> "")))
        End Function

        ''' <summary>The report as plain text: its head, then the columns padded to their widths.</summary>
        Friend Function Tekst() As String
            Dim rechts As Boolean() = Nothing
            Dim cel = Cellen(rechts)
            Dim breedte = Enumerable.Range(0, cel(0).Length).Select(Function(k) cel.Max(Function(x) x(k).Length)).ToArray()
            Dim sb As New StringBuilder(Kop() & vbCrLf & vbCrLf)
            For Each rij In cel
                sb.AppendLine(String.Join("  ", rij.Select(Function(c, i) If(rechts(i), c.PadLeft(breedte(i)), c.PadRight(breedte(i))))).TrimEnd())
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
