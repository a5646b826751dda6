' Attaches a file from disk to an asset record as a new row in the edoc table. On load the form
' takes the asset ID and a label from the selected row of F_activa.adgv. The browse button keeps
' the chosen path in the shared ofd. OK then reads that whole file into bytes and inserts them
' with the description, file name and ID. The outcome is reported through F_syrinex_dialog and the
' form's DialogResult.
Imports System.Data.OleDb
Imports System.IO
Public Class FactuurAdd

    Friend bestandsnaam As String
    Friend ipos As Integer
    Friend activumid As Integer
    ''' <summary>
    ''' Kept at class level so BTok_Click can reopen the full path picked in BTblader_Click.
    ''' </summary>
    Dim ofd As New OpenFileDialog

    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub BTblader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTblader.Click
        Me.ofd.Title = "Selecteer een document"
        Me.ofd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If Me.ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the name without its folder is stored and shown, while the full path stays in
            ' ofd.FileName for reading later.
            bestandsnaam = IO.Path.GetFileName(Me.ofd.FileName)
            Me.TextBox2.Text = bestandsnaam
        End If
     End Sub

    Private Sub BTok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTok.Click
        ' TextBox2 is cleared on load and filled by browsing, so an empty value stops before any
        ' database work.
        If String.IsNullOrEmpty(Me.TextBox2.Text) Then
            F_syrinex_dialog.Text = "Bestand"
            F_syrinex_dialog.label1.Text = "Geen bestand gekozen...."
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Exit Sub
        End If
        Dim fi As FileInfo
        Dim brtje As BinaryReader
        Dim read As Byte()

        Dim dst As New OleDbDataAdapter("select ID, activumnr, beschrijving, bestandsnaam, bestand from edoc", cnnString)
        Dim ds As New DataSet
        Dim row As DataRow
        ' The command builder derives the INSERT that dst.Update runs from the select statement
        ' above.
        Dim cb As New OleDbCommandBuilder(dst)
        ' Fill loads every edoc row, which also gives the table the columns NewRow needs.
        dst.Fill(ds)
        fi = (New FileInfo(Me.ofd.FileName))
        brtje = New BinaryReader(New FileStream(Me.ofd.FileName, FileMode.Open, FileAccess.Read, FileShare.Read))

        read = brtje.ReadBytes(brtje.BaseStream.Length)
        brtje.Close()

        row = ds.Tables(0).NewRow

        ' Indexes follow the select order: 1 activumnr, 2 beschrijving, 3 bestandsnaam, 4 bestand,
        ' with ID at 0 left unset.
        row(1) = Me.activumid
        row(2) = Me.TextBox1.Text
        row(3) = bestandsnaam
        row(4) = read
        ds.Tables(0).Rows.Add(row)
        ' Only the newly added row is pending, so Update sends a single INSERT.
        dst.Update(ds)
        F_syrinex_dialog.Text = "Opslaan bestand"
        F_syrinex_dialog.label1.Text = "Bestand is opgeslagen."
        F_syrinex_dialog.TS_annuleren.Visible = False
        F_syrinex_dialog.TS_ok.Visible = True
        F_syrinex_dialog.ShowDialog()

        ds.Dispose()
        dst.Dispose()
        cb.Dispose()

        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub FactuurAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cell 0 of the selected F_activa row becomes the activumnr stored with the file.
        Me.activumid = F_activa.adgv.CurrentRow.Cells(0).Value
        Me.Label1.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        Me.TextBox1.Text = Nothing
        Me.TextBox2.Text = Nothing
    End Sub


End Class
