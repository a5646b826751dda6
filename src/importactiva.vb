' Lets the user pick an .xls workbook, reads its worksheet names through the Jet OLE DB provider,
' and accepts the import only when the first listed sheet is "import$". Loading the form opens the
' file picker at once. A chosen path is stored in excelpath and the sheet names in wbnaam, which
' BTimport_Click checks before copying the first name into sheetname and closing with OK. A
' cancelled pick shows F_syrinex_dialog and clears excelpath.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.Common
Imports Microsoft.Office.Interop
Imports mitaro.JRO
Public Class importactiva

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sheet names from the last picked workbook, or Nothing when reading it failed.
    ''' </summary>
    Friend wbnaam() As String

    Private Sub BTexcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTexcel.Click
        Call kiesexcel()
    End Sub
    Private Sub BTimport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTimport.Click
        ' Jet lists worksheets with a trailing "$", so a sheet named import appears as "import$".
        ' The excelpath test matters because cancelling a later pick clears excelpath but keeps
        ' the old wbnaam.
        If wbnaam IsNot Nothing AndAlso wbnaam.Length > 0 AndAlso wbnaam(0) = "import$" And excelpath <> "" Then
            sheetname = wbnaam(0)
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            F_syrinex_dialog.Text = "Importeren"
            F_syrinex_dialog.label1.Text = "Geen (geldig) excel bestand geselecteerd "
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Label1.Text = "Open te converteren excel bestand"
            excelpath = ""
        End If
    End Sub

    ''' <summary>
    ''' The return type is not declared, so the result is an Object. It holds a String array with
    ''' one entry per schema row, or Nothing.
    ''' </summary>
    Private Function GetExcelSheetNames(ByVal excelFile As String)
        Dim objConn As OleDb.OleDbConnection = Nothing
        Dim dt As DataTable = Nothing

        Try
            'Connection String. Change the excel file to the file you
            ' will search.
            Dim connString As String = _
              "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
              excelFile & ";Extended Properties=Excel 8.0;"
            'Create connection object by using the preceding connection string.
            objConn = New OleDb.OleDbConnection(connString)
            'Open connection with the database.
            objConn.Open()
            'Get the data table containg the schema guid.
            dt = objConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, _
                                                   New Object() {Nothing, _
                                                       Nothing, Nothing, "TABLE"})

            If dt Is Nothing Then
                Return Nothing
            End If

            ' One slot per row, so a workbook with no tables gives a zero-length array, which
            ' callers reject just like Nothing.
            Dim excelSheets(dt.Rows.Count - 1) As String
            Dim i As Integer = 0

            ' Add the sheet name to the string array.
            For Each row As DataRow In dt.Rows
                excelSheets(i) = row("TABLE_NAME").ToString()
                i += 1
            Next

            'Return an array of sheet names.
            Return excelSheets

        Catch ex As Exception
            ' Any exception while opening or reading yields Nothing. The Finally block still
            ' closes and disposes the connection.
            Return Nothing
        Finally
            ' Clean up.
            If objConn IsNot Nothing Then
                objConn.Close()
                objConn.Dispose()
            End If
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Success fills excelpath and wbnaam and shows the first sheet. Cancelling resets the label
    ''' and excelpath but keeps wbnaam.
    ''' </summary>
    Private Sub kiesexcel()
        Dim str As String = ""
        'add name of file to open dialog
        OFD1.FileName = Nothing
        OFD1.Filter = "excel bestand *.xls|*.xls"
        OFD1.Title = "Selecteer een excel bestand"

        If OFD1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Label1.Text = "Exel sheet : " & OFD1.FileName
            excelpath = OFD1.FileName
            wbnaam = GetExcelSheetNames(OFD1.FileName)
            If wbnaam IsNot Nothing AndAlso wbnaam.Length > 0 Then
                Label2.Text = "Werkblad : " & wbnaam(0).ToString
            End If
        Else
            F_syrinex_dialog.Text = "Importeren"
            F_syrinex_dialog.label1.Text = "Geen (geldig) excel bestand geselecteerd "
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Label1.Text = "Open te converteren excel bestand"
            excelpath = ""
        End If
    End Sub
    Private Sub importactiva_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                'activate help
                Try
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A23")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

    Private Sub menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Making the minimum and maximum equal to the current size stops the user from resizing
        ' the form.
        MinimumSize = Size
        MaximumSize = Size

        ' Cleared before the picker opens, so a cancelled first pick leaves no path behind.
        excelpath = Nothing
        Call kiesexcel()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 so the help branch of importactiva_KeyDown runs, rather than opening the help
        ' page a second way.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub
End Class
