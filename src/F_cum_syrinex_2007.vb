''' <summary>
''' Edits two numeric values, held in grid columns 16 and 17, for the currently selected row of
''' F_activa.adgv. On load it keeps the row index, moves the current cell to column 2 of that row,
''' shows column 3 in Label4 and fills each text box from its cell, using "0" when the cell is
''' empty. The Validating handlers reject non-numeric text by putting back the stored cell value and
''' keeping focus in the box. OK writes both values back as Double and closes the form only when
''' both conversions succeed. The shared form_grid flag is True while the form is open and False
''' once it closes.
''' </summary>
Public Class F_cum_syrinex_2007
    ''' <summary>
    ''' Row index kept as a string from ToString and used to index the grid; TB_ok_Click reads it
    ''' again from the current cell.
    ''' </summary>
    Public rij
    ''' <summary>
    ''' Set to 1 only when the last OK click stored the column 16 value, otherwise 0; valideer_c
    ''' does the same for column 17.
    ''' </summary>
    Public valideer_f = 0
    Public valideer_c = 0
    Private Sub F_cum_syrinex_2007_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        T_fiscaal.Focus()
    End Sub

    Private Sub F_cum_syrinex_2007_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        form_grid = False
    End Sub

    Private Sub F_cum_syrinex_2007_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case 13 'enter key
                SendKeys.Send("{TAB}")
            Case 27 'esc key
                Me.Close()
            Case 112 'Help F1 key
                Try
                    Process.Start("http://www.fixedassets-help.example/drupal/Faq/A27")
                Catch ex As Exception
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
        End Select
    End Sub

    Private Sub F_cum_syrinex_2007_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case "."c
                ' A typed period becomes a comma, so both keys give the same decimal separator.
                e.KeyChar = ","c
            Case Else
                e.KeyChar = CChar(e.KeyChar)
        End Select
    End Sub

    Private Sub F_cum_syrinex_2007_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        form_grid = True
        ' Setting the minimum and maximum size to the starting size keeps the form from being
        ' resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        rij = F_activa.adgv.CurrentCell.RowIndex.ToString
        ' The current cell stays on the same row, so the later read in TB_ok_Click still finds
        ' this row.
        F_activa.adgv.CurrentCell = F_activa.adgv(2, rij)
        Label4.Text = F_activa.adgv(3, rij).Value.ToString
        If String.IsNullOrEmpty(F_activa.adgv(16, rij).Value.ToString) Then
            T_fiscaal.Text = "0"
        Else
            T_fiscaal.Text = F_activa.adgv(16, rij).Value
        End If
        If String.IsNullOrEmpty(F_activa.adgv(17, rij).Value.ToString) Then
            T_commerc.Text = "0"
        Else
            T_commerc.Text = F_activa.adgv(17, rij).Value
        End If
    End Sub

    Private Sub T_commerc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles T_commerc.Validating
        ' For example, "12a" fails IsNumeric, so the box reverts to the stored value (or "0" when
        ' the cell is empty) and e.Cancel keeps focus here.
        If IsNumeric(T_commerc.Text) = False Then
            If String.IsNullOrEmpty(F_activa.adgv(17, rij).Value.ToString) Then
                T_commerc.Text = "0"
            Else
                T_commerc.Text = F_activa.adgv(17, rij).Value
            End If
            e.Cancel = True
            T_commerc.Focus()
        End If

    End Sub

    Private Sub T_fiscaal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles T_fiscaal.Validating
        If IsNumeric(T_fiscaal.Text) = False Then
            If String.IsNullOrEmpty(F_activa.adgv(16, rij).Value.ToString) Then
                T_fiscaal.Text = "0"
            Else
                T_fiscaal.Text = F_activa.adgv(16, rij).Value
            End If

            e.Cancel = True
            T_fiscaal.Focus()
        End If
    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        rij = F_activa.adgv.CurrentCell.RowIndex.ToString
        Try
            ' If the conversion throws, the cell keeps its old value, the box shows that value
            ' again and valideer_f becomes 0.
            F_activa.adgv(16, rij).Value = Convert.ToDouble(T_fiscaal.Text)
            valideer_f = 1
        Catch ex As Exception
            If String.IsNullOrEmpty(F_activa.adgv(16, rij).Value.ToString) Then
                T_fiscaal.Text = "0"
            Else
                T_fiscaal.Text = F_activa.adgv(16, rij).Value
            End If
            valideer_f = 0
        End Try
        Try
            F_activa.adgv(17, rij).Value = Convert.ToDouble(T_commerc.Text)
            valideer_c = 1
        Catch ex As Exception
            If String.IsNullOrEmpty(F_activa.adgv(17, rij).Value.ToString) Then
                T_commerc.Text = "0"
            Else
                T_commerc.Text = F_activa.adgv(17, rij).Value
            End If
            valideer_c = 0
        End Try
        ' Both conversions must have succeeded in this click; otherwise the form stays open
        ' showing the restored values.
        If valideer_f = 1 And valideer_c = 1 Then
            Me.Close()
        End If
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub

End Class
