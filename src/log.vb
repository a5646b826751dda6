''' <summary>
''' The change log: the rows of table log, which editactiva writes for every field it changes.
''' The class stands in namespace mitaro (the root namespace), so F_activa's "log" means this
''' form.
''' </summary>
Public Class log

    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Close()
    End Sub

    ''' <summary>
    ''' Key presses on the grid also reach this handler because log_Load sets KeyPreview, so F1 and
    ''' Escape work wherever the focus is.
    ''' </summary>
    Private Sub log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' Any failure to start the browser is caught and reported as a missing
                    ' internet connection.
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A50")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Close()
        End Select
    End Sub

    Private Sub log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pinning both limits to the current size stops the user from resizing the form.
        MinimumSize = Size
        MaximumSize = Size
        KeyPreview = True
        ' The columns below are addressed by position, 0 to 7, in the order of this SELECT list,
        ' so changing the query means changing the header and width lines too.
        DGV.DataSource = CreateDataTable("select datum, boekjaar, activaid, activaoms, veld, oud, nieuw, gebruiker from log")
        DGV.Columns(0).HeaderText = "Datum"
        DGV.Columns(1).HeaderText = "Boekjaar"
        DGV.Columns(2).HeaderText = "Nr"
        DGV.Columns(3).HeaderText = "Activum"
        DGV.Columns(4).HeaderText = "Veld"
        DGV.Columns(5).HeaderText = "Oud"
        DGV.Columns(6).HeaderText = "Nieuw"
        DGV.Columns(7).HeaderText = "Gebruiker"
        DGV.Columns(0).Width = 130
        DGV.Columns(1).Width = 60
        DGV.Columns(2).Width = 40
        DGV.Columns(3).Width = 190
        DGV.Columns(4).Width = 130
        DGV.Columns(5).Width = 110
        DGV.Columns(6).Width = 110
        DGV.Columns(7).Width = 100
        Label2.Text = DGV.RowCount & " wijzigingen"
        DGV.Focus()
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' The F1 keystroke goes to this form, where log_KeyDown opens the same help page as
        ' pressing F1.
        SendKeys.Send("{F1}")
    End Sub
End Class
