''' <summary>
''' Lets the user pick a .las file in the folder from My.Settings.datalokatie and asks for
''' confirmation through F_syrinex_dialog. On confirmation it deletes the file and a companion file,
''' if one exists. On cancel it reuses the same dialog, with only its OK button shown, to report
''' that nothing was deleted. Load runs verwijder and then closes the form at once, so the form only
''' starts this flow.
''' </summary>
Public Class F_del_activastaat

    Public Sub verwijder()
        Dim openFD As New OpenFileDialog
        openFD.Filter = "activa staten *.las|*.Las"
        openFD.Title = "Selecteer te verwijderen activastaat"
        openFD.InitialDirectory = My.Settings.datalokatie
        If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim a
            F_syrinex_dialog.Text = "Verwijderen activastaat"
            F_syrinex_dialog.label1.Text = "Verwijderen  " & openFD.FileName & " ?"
            F_syrinex_dialog.TS_annuleren.Visible = True
            F_syrinex_dialog.TS_ok.Visible = True
            a = F_syrinex_dialog.ShowDialog
            ' 1 is the value of DialogResult.OK, so only that button deletes.
            If a = 1 Then
                My.Computer.FileSystem.DeleteFile(openFD.FileName)
                ' The companion name is the full path with "bak" added and no dot, so data.las
                ' pairs with data.lasbak.
                If My.Computer.FileSystem.FileExists(openFD.FileName & "bak") Then
                    My.Computer.FileSystem.DeleteFile(openFD.FileName & "bak")
                End If
            Else

                F_syrinex_dialog.Text = "Verwijderen activastaat"
                F_syrinex_dialog.label1.Text = openFD.FileName & " is NIET verwijderd"
                F_syrinex_dialog.TS_annuleren.Visible = False
                F_syrinex_dialog.TS_ok.Visible = True
                F_syrinex_dialog.ShowDialog()

            End If
        End If
    End Sub

    Private Sub F_del_activastaat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        verwijder()
        Me.Close()
    End Sub

End Class
