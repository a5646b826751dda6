' Stand-in for the Jet OLE DB provider (System.Data.OleDb): the command with its parameters. It
' hands the SQL to SQLite after translating the Jet SQL that mitaro sends and SQLite reads
' otherwise: TOP n, RIGHT(x, n) (on a DATETIME column: of the day-first date text), RIGHT(..)
' compared with a bare number (compared as numbers), and ? parameters bound by position.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is never read: the text always runs as SQL, unlike the real command with
        ''' StoredProcedure or TableDirect.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        ''' <summary>
        ''' Cancel and Prepare do nothing here, and Prepare does not throw on a closed connection as
        ''' the real command does.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd = SqliteCommando()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteReader()
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            ' The whole result is read at once, so no SQLite statement (and no lock) stays open
            ' while the caller writes through another connection.
            Dim r As OleDbDataReader
            Using cmd = SqliteCommando()
                Using sr = cmd.ExecuteReader()
                    r = New OleDbDataReader(sr)
                End Using
            End Using
            ' The connection closes at once, after the rows are read, where the real command
            ' closes it only when the reader is closed.
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then _connection.Close()
            Return r
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Private Function SqliteCommando() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("De verbinding is niet geopend.")
            End If
            Dim n As Integer = 0
            Dim cmd As New SqliteCommand(Vertaal(CommandText, _connection.DatumKolommen, n), _connection.Sqlite)
            cmd.CommandTimeout = CommandTimeout
            For i = 1 To n
                ' A ? with no matching parameter is bound to NULL, where Jet fails with a
                ' missing-parameter error; surplus parameters are ignored.
                Dim v As Object = If(i <= _parameters.Count, _parameters(i - 1).Value, Nothing)
                If v Is Nothing Then
                    v = DBNull.Value
                ElseIf TypeOf v Is Date Then
                    v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                End If
                cmd.Parameters.AddWithValue("@p" & i, v)
            Next
            Return cmd
        End Function

        Private Shared ReadOnly TopN As New Regex("^\s*select\s+top\s+(\d+)\s+", RegexOptions.IgnoreCase)
        Private Shared ReadOnly RightStart As New Regex("\Gright\s*\(", RegexOptions.IgnoreCase)
        Private Shared ReadOnly KaalGetal As New Regex("\G\s*(>=|<=|<>|=|<|>)\s*-?\d+(\.\d+)?(?![\w.'])")

        ''' <summary>
        ''' Jet SQL to SQLite SQL; n counts the ? parameters, which become @p1, @p2, ...
        ''' </summary>
        Friend Shared Function Vertaal(ByVal sql As String, ByVal datumKolommen As ICollection(Of String), ByRef n As Integer) As String
            Dim limiet As String = ""
            Dim m = TopN.Match(sql)
            ' LIMIT gives exactly n rows, where Jet's TOP n also returns rows tied with the last
            ' one in the ORDER BY.
            If m.Success Then
                limiet = " LIMIT " & m.Groups(1).Value
                sql = "SELECT " & sql.Substring(m.Length)
            End If
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            While i < sql.Length
                Dim c = sql(i)
                If c = "'"c Then
                    Dim j = EindeTekst(sql, i)
                    sb.Append(sql, i, j - i)
                    i = j
                ElseIf c = "?"c Then
                    n += 1
                    sb.Append("@p" & n)
                    i += 1
                ElseIf (i = 0 OrElse Not (Char.IsLetterOrDigit(sql(i - 1)) OrElse sql(i - 1) = "_"c)) AndAlso RightStart.IsMatch(sql, i) Then
                    Dim open = sql.IndexOf("("c, i)
                    Dim sluit = Sluitend(sql, open)
                    Dim binnen = sql.Substring(open + 1, sluit - open - 1)
                    Dim komma = LaatsteKomma(binnen)
                    Dim arg = binnen.Substring(0, komma).Trim()
                    Dim lengte = binnen.Substring(komma + 1).Trim()
                    Dim kolom = arg.Split("."c).Last().Trim("["c, "]"c, """"c)
                    Dim x = Vertaal(arg, datumKolommen, n)
                    ' Dates become dd-mm-yyyy whatever the culture and without the time, where Jet
                    ' uses the regional date settings.
                    If datumKolommen.Contains(kolom) Then x = "strftime('%d-%m-%Y', " & x & ")"
                    ' For a length of 0, substr(x, 0) gives the whole text, where Jet's RIGHT
                    ' gives an empty string.
                    Dim uitdr = "substr(" & x & ", -(" & Vertaal(lengte, datumKolommen, n) & "))"
                    i = sluit + 1
                    ' Jet compares the text with a bare number as numbers.
                    If KaalGetal.IsMatch(sql, i) Then uitdr = "CAST(" & uitdr & " AS NUMERIC)"
                    sb.Append(uitdr)
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString().TrimEnd().TrimEnd(";"c) & limiet
        End Function

        ' Index just past the literal that starts at i ('' inside is a quote).
        Private Shared Function EindeTekst(ByVal s As String, ByVal i As Integer) As Integer
            Dim j = i + 1
            While j < s.Length
                If s(j) = "'"c Then
                    If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then
                        j += 2
                        Continue While
                    End If
                    Return j + 1
                End If
                j += 1
            End While
            Return s.Length
        End Function

        Private Shared Function Sluitend(ByVal s As String, ByVal open As Integer) As Integer
            Dim diepte = 0
            Dim j = open
            While j < s.Length
                If s(j) = "'"c Then
                    j = EindeTekst(s, j)
                    Continue While
                End If
                If s(j) = "("c Then diepte += 1
                If s(j) = ")"c Then
                    diepte -= 1
                    If diepte = 0 Then Return j
                End If
                j += 1
            End While
            Throw New ArgumentException("Ontbrekend haakje in: " & s)
        End Function

        Private Shared Function LaatsteKomma(ByVal s As String) As Integer
            Dim diepte = 0, laatste = -1, j = 0
            While j < s.Length
                If s(j) = "'"c Then
                    j = EindeTekst(s, j)
                    Continue While
                End If
                If s(j) = "("c Then diepte += 1
                If s(j) = ")"c Then diepte -= 1
                If s(j) = ","c AndAlso diepte = 0 Then laatste = j
                j += 1
            End While
            If laatste < 0 Then Throw New ArgumentException("RIGHT heeft twee argumenten: " & s)
            Return laatste
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' DbType stays Object whatever Value holds, where the real OleDbParameter infers it from
        ''' the value's type.
        ''' </summary>
        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _lijst As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            _lijst.Add(p)
            Return p
        End Function

        Public Shadows Default Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _lijst(index)
            End Get
            Set(value As OleDbParameter)
                _lijst(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _lijst.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _lijst
            End Get
        End Property

        Public Overrides Function Add(value As Object) As Integer
            ' Nothing and a parameter already in another collection are accepted here; the real
            ' collection throws for both.
            _lijst.Add(CType(value, OleDbParameter))
            Return _lijst.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _lijst.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _lijst.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_lijst, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _lijst.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _lijst.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _lijst.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _lijst.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _lijst.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _lijst.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            ' An unknown name gives -1, so List.RemoveAt throws ArgumentOutOfRangeException, where
            ' the real collection throws IndexOutOfRangeException.
            _lijst.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _lijst(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _lijst(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _lijst(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _lijst(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class
End Namespace
