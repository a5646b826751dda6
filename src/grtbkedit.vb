''' <summary>
''' Edits the row currently selected in grootboek.DGV: on load it copies cells 1 to 5 into a label
''' and four text boxes, and on save it writes those four boxes back to the grtbk row whose Id is in
''' cell 0. The form returns OK after saving and Cancel on Escape or the cancel button. Enter, Down
''' and Up move focus by sending Tab or Shift+Tab, and the help link re-sends F1 to reach the help
''' case of KeyDown.
''' </summary>
Public Class grtbkedit

    Private Sub grtbkedit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' If the browser cannot be started, the exception is caught and a message
                    ' suggests there is no internet connection.
                    System.Diagnostics.Process.Start("http://www.ledgerhelp.example/drupal/Faq/A43")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Escape
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select
    End Sub

    Private Sub grtbkedit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cell 1 is trimmed for the label, while cells 2 to 5 go untrimmed into TextBox1 to
        ' TextBox4 in that order.
        Label5.Text = Trim(grootboek.DGV.CurrentRow.Cells(1).Value.ToString)
        If String.IsNullOrEmpty(grootboek.DGV.CurrentRow.Cells(2).Value.ToString) Then
            TextBox1.Text = ""
        Else
            TextBox1.Text = grootboek.DGV.CurrentRow.Cells(2).Value.ToString
        End If
        If String.IsNullOrEmpty(grootboek.DGV.CurrentRow.Cells(3).Value.ToString) Then
            TextBox2.Text = ""
        Else
            TextBox2.Text = grootboek.DGV.CurrentRow.Cells(3).Value.ToString
        End If
        If String.IsNullOrEmpty(grootboek.DGV.CurrentRow.Cells(4).Value.ToString) Then
            TextBox3.Text = ""
        Else
            TextBox3.Text = grootboek.DGV.CurrentRow.Cells(4).Value.ToString
        End If
        If String.IsNullOrEmpty(grootboek.DGV.CurrentRow.Cells(5).Value.ToString) Then
            TextBox4.Text = ""
        Else
            TextBox4.Text = grootboek.DGV.CurrentRow.Cells(5).Value.ToString
        End If
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ' Single quotes are doubled so the text fits inside the quoted SQL literals below, for
        ' example O'Brien becomes O''Brien.
        TextBox1.Text = Replace(TextBox1.Text, "'", "''")
        TextBox2.Text = Replace(TextBox2.Text, "'", "''")
        TextBox3.Text = Replace(TextBox3.Text, "'", "''")
        TextBox4.Text = Replace(TextBox4.Text, "'", "''")
        ' TextBox1 to TextBox4 fill vw, vwoms, bal and baloms, and the Id from cell 0 goes in
        ' without quotes.
        ExecuteSQL("update grtbk set vw = '" & TextBox1.Text & "', vwoms = '" & TextBox2.Text & "', bal = '" & TextBox3.Text & "'" & ", baloms = '" & TextBox4.Text & "' where Id = " & grootboek.DGV.CurrentRow.Cells(0).Value & "")
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
