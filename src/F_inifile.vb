''' <summary>
''' Lets the user choose a data folder and keeps it in the application settings. Load fixes the form
''' size, shows Label1 only when no folder is stored, and fills the text box; browsing changes only
''' the text box. OK stores the text, copies it to datapath and saves; cancel closes without
''' storing.
''' </summary>
Public Class F_inifile

    Private Sub F_inifile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' A failed browser launch shows a message box instead of throwing.
                    System.Diagnostics.Process.Start("http://www.helpcenter.example/faq/A0")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleer.PerformClick()
            Case Keys.Enter
                TB_ok.PerformClick()
        End Select
    End Sub

    Private Sub F_inifile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes stop resizing.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        If My.Settings.datalokatie.ToString = "" Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
        Me.KeyPreview = True
        TB_ok.Select()
        B_opslag.Text = My.Settings.datalokatie.ToString
    End Sub
    Private Sub Bt_blader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_blader.Click
        Dim dia As New FolderBrowserDialog
        dia.SelectedPath = My.Settings.datalokatie.ToString
        ' On cancel the text box keeps its earlier value.
        If (dia.ShowDialog() = DialogResult.OK) Then
            B_opslag.Text = dia.SelectedPath
        End If
    End Sub
    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Reuses the F1 branch of KeyDown, which KeyPreview lets the form receive.
        System.Windows.Forms.SendKeys.Send("{F1}")

    End Sub
    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub
    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        ' The text is stored unchecked; an empty box brings Label1 back on the next load.
        My.Settings.datalokatie = B_opslag.Text
        datapath = My.Settings.datalokatie
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
