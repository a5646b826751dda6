''' <summary>
''' Lets the user pick an asset register file (*.las) and creates a forecast copy of it in the same
''' folder, with "prognose_" before the file name. The create button and the Enter key both run
''' opslaan_als. It copies the file, reports the outcome through the shared dialog and closes the
''' form, whether a file was chosen or not. Escape and the cancel button close without copying, and
''' F1 or the help link opens online help.
''' </summary>
Public Class F_opslaan_als

    ''' <summary>
    ''' Untyped, so held as Object; set only by opslaan_als, and on a cancelled pick it keeps the
    ''' previous choice, or Nothing on first use.
    ''' </summary>
    Public bestand_org
    Public bestand_nw
    Public Sub opslaan_als()

        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Filter = "activa staten (*.las)|*.las"
        OpenFileDialog1.Title = "Voor welke activastaat wilt u een prognose maken ?"
        OpenFileDialog1.InitialDirectory = My.Settings.datalokatie
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            bestand_org = OpenFileDialog1.FileName
            Me.Text = "Prognose activastaat " & bestand_org
            ' Builds the copy's path, e.g. C:\data\a.las gives C:\data\prognose_a.las.
            bestand_nw = IO.Path.GetDirectoryName(bestand_org) & _
                        "\prognose_" & _
                        IO.Path.GetFileName(bestand_org)
            ' Overwrite is True, so an existing forecast copy with that name is replaced.
            My.Computer.FileSystem.CopyFile(bestand_org, bestand_nw, True)
            ' F_syrinex_dialog is a shared default instance, so its title, text and buttons are set
            ' again on every use.
            F_syrinex_dialog.Text = "Prognose activastaat"
            F_syrinex_dialog.label1.Text = bestand_nw & " is aangemaakt."
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Me.Close()
        Else
            F_syrinex_dialog.Text = "Prognose activastaat"
            F_syrinex_dialog.label1.Text = "Er is geen prognose aangemaakt voor " & bestand_org
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            F_syrinex_dialog.ShowDialog()
            Me.Close()
        End If
    End Sub

    Private Sub F_opslaan_als_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' If the browser cannot be started, the exception is caught and shown as a
                    ' message instead.
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A3")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Hide()
                Me.Close()
                Me.Dispose()
            Case Keys.Enter
                opslaan_als()
        End Select
    End Sub

    Private Sub F_opslaan_als_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBox1.ForeColor = Color.Navy
    End Sub

    Private Sub TB_aanmaken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_aanmaken.Click
        opslaan_als()
    End Sub

    Private Sub TB_annuleren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_annuleren.Click
        Me.Close()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends an F1 keystroke so help is reached through the same key handling as a pressed F1.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
End Class
