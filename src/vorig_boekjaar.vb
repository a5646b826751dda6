''' <summary>
''' Lets the user pick a bookkeeping year from the folder of general.activapath and hands the choice
''' back through Label2 and DialogResult. On load, verzamel lists the archived year files plus the
''' current year's .las file. Selecting an entry copies its name into Label2, and OK prefixes that
''' name with the folder held in Label5.
''' </summary>
Public Class vorig_boekjaar
    Private Sub vorig_boekjaar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListBox1.Items.Clear()
    End Sub

    Private Sub vorig_boekjaar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1 'onl help
                ' Any failure to open the help page is caught and reported as a likely missing
                ' internet connection.
                Try
                    System.Diagnostics.Process.Start("http://www.helpsite.example/drupal/Faq/A49")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
        End Select
    End Sub

    Private Sub vorig_boekjaar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting with an empty Label2 makes OK without a selection return Cancel.
        Label2.Text = ""
        verzamel()
    End Sub

    Private Sub verzamel()
        Dim rapziljstatus2 As String
        Dim fi As New IO.FileInfo(general.activapath)
        Dim di As New IO.DirectoryInfo(fi.DirectoryName)
        Label5.Text = di.FullName.ToString
        rapziljstatus2 = IO.Path.GetFileNameWithoutExtension(general.activapath) & ".las" ' lopende, maak bv AG2007.las2067
        ' For example, AG2007.act becomes AG2007.las and then the search pattern AG2007.las2???,
        ' which matches archived files such as AG2007.las2067.
        rapziljstatus2 = rapziljstatus2.Replace(".las", ".las2???")

        Dim oldactiva As IO.FileInfo() = di.GetFiles(rapziljstatus2)
        Dim oldfiles As IO.FileInfo

        For Each oldfiles In oldactiva 'levert een array op. Maar dit is array van de hele partijen
            ListBox1.Items.Add(oldfiles.Name) 'array
        Next
        ' The current-year name is always added, so the list holds at least one entry and other
        ' years exist only when the count exceeds one.
        ListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(general.activapath) & ".las") ' ook de file van het lopende jaar
        If ListBox1.Items.Count > 1 Then
            Label1.Text = "Activeer een ander boekjaar"
        Else
            Label1.Text = "Er zijn geen andere boekjaren aanwezig"
        End If
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedItem IsNot Nothing Then
            Label2.Text = ListBox1.SelectedItem.ToString
        End If
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        If String.IsNullOrEmpty(Label2.Text) Then
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
        ' The folder is prepended even on Cancel, giving for example C:\data\AG2007.las2067, so
        ' callers must check DialogResult first.
        Label2.Text = Label5.Text + "\" + Label2.Text
        Close()

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending F1 reuses the form's KeyDown help handling.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
End Class
