' Stand-in for the Jet OLE DB provider (System.Data.OleDb): the data adapter (Fill and Update come
' from DbDataAdapter) and the command builder, which makes the INSERT and the UPDATE by key of the
' one table that the adapter's SELECT reads.
Imports System.Data.Common
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Friend Bouwer As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        ' Without its own INSERT or UPDATE the adapter takes the command builder's, with the row's
        ' values.
        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            If value.Command Is Nothing AndAlso Bouwer IsNot Nothing Then
                value.Command = Bouwer.Commando(value.StatementType)
                For Each p As OleDbParameter In value.Command.Parameters
                    p.Value = value.Row(p.SourceColumn, p.SourceVersion)
                Next
            End If
            MyBase.OnRowUpdating(value)
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Inherits ComponentModel.Component

        Private ReadOnly _adapter As OleDbDataAdapter
        Private _insert, _update As OleDbCommand

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            _adapter = adapter
            adapter.Bouwer = Me
        End Sub

        ''' <summary>
        ''' Only INSERT and UPDATE are built here, and a DELETE row update throws
        ''' NotSupportedException, whereas the real OleDbCommandBuilder also generates a DELETE
        ''' command.
        ''' </summary>
        Friend Function Commando(ByVal soort As StatementType) As OleDbCommand
            If _insert Is Nothing Then Maak()
            Select Case soort
                Case StatementType.Insert
                    Return _insert
                Case StatementType.Update
                    Return _update
            End Select
            Throw New NotSupportedException("Geen opdracht voor " & soort.ToString())
        End Function

        ' The table and columns come from the SELECT; the key (and whether it numbers itself)
        ' from the table.
        Private Sub Maak()
            Dim sel = _adapter.SelectCommand
            Dim m = Regex.Match(sel.CommandText, "^\s*select\s+(.*?)\s+from\s+\[?(\w+)\]?", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Throw New InvalidOperationException("Geen tabel in: " & sel.CommandText)
            Dim tabel = m.Groups(2).Value
            Dim kolommen As New List(Of String)
            Dim sleutel As String = Nothing
            Dim zelfNummerend As Boolean = False
            Using cnn As New OleDbConnection(sel.Connection.ConnectionString)
                cnn.Open()
                Using cmd = New Mono.Data.Sqlite.SqliteCommand("SELECT name, pk, upper(type) FROM pragma_table_info(@t) ORDER BY cid", cnn.Sqlite)
                    cmd.Parameters.AddWithValue("@t", tabel)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            kolommen.Add(r.GetString(0))
                            If r.GetInt64(1) = 1 Then
                                sleutel = r.GetString(0)
                                zelfNummerend = r.GetString(2) = "INTEGER"
                            End If
                        End While
                    End Using
                End Using
            End Using
            ' A table without a primary key stops even the INSERT here, whereas the real builder
            ' can still build an INSERT without one.
            If sleutel Is Nothing Then Throw New InvalidOperationException("Tabel " & tabel & " heeft geen sleutel.")
            If m.Groups(1).Value.Trim() <> "*" Then
                Dim gekozen = m.Groups(1).Value.Split(","c).Select(Function(k) k.Trim().Trim("["c, "]"c)).ToList()
                kolommen = kolommen.Where(Function(k) gekozen.Contains(k, StringComparer.OrdinalIgnoreCase)).ToList()
            End If
            Dim invoeg = kolommen.Where(Function(k) Not (zelfNummerend AndAlso k.Equals(sleutel, StringComparison.OrdinalIgnoreCase))).ToList()
            Dim wijzig = kolommen.Where(Function(k) Not k.Equals(sleutel, StringComparison.OrdinalIgnoreCase)).ToList()

            _insert = New OleDbCommand("INSERT INTO " & tabel & " (" & String.Join(", ", invoeg) & ") VALUES (" &
                                       String.Join(", ", invoeg.Select(Function(k) "?")) & ")", sel.Connection)
            For Each k In invoeg
                _insert.Parameters.Add(New OleDbParameter(k, Nothing) With {.SourceColumn = k})
            Next
            ' The WHERE clause compares only the key, so a change made meanwhile by someone else
            ' is overwritten without a concurrency error, whereas the real builder by default
            ' compares every searchable original value.
            _update = New OleDbCommand("UPDATE " & tabel & " SET " & String.Join(", ", wijzig.Select(Function(k) k & " = ?")) &
                                       " WHERE " & sleutel & " = ?", sel.Connection)
            For Each k In wijzig
                _update.Parameters.Add(New OleDbParameter(k, Nothing) With {.SourceColumn = k})
            Next
            _update.Parameters.Add(New OleDbParameter("Original_" & sleutel, Nothing) With {.SourceColumn = sleutel, .SourceVersion = DataRowVersion.Original})
        End Sub
    End Class
End Namespace
