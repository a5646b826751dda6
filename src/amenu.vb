''' <summary>
''' The main form: checks the licence, lists the registers in the data folder and opens the one
''' picked in F_activa, and starts the forms that make, import, copy or delete a register.
''' </summary>
Public Class amenu

    Private Sub amenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        licentie = registreer()
        If My.Settings.datalokatie.ToString = "" Then
            F_inifile.ShowDialog()
        End If
        vul_lijst()
    End Sub

    ''' <summary>
    ''' Registers (name.las) and archived years (name.las2019) in the data folder; the backup
    ''' copies (name.lasbak) are left out.
    ''' </summary>
    Private Sub vul_lijst()
        datapath = My.Settings.datalokatie
        L_datalokatie.Text = "Datalokatie: " & datapath
        LB_activastaten.Items.Clear()
        If datapath = "" OrElse Not IO.Directory.Exists(datapath) Then Exit Sub
        For Each bestand As String In IO.Directory.GetFiles(datapath)
            If System.Text.RegularExpressions.Regex.IsMatch(bestand, "\.las[0-9]*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                LB_activastaten.Items.Add(IO.Path.GetFileName(bestand))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens activapath in F_activa. A copy name.lasbak is kept while it is open and put back when
    ''' F_activa ends with Abort (close without saving).
    ''' </summary>
    Public Sub open_av()
        Dim pad As String = activapath
        cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & pad & ""
        extensie = IO.Path.GetExtension(pad).ToLower
        grondslag = lees_nawveld(pad, "methode")
        My.Computer.FileSystem.CopyFile(pad, pad & "bak", True)
        If F_activa.ShowDialog() = Windows.Forms.DialogResult.Abort Then
            My.Computer.FileSystem.CopyFile(pad & "bak", pad, True)
        End If
        vul_lijst()
    End Sub

    Private Sub TB_openen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_openen.Click, LB_activastaten.DoubleClick
        If LB_activastaten.SelectedItem Is Nothing Then Exit Sub
        activapath = datapath & "\" & LB_activastaten.SelectedItem.ToString
        open_av()
    End Sub

    Private Sub TB_nieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_nieuw.Click
        My.Settings.import = False
        If nw_activa.ShowDialog() = Windows.Forms.DialogResult.OK Then
            open_av()
        End If
        vul_lijst()
    End Sub

    Private Sub TB_import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_import.Click
        If importactiva.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso excelimport.ShowDialog() = Windows.Forms.DialogResult.OK Then
            open_av()
        End If
        vul_lijst()
    End Sub

    Private Sub TB_prognose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_prognose.Click
        F_opslaan_als.ShowDialog()
        vul_lijst()
    End Sub

    Private Sub TB_verwijder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_verwijder.Click
        F_del_activastaat.ShowDialog()
        vul_lijst()
    End Sub

    Private Sub TB_datalokatie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_datalokatie.Click
        F_inifile.ShowDialog()
        vul_lijst()
    End Sub

    Private Sub TB_methode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_methode.Click
        F_methode.ShowDialog()
    End Sub

    Private Sub amenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                TB_openen.PerformClick()
            Case Keys.Escape
                Close()
        End Select
    End Sub
End Class
