Imports System.Data.OleDb

''' <summary>
''' The typed DataSet of a register (las.template), as the forms F_activa, F_verw_desinv, splits and
''' BijzAfw_edit bind it: the tables activa, NAW, Woz and activa_groep with the columns of the
''' register in the register's order, so that index reads such as Item(29) (ingebruik_c) hold.
''' The table adapters that fill and save them are in lasDataSetTableAdapters below.
''' </summary>
<Global.System.ComponentModel.DesignerCategory("code"), Global.System.ComponentModel.ToolboxItem(True)>
Partial Public Class lasDataSet
    Inherits Global.System.Data.DataSet

    Private tableactiva As activaDataTable
    Private tableNAW As NAWDataTable
    Private tableWoz As WozDataTable
    Private tableactiva_groep As activa_groepDataTable

    Public Sub New()
        MyBase.New()
        BeginInit()
        InitClass()
        EndInit()
    End Sub

    <Global.System.ComponentModel.Browsable(False)>
    Public ReadOnly Property activa() As activaDataTable
        Get
            Return tableactiva
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    Public ReadOnly Property NAW() As NAWDataTable
        Get
            Return tableNAW
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Woz() As WozDataTable
        Get
            Return tableWoz
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)>
    Public ReadOnly Property activa_groep() As activa_groepDataTable
        Get
            Return tableactiva_groep
        End Get
    End Property

    Private Sub InitClass()
        DataSetName = "lasDataSet"
        EnforceConstraints = True
        tableactiva = New activaDataTable()
        Tables.Add(tableactiva)
        tableNAW = New NAWDataTable()
        Tables.Add(tableNAW)
        tableWoz = New WozDataTable()
        Tables.Add(tableWoz)
        tableactiva_groep = New activa_groepDataTable()
        Tables.Add(tableactiva_groep)
    End Sub

    ''' <summary>
    ''' The autonumber key: new rows count down from -1 until the database gives them their id.
    ''' </summary>
    Private Shared Sub Sleutel(ByVal tabel As DataTable, ByVal naam As String)
        Dim kolom As DataColumn = tabel.Columns.Add(naam, GetType(Integer))
        kolom.AutoIncrement = True
        kolom.AutoIncrementSeed = -1
        kolom.AutoIncrementStep = -1
        kolom.AllowDBNull = False
        kolom.Unique = True
        tabel.PrimaryKey = New DataColumn() {kolom}
    End Sub

    Partial Public Class activaDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("activa")
            ' Each table keeps the program's culture when the forms set the DataSet's Locale to
            ' en-US: the code writes day-first date text into bound date cells (BijzAfw_edit).
            Locale = Global.System.Globalization.CultureInfo.CurrentCulture
            BeginInit()
            InitClass()
            EndInit()
        End Sub

        Public Function NewactivaRow() As activaRow
            Return CType(NewRow(), activaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New activaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(activaRow)
        End Function

        Private Sub InitClass()
            ' 0 to 29 in the order of F_activa's grid columns, then the four columns F_activa_Load
            ' adds (30 to 33). groep, gebouw and investering are written as init_view's Sort names
            ' them: Mono's BindingSource matches sort names by their exact case.
            Sleutel(Me, "id")
            Columns.Add("gb_gw", GetType(String))
            Columns.Add("groep", GetType(String))
            Columns.Add("Middel", GetType(String))
            Columns.Add("gebouw", GetType(Integer))
            Columns.Add("investering", GetType(Date))
            Columns.Add("Ingebruik", GetType(Date))
            Columns.Add("Aanschaf", GetType(Double))
            Columns.Add("Afschperc", GetType(Double))
            Columns.Add("syrinex_p_c", GetType(Double))
            Columns.Add("Herinvres", GetType(Double))
            Columns.Add("Restwrd", GetType(Double))
            Columns.Add("rw_c", GetType(Double))
            Columns.Add("Dd_desinvest", GetType(String))
            Columns.Add("Bedragdesinv", GetType(Double))
            Columns.Add("filter", GetType(String))
            Columns.Add("cum_syrinex", GetType(Double))
            Columns.Add("cum_syrinex_c", GetType(Double))
            Columns.Add("syrinex", GetType(Double))
            Columns.Add("syrinex_c", GetType(Double))
            Columns.Add("syrinex_bak", GetType(Double))
            Columns.Add("syrinex_bak_c", GetType(Double))
            Columns.Add("afsperc_nw", GetType(Double))
            Columns.Add("bw31122006", GetType(Double))
            Columns.Add("woz_cor", GetType(Double))
            Columns.Add("fc", GetType(String))
            Columns.Add("wozwaarde", GetType(Double))
            Columns.Add("ondergrond", GetType(Integer))
            Columns.Add("belegging", GetType(String))
            Columns.Add("ingebruik_c", GetType(Date))
            Columns.Add("aantekening", GetType(String))
            Columns.Add("factuur", GetType(String))
            Columns.Add("kenmerk1", GetType(String))
            Columns.Add("kenmerk2", GetType(String))
        End Sub
    End Class

    Partial Public Class activaRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class NAWDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("NAW")
            Locale = Global.System.Globalization.CultureInfo.CurrentCulture
            BeginInit()
            InitClass()
            EndInit()
        End Sub

        Private Sub InitClass()
            ' The columns of the NAW grids, in their order (Cells(7) is jaar, Cells(9) vj_jaar).
            Sleutel(Me, "Id")
            Columns.Add("Nummer", GetType(Integer))
            Columns.Add("vlgnr", GetType(Integer))
            Columns.Add("Naam", GetType(String))
            Columns.Add("Adres", GetType(String))
            Columns.Add("Postcode", GetType(String))
            Columns.Add("Woonplaats", GetType(String))
            Columns.Add("jaar", GetType(String))
            Columns.Add("afsdatum", GetType(String))
            Columns.Add("vj_jaar", GetType(String))
            Columns.Add("commercieel", GetType(String))
        End Sub
    End Class

    Partial Public Class WozDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Woz")
            Locale = Global.System.Globalization.CultureInfo.CurrentCulture
            BeginInit()
            InitClass()
            EndInit()
        End Sub

        Private Sub InitClass()
            Sleutel(Me, "id")
            Columns.Add("Middel", GetType(Integer))
            Columns.Add("woz", GetType(Double))
            Columns.Add("jaar", GetType(String))
            Columns.Add("eigengebruik", GetType(String))
            Columns.Add("Waarde_grond", GetType(Integer))
        End Sub
    End Class

    Partial Public Class activa_groepDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("activa_groep")
            Locale = Global.System.Globalization.CultureInfo.CurrentCulture
            BeginInit()
            InitClass()
            EndInit()
        End Sub

        Private Sub InitClass()
            Sleutel(Me, "id")
            Columns.Add("groep", GetType(String))
        End Sub
    End Class
End Class

Namespace lasDataSetTableAdapters

    ''' <summary>
    ''' What the four table adapters share. Each call opens cnnString as it is at that moment (it
    ''' changes when another register opens). Update writes the changed rows by their key alone: the
    ''' code changes some columns by SQL while the bound rows still hold older values, so no other
    ''' column may take part in finding the row.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategory("code")>
    Public MustInherit Class lasTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _commandCollection() As OleDbCommand
        Private _clearBeforeFill As Boolean = True
        Private ReadOnly selects() As String

        Protected Sub New(ByVal ParamArray selects() As String)
            Me.selects = selects
        End Sub

        Public Property ClearBeforeFill() As Boolean
            Get
                Return _clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                _clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' The adapter's queries; (0) is the one Fill runs.
        ''' </summary>
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                If _commandCollection Is Nothing Then
                    _commandCollection = selects.Select(Function(s) New OleDbCommand() With {.CommandText = s}).ToArray()
                End If
                Return _commandCollection
            End Get
        End Property

        ''' <summary>
        ''' Fills dataTable with the query sql, whose ? take waarden in their order.
        ''' </summary>
        Protected Function Vul(ByVal dataTable As DataTable, ByVal sql As String, ByVal ParamArray waarden() As Object) As Integer
            Using cnn As New OleDbConnection(cnnString)
                Dim cmd As New OleDbCommand(sql, cnn)
                For i As Integer = 0 To waarden.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, waarden(i))
                Next
                Using adapter As New OleDbDataAdapter(cmd)
                    If ClearBeforeFill Then dataTable.Clear()
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Inserts the added rows, updates the changed ones and deletes the deleted ones, each by
        ''' the table's key, and accepts each row once it is written. An update writes only the
        ''' columns whose value changed in the row, so what the code wrote by SQL meanwhile stays.
        ''' </summary>
        Protected Function Bijwerken(ByVal dataTable As DataTable) As Integer
            Dim tabel As String = dataTable.TableName
            Dim sleutel As String = dataTable.PrimaryKey(0).ColumnName
            Dim velden() As String = (From k As DataColumn In dataTable.Columns
                                      Where k.ColumnName <> sleutel Select k.ColumnName).ToArray()
            Dim rijen() As DataRow = (From r As DataRow In dataTable.Rows
                                      Where r.RowState = DataRowState.Added OrElse r.RowState = DataRowState.Modified _
                                        OrElse r.RowState = DataRowState.Deleted).ToArray()
            Dim aantal As Integer = 0
            If rijen.Length = 0 Then Return 0

            Using cnn As New OleDbConnection(cnnString)
                cnn.Open()
                For Each rij As DataRow In rijen
                    Dim cmd As OleDbCommand
                    Select Case rij.RowState
                        Case DataRowState.Added
                            cmd = New OleDbCommand("INSERT INTO " & tabel & " (" & String.Join(", ", velden) & ") VALUES (" _
                                                   & String.Join(", ", velden.Select(Function(v) "?")) & ")", cnn)
                            For Each veld As String In velden
                                cmd.Parameters.AddWithValue(veld, rij(veld))
                            Next
                        Case DataRowState.Modified
                            Dim gewijzigd() As String = velden.Where(Function(v) Not Object.Equals(rij(v), rij(v, DataRowVersion.Original))).ToArray()
                            If gewijzigd.Length = 0 Then rij.AcceptChanges() : Continue For
                            cmd = New OleDbCommand("UPDATE " & tabel & " SET " & String.Join(", ", gewijzigd.Select(Function(v) v & " = ?")) _
                                                   & " WHERE " & sleutel & " = ?", cnn)
                            For Each veld As String In gewijzigd
                                cmd.Parameters.AddWithValue(veld, rij(veld))
                            Next
                            cmd.Parameters.AddWithValue(sleutel, rij(sleutel, DataRowVersion.Original))
                        Case Else
                            cmd = New OleDbCommand("DELETE FROM " & tabel & " WHERE " & sleutel & " = ?", cnn)
                            cmd.Parameters.AddWithValue(sleutel, rij(sleutel, DataRowVersion.Original))
                    End Select
                    aantal += cmd.ExecuteNonQuery()
                    rij.AcceptChanges()
                Next
                cnn.Close()
            End Using
            Return aantal
        End Function
    End Class

    Partial Public Class activaTableAdapter
        Inherits lasTableAdapter

        Public Sub New()
            MyBase.New("SELECT * FROM activa",
                        "SELECT * FROM activa WHERE (Dd_desinvest <> '') AND (RIGHT(Dd_desinvest, 4) <= ?)")
        End Sub

        ''' <summary>
        ''' The adapter's queries, so the code can reset (0) after FillByWhere put its SQL there.
        ''' </summary>
        Public ReadOnly Property SelectCommand() As OleDbCommand()
            Get
                Return CommandCollection
            End Get
        End Property

        Public Overridable Function Fill(ByVal dataTable As lasDataSet.activaDataTable) As Integer
            Return Vul(dataTable, CommandCollection(0).CommandText)
        End Function

        ''' <summary>
        ''' Fills with the whole query sql, which becomes the text of SelectCommand(0).
        ''' </summary>
        Public Overridable Function FillByWhere(ByVal dataTable As lasDataSet.activaDataTable, ByVal sql As String) As Integer
            CommandCollection(0).CommandText = sql
            Return Vul(dataTable, sql)
        End Function

        ''' <summary>
        ''' The disposed assets whose disposal date (day-first text ending in the year) lies in year
        ''' jaar or before.
        ''' </summary>
        Public Overridable Function FillBy_verw_desinv(ByVal dataTable As lasDataSet.activaDataTable, ByVal jaar As String) As Integer
            Return Vul(dataTable, CommandCollection(1).CommandText, jaar)
        End Function

        Public Overridable Function Update(ByVal dataTable As lasDataSet.activaDataTable) As Integer
            Return Bijwerken(dataTable)
        End Function
    End Class

    Partial Public Class NAWTableAdapter
        Inherits lasTableAdapter

        Public Sub New()
            MyBase.New("SELECT Id, Nummer, vlgnr, Naam, Adres, Postcode, Woonplaats, jaar, afsdatum, vj_jaar, commercieel FROM NAW")
        End Sub

        Public Overridable Function Fill(ByVal dataTable As lasDataSet.NAWDataTable) As Integer
            Return Vul(dataTable, CommandCollection(0).CommandText)
        End Function

        Public Overridable Function Update(ByVal dataTable As lasDataSet.NAWDataTable) As Integer
            Return Bijwerken(dataTable)
        End Function
    End Class

    Partial Public Class WozTableAdapter
        Inherits lasTableAdapter

        Public Sub New()
            MyBase.New("SELECT id, Middel, woz, jaar, eigengebruik, Waarde_grond FROM Woz")
        End Sub

        Public Overridable Function Fill(ByVal dataTable As lasDataSet.WozDataTable) As Integer
            Return Vul(dataTable, CommandCollection(0).CommandText)
        End Function

        Public Overridable Function Update(ByVal dataTable As lasDataSet.WozDataTable) As Integer
            Return Bijwerken(dataTable)
        End Function
    End Class

    Partial Public Class activa_groepTableAdapter
        Inherits lasTableAdapter

        Public Sub New()
            MyBase.New("SELECT id, groep FROM activa_groep")
        End Sub

        Public Overridable Function Fill(ByVal dataTable As lasDataSet.activa_groepDataTable) As Integer
            Return Vul(dataTable, CommandCollection(0).CommandText)
        End Function

        Public Overridable Function Update(ByVal dataTable As lasDataSet.activa_groepDataTable) As Integer
            Return Bijwerken(dataTable)
        End Function
    End Class
End Namespace
