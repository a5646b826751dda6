' Stand-in for the Jet OLE DB provider (System.Data.OleDb): the data reader. It holds the whole
' result of an SQLite query with the values as Jet gives them: by the declared column type
' INTEGER as Integer, DOUBLE as Double, DATETIME as Date, BLOB as Byte(), text as String.
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _namen As New List(Of String)
        Private ReadOnly _typen As New List(Of Type)
        Private ReadOnly _rijen As New List(Of Object())
        Private _positie As Integer = -1
        Private _gesloten As Boolean
        Private ReadOnly _aangepast As Integer

        Friend Sub New(ByVal sr As SqliteDataReader)
            _aangepast = sr.RecordsAffected
            Dim gedeclareerd As New List(Of String)
            For i = 0 To sr.FieldCount - 1
                _namen.Add(sr.GetName(i))
                gedeclareerd.Add(If(sr.GetDataTypeName(i), "").ToUpperInvariant())
                _typen.Add(JetType(gedeclareerd(i)))
            Next
            ' All rows are read into memory here, whereas the real reader fetches them as Read
            ' moves on.
            While sr.Read()
                Dim rij(sr.FieldCount - 1) As Object
                For i = 0 To sr.FieldCount - 1
                    rij(i) = Waarde(sr, i, _typen(i))
                Next
                _rijen.Add(rij)
            End While
            ' A column without a declared type (an expression) takes the type of its values.
            For i = 0 To _typen.Count - 1
                If _typen(i) Is Nothing Then
                    Dim kol = i
                    Dim eerste = _rijen.Select(Function(r) r(kol)).FirstOrDefault(Function(v) Not Convert.IsDBNull(v))
                    _typen(i) = If(eerste Is Nothing, GetType(String), eerste.GetType())
                End If
            Next
        End Sub

        Private Shared Function JetType(ByVal t As String) As Type
            If t = "" Then Return Nothing
            If t.Contains("INT") OrElse t.Contains("COUNTER") Then Return GetType(Integer)
            If t.Contains("BIT") OrElse t.Contains("BOOL") OrElse t.Contains("YESNO") Then Return GetType(Boolean)
            If t.Contains("CHAR") OrElse t.Contains("TEXT") OrElse t.Contains("MEMO") OrElse t.Contains("CLOB") Then Return GetType(String)
            If t.Contains("BLOB") OrElse t.Contains("BINARY") OrElse t.Contains("IMAGE") OrElse t.Contains("OLE") Then Return GetType(Byte())
            If t.Contains("DATE") OrElse t.Contains("TIME") Then Return GetType(Date)
            ' SINGLE, CURRENCY, MONEY, DECIMAL and NUMERIC all give Double, where Jet gives Single
            ' or Decimal; SMALLINT matches INT and gives Integer, not Int16.
            If t.Contains("REAL") OrElse t.Contains("FLOA") OrElse t.Contains("DOUB") OrElse t.Contains("NUM") OrElse
               t.Contains("DEC") OrElse t.Contains("CURR") OrElse t.Contains("MONEY") OrElse t.Contains("SINGLE") Then Return GetType(Double)
            Return GetType(String)
        End Function

        ' The stored value as the type the column is declared with (Nothing: as stored, with
        ' whole numbers as Integer where they fit). A value that does not fit is left as stored;
        ' date text that is not a date reads as DBNull.
        Private Shared Function Waarde(ByVal sr As SqliteDataReader, ByVal i As Integer, ByVal doel As Type) As Object
            If sr.IsDBNull(i) Then Return DBNull.Value
            Dim v As Object
            Try
                v = sr.GetValue(i)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                v = sr.GetString(i)
            End Try
            If doel Is Nothing Then
                If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
                Return v
            End If
            If doel Is GetType(Date) Then
                If TypeOf v Is Date Then Return v
                Dim d As Date
                Dim tekst = Convert.ToString(v, CultureInfo.InvariantCulture)
                If Text.RegularExpressions.Regex.IsMatch(tekst, "^\d{4}-\d{2}-\d{2}") Then
                    If Date.TryParse(tekst, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                ElseIf Date.TryParse(tekst, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                    Return d
                End If
                Return DBNull.Value
            End If
            If v.GetType() Is doel Then Return v
            Try
                Return Convert.ChangeType(v, doel, CultureInfo.InvariantCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return v
            End Try
        End Function

        Public Overrides Function Read() As Boolean
            If _positie < _rijen.Count Then _positie += 1
            Return _positie < _rijen.Count
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            ' Before the first Read or after the last row this throws ArgumentOutOfRangeException
            ' from the list, whereas the real reader throws InvalidOperationException.
            Return _rijen(_positie)(ordinal)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n = Math.Min(values.Length, _namen.Count)
            Array.Copy(_rijen(_positie), values, n)
            Return n
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetString(ordinal As Integer) As String
            ' The typed getters convert the value, so GetString on a number or GetInt32 on a
            ' Double succeeds, whereas the real reader throws InvalidCastException.
            Return CStr(GetValue(ordinal))
        End Function

        ''' <summary>
        ''' Only sets the flag, so Read and GetValue still work afterwards, whereas the real reader
        ''' throws InvalidOperationException once closed.
        ''' </summary>
        Public Overrides Sub Close()
            _gesloten = True
        End Sub

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _gesloten
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _namen.Count
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rijen.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _aangepast
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _namen(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim i = _namen.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _typen(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            ' Gives the .NET type name, such as Int32, whereas the real reader gives the OLE DB
            ' name, such as DBTYPE_I4.
            Return _typen(ordinal).Name
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return Convert.IsDBNull(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>
        ''' Only five columns, with size -1 and nulls always allowed; the real schema table has many
        ''' more, such as IsKey.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim dt As New DataTable("SchemaTable")
            dt.Columns.Add("ColumnName", GetType(String))
            dt.Columns.Add("ColumnOrdinal", GetType(Integer))
            dt.Columns.Add("ColumnSize", GetType(Integer))
            dt.Columns.Add("DataType", GetType(Type))
            dt.Columns.Add("AllowDBNull", GetType(Boolean))
            For i = 0 To _namen.Count - 1
                dt.Rows.Add(_namen(i), i, -1, _typen(i), True)
            Next
            Return dt
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Dim b = CType(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Dim s = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function
    End Class
End Namespace
