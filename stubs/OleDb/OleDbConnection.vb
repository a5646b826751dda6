' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Provider=Microsoft.Jet.OleDb.4.0):
' the connection. A .las register is an SQLite file, opened through Mono.Data.Sqlite; a workbook
' (Extended Properties=Excel ...) is read with ExcelDataReader into an in-memory SQLite database,
' one table a sheet named <sheet>$, the first row giving the column names.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _sqlite As SqliteConnection
        ' Columns declared DATETIME (any table): RIGHT on them sees the day-first date text.
        Friend DatumKolommen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetDatum))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                ' Backslashes come back as forward slashes, where the real property returns the
                ' path as written.
                Return Deel("data source").Replace("\", "/")
            End Get
        End Property

        Private Function Deel(ByVal sleutel As String) As String
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = _connectionString}
            Dim waarde As Object = Nothing
            Return If(b.TryGetValue(sleutel, waarde), CStr(waarde), "")
        End Function

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed text, returned even when closed, where the real property throws
                ' InvalidOperationException on a closed connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(_sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Private ReadOnly Property IsWerkmap As Boolean
            Get
                Return Deel("extended properties").StartsWith("Excel", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                If _sqlite Is Nothing Then Throw New InvalidOperationException("De verbinding is niet geopend.")
                Return _sqlite
            End Get
        End Property

        Public Overrides Sub Open()
            If _sqlite IsNot Nothing Then Throw New InvalidOperationException("De verbinding is al geopend.")
            Dim bestand As String = DataSource
            ' Jet never makes a database: a missing file is an error, where SQLite would create it.
            If bestand = "" OrElse Not File.Exists(bestand) Then
                ' Jet reports a missing file as an OleDbException, not a FileNotFoundException.
                Throw New FileNotFoundException("Kan bestand '" & bestand & "' niet vinden.", bestand)
            End If
            If IsWerkmap Then
                ' The sheets are copied into memory, so writes through this connection never reach
                ' the workbook, where Jet writes INSERT and UPDATE into the sheet.
                _sqlite = New SqliteConnection("Data Source=:memory:")
                _sqlite.Open()
                LeesWerkmap(bestand)
            Else
                Dim b As New SqliteConnectionStringBuilder With {.DataSource = bestand, .FailIfMissing = True}
                _sqlite = New SqliteConnection(b.ConnectionString)
                _sqlite.Open()
            End If
            MaakDatumTriggers()
        End Sub

        Public Overrides Sub Close()
            If _sqlite IsNot Nothing Then
                _sqlite.Dispose()
                _sqlite = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are not supported here, though Jet supports them.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>
        ''' Tables: TABLE_NAME and TABLE_TYPE of each table (restriction 4 = type);
        ''' Columns: TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION (restriction 3 = table name).
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim beperking = Function(i As Integer) As String
                                If restrictions Is Nothing OrElse restrictions.Length <= i OrElse restrictions(i) Is Nothing Then Return Nothing
                                Return restrictions(i).ToString()
                            End Function
            ' Only the Tables and Columns schemas exist, with far fewer columns than the real
            ' tables, such as no DATA_TYPE for columns.
            Dim dt As New DataTable(If(schema = OleDbSchemaGuid.Tables, "Tables", "Columns"))
            For Each k In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME"}
                dt.Columns.Add(k, GetType(String))
            Next
            Dim tabellen As New List(Of String)
            Using cmd = New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' ORDER BY name", Sqlite)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        tabellen.Add(r.GetString(0))
                    End While
                End Using
            End Using
            If schema = OleDbSchemaGuid.Tables Then
                dt.Columns.Add("TABLE_TYPE", GetType(String))
                ' Only type TABLE exists here; a VIEW or SYSTEM TABLE restriction gives no rows,
                ' where Jet lists such objects.
                If beperking(3) Is Nothing OrElse beperking(3) = "TABLE" Then
                    For Each t In tabellen
                        If beperking(2) Is Nothing OrElse String.Equals(t, beperking(2), StringComparison.OrdinalIgnoreCase) Then
                            dt.Rows.Add(Nothing, Nothing, t, "TABLE")
                        End If
                    Next
                End If
            ElseIf schema = OleDbSchemaGuid.Columns Then
                dt.Columns.Add("COLUMN_NAME", GetType(String))
                dt.Columns.Add("ORDINAL_POSITION", GetType(Long))
                For Each t In tabellen
                    If beperking(2) IsNot Nothing AndAlso Not String.Equals(t, beperking(2), StringComparison.OrdinalIgnoreCase) Then Continue For
                    Using cmd = New SqliteCommand("SELECT cid, name FROM pragma_table_info(@t)", Sqlite)
                        cmd.Parameters.AddWithValue("@t", t)
                        Using r = cmd.ExecuteReader()
                            While r.Read()
                                If beperking(3) Is Nothing OrElse String.Equals(r.GetString(1), beperking(3), StringComparison.OrdinalIgnoreCase) Then
                                    dt.Rows.Add(Nothing, Nothing, t, r.GetString(1), r.GetInt64(0) + 1)
                                End If
                            End While
                        End Using
                    End Using
                Next
            Else
                Throw New NotSupportedException("Schema " & schema.ToString())
            End If
            Return dt
        End Function

        ''' <summary>
        ''' Day-first date text (and any other date text) written into a DATETIME column is stored
        ''' as ISO text, as Jet stores it as a date: temporary triggers put it through jet_datum.
        ''' </summary>
        Private Sub MaakDatumTriggers()
            Dim perTabel As New Dictionary(Of String, List(Of String))
            Using cmd = New SqliteCommand("SELECT m.name, p.name FROM sqlite_master m, pragma_table_info(m.name) p " &
                                          "WHERE m.type = 'table' AND (upper(p.type) LIKE '%DATE%' OR upper(p.type) LIKE '%TIME%')", _sqlite)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        If Not perTabel.ContainsKey(r.GetString(0)) Then perTabel(r.GetString(0)) = New List(Of String)
                        perTabel(r.GetString(0)).Add(r.GetString(1))
                        DatumKolommen.Add(r.GetString(1))
                    End While
                End Using
            End Using
            For Each t In perTabel
                Dim zet = String.Join(", ", t.Value.Select(Function(k) """" & k & """ = jet_datum(""" & k & """)"))
                Dim wanneer = String.Join(" OR ", t.Value.Select(Function(k) "(typeof(NEW.""" & k & """) = 'text' AND NEW.""" & k & """ NOT GLOB '[0-9][0-9][0-9][0-9]-[0-9][0-9]-[0-9][0-9]*')"))
                For Each soort In {"INSERT", "UPDATE"}
                    Using cmd = New SqliteCommand("CREATE TEMP TRIGGER ""jet_" & soort & "_" & t.Key & """ AFTER " & soort & " ON main.""" & t.Key & """ " &
                                                  "WHEN " & wanneer & " BEGIN UPDATE """ & t.Key & """ SET " & zet & " WHERE rowid = NEW.rowid; END", _sqlite)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Sub

        ''' <summary>
        ''' Each sheet becomes table [sheet$]; the first row names the columns (an empty header
        ''' becomes F1, F2, ... as in Jet). A column holding only numbers is DOUBLE, only dates
        ''' DATETIME, otherwise TEXT.
        ''' </summary>
        Private Sub LeesWerkmap(ByVal bestand As String)
            Using s = File.Open(bestand, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using r = ExcelReaderFactory.CreateReader(s)
                    Do
                        Dim rijen As New List(Of Object())
                        While r.Read()
                            Dim waarden(r.FieldCount - 1) As Object
                            For i = 0 To r.FieldCount - 1
                                waarden(i) = r.GetValue(i)
                            Next
                            rijen.Add(waarden)
                        End While
                        If rijen.Count = 0 Then Continue Do
                        ' The first row always gives the names, even with HDR=No, which Jet reads
                        ' as data under the names F1, F2, and so on.
                        Dim namen = rijen(0).Select(Function(v, i) If(v Is Nothing OrElse v.ToString().Trim() = "", "F" & (i + 1), v.ToString().Trim())).ToList()
                        Dim typen As New List(Of String)
                        For i = 0 To namen.Count - 1
                            Dim kol = i
                            Dim gevuld = rijen.Skip(1).Select(Function(w) w(kol)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
                            ' Every filled row decides the type and one other value makes TEXT,
                            ' where Jet by default looks at the first 8 rows and takes the
                            ' majority type.
                            If gevuld.Count > 0 AndAlso gevuld.All(Function(v) TypeOf v Is Double) Then
                                typen.Add("DOUBLE")
                            ElseIf gevuld.Count > 0 AndAlso gevuld.All(Function(v) TypeOf v Is Date) Then
                                typen.Add("DATETIME")
                            Else
                                typen.Add("TEXT")
                            End If
                        Next
                        Dim tabel = """" & r.Name.Replace("""", """""") & "$"""
                        Using cmd = New SqliteCommand("CREATE TABLE " & tabel & " (" & String.Join(", ", namen.Select(Function(n, i) """" & n.Replace("""", """""") & """ " & typen(i))) & ")", _sqlite)
                            cmd.ExecuteNonQuery()
                        End Using
                        For Each w In rijen.Skip(1)
                            Using cmd = New SqliteCommand("INSERT INTO " & tabel & " VALUES (" & String.Join(", ", namen.Select(Function(n, i) "@p" & i)) & ")", _sqlite)
                                For i = 0 To namen.Count - 1
                                    Dim v = w(i)
                                    If v Is Nothing Then
                                        v = DBNull.Value
                                    ElseIf TypeOf v Is Date Then
                                        v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                                    ElseIf typen(i) = "TEXT" Then
                                        v = v.ToString()
                                    End If
                                    cmd.Parameters.AddWithValue("@p" & i, v)
                                Next
                                cmd.ExecuteNonQuery()
                            End Using
                        Next
                    Loop While r.NextResult()
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' jet_datum(x): date text (ISO or in the current culture, e.g. 31-12-2019) as ISO text;
    ''' empty text as NULL; anything else unchanged.
    ''' </summary>
    <SqliteFunction(Name:="jet_datum", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetDatum
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Dim tekst = TryCast(args(0), String)
            If tekst Is Nothing Then Return args(0)
            If tekst.Trim() = "" Then Return DBNull.Value
            Dim d As Date
            If Text.RegularExpressions.Regex.IsMatch(tekst, "^\d{4}-\d{2}-\d{2}") Then Return tekst
            If Date.TryParse(tekst, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            ' Text that cannot be read as a date stays in the column, where Jet rejects it with a
            ' data type mismatch.
            Return tekst
        End Function
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        ''' <summary>
        ''' Only these two of the real class's many schema GUIDs are defined.
        ''' </summary>
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class
End Namespace
