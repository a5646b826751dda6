' A form that edits one record of the edoc table. On load it takes the asset id and a label text
' from F_activa's selected grid row, and the description and file name from Factuur's selected
' row. The user may browse for a new file. OK then loads the edoc row matching Factuur's current
' ID, overwrites its asset number, description and file name, adds the file's bytes only when one
' was picked, writes the row back and closes.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class factuuredit

    ''' <summary>
    ''' Holds only the file name without its folder. init fills it from the grid, and browsing
    ''' replaces it.
    ''' </summary>
    Friend bestandsnaam As String
    Friend ipos As Integer
    Friend activumid As Integer
    Dim ofd As New OpenFileDialog()

    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Me.Close()

    End Sub

    Private Sub BTblader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTblader.Click
        With ofd
            .Title = "Selecteer een document"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If .ShowDialog() = DialogResult.OK Then
                ' The full path stays in ofd.FileName, which the save step reads again.
                bestandsnaam = IO.Path.GetFileName(.FileName)


                TextBox2.Text = bestandsnaam

            End If
        End With

    End Sub

    Private Sub BTok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTok.Click

        ' Saving with no file name is refused before anything touches the database.
        If String.IsNullOrEmpty(TextBox2.Text) = True Then
            With F_syrinex_dialog
                .Text = "Bestand"
                .label1.Text = "Geen bestand gekozen...."
                .TS_annuleren.Visible = False
                .TS_ok.Visible = True
                .ShowDialog()
            End With
            Exit Sub
        End If

        Dim ds As DataSet
        Dim builder As OleDbCommandBuilder
        Dim adapter As OleDbDataAdapter

        Dim selectCommand As New OleDbCommand("select ID, activumnr, beschrijving, bestandsnaam, bestand from edoc where id = ?", New OleDbConnection(cnnString))
        ' Column 0 of Factuur's current row is the edoc ID. Rows(0) below requires this query to
        ' return that row.
        selectCommand.Parameters.AddWithValue("@id", Factuur.DGV.CurrentRow.Cells(0).Value)
        adapter = New OleDbDataAdapter(selectCommand)

        ds = New DataSet

        ' The builder derives the UPDATE from this SELECT, so adapter.Update can write the edited
        ' row back.
        builder = New OleDb.OleDbCommandBuilder(adapter)
        adapter.Fill(ds, "edoc")


        ds.Tables("edoc").Rows(0)("activumnr") = activumid
        ds.Tables("edoc").Rows(0)("beschrijving") = TextBox1.Text
        ds.Tables("edoc").Rows(0)("bestandsnaam") = bestandsnaam


        ' When no file was browsed, the stored bytes in bestand are left as they are.
        If ofd.FileName <> "" Then
            Dim fil As FileStream
            fil = New FileStream(ofd.FileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim bin As BinaryReader
            bin = New BinaryReader(fil)
            Dim arrBinary As Byte()
            arrBinary = bin.ReadBytes(bin.BaseStream.Length)
            bin.Close()
            fil.Close()


            ds.Tables("edoc").Rows(0)("bestand") = arrBinary
        End If
        adapter.Update(ds, "edoc")


        With F_syrinex_dialog
            .Text = "Opslaan bestand"
            .label1.Text = "Bestand is opgeslagen."
            .TS_annuleren.Visible = False
            .TS_ok.Visible = True
            .ShowDialog()
        End With

        ds.Dispose()
        adapter.Dispose()
        builder.Dispose()
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub factuuredit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both grids must have a current row when the form opens.
        activumid = F_activa.adgv.CurrentRow.Cells(0).Value

        Me.Label1.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        init()
    End Sub
    Private Sub init()

        Me.TextBox1.Text = Factuur.DGV.CurrentRow.Cells(2).Value.ToString
        Me.TextBox2.Text = Factuur.DGV.CurrentRow.Cells(3).Value.ToString

        bestandsnaam = Me.TextBox2.Text


    End Sub
End Class
