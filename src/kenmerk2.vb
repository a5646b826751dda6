''' <summary>
''' Lets the user pick or type a value for column 33 of the current row in F_activa's grid adgv,
''' then writes it back to that cell. On load, the form title comes from a query on naw, and init
''' fills kdgv with the distinct kenmerk2 values from activa and preselects the one matching the
''' current row. Enter, a double click and the add button all call opslaan, which prefers typed text
''' over the grid selection, stores it in kenmerk and the grid cell, and closes with OK. Escape and
''' cancel close the form; F1 opens a help page, and the help link reaches it by sending F1.
''' </summary>
Public Class kenmerk2

    ''' <summary>
    ''' Holds the chosen value once opslaan succeeds and stays unset when the form is cancelled.
    ''' </summary>
    Friend kenmerk As String


    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        opslaan()
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub

    Private Sub kenmerk2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        kdgv.Focus()
    End Sub

    Private Sub kenmerk2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                opslaan()
            Case Keys.F1
                Try
                    ' A failed browser launch lands in the Catch and shows a message instead of
                    ' throwing.
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A50")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try

                Return
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub kenmerk1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ZaltaNo.CueProvider.SetCue(TXTzoek, "Type hier om te zoeken")
        ' KeyPreview lets the form's KeyDown see Enter, F1 and Escape before the focused control
        ' does.
        Me.KeyPreview = True
        Me.Text = ExecuteSQLReturn("select kenmerk2 from naw")
        init()
    End Sub


    Private Sub init()
        ' The heading joins the trimmed column 3 and column 33 of adgv's current row with " - ".
        Label5.Text = Trim(F_activa.adgv.CurrentRow.Cells(3).Value.ToString) & " - " & F_activa.adgv.CurrentRow.Cells(33).Value.ToString
        TXTzoek.Text = ""

        Dim kDt As New DataTable
        kDt = CreateDataTable("select distinct kenmerk2 from activa order by kenmerk2")
        KBS.DataSource = kDt
        kdgv.DataSource = KBS
        kdgv.Columns(0).Width = 416
        kdgv.Columns(0).HeaderText = KENMERK2label
        kdgv.Focus()

        'default focus op +gevonden kenmerk
        For index = 0 To kdgv.RowCount - 1

            ' The first exact match becomes the current cell; with no match the grid keeps its
            ' default row.
            If kdgv.Rows(index).Cells(0).Value.ToString = F_activa.adgv.CurrentRow.Cells(33).Value.ToString Then
                kdgv.CurrentCell = kdgv(0, index)
                kdgv(0, index).Selected = True
                Exit For
            End If

        Next
    End Sub

    Private Sub kdgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles kdgv.CellDoubleClick
        opslaan()
    End Sub

    Private Sub opslaan()
        ' With an empty list and no typed text there is nothing to store, so the form closes as
        ' Cancel without writing back.
        If kdgv.RowCount = 0 And Len(TXTzoek.Text) = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If

        ' Any non-empty typed text wins; e.g. grid row "A" with "B" typed stores "B", and the grid
        ' row is used only when the box is empty.
        If kdgv.RowCount = 0 Then
            kenmerk = TXTzoek.Text
        ElseIf Len(TXTzoek.Text) = 0 Then
            kenmerk = kdgv.CurrentRow.Cells(0).Value.ToString
        Else
            kenmerk = TXTzoek.Text
        End If

        ' Writes straight into the calling form's grid, so the change appears there before this
        ' form closes.
        F_activa.adgv.CurrentRow.Cells(33).Value = kenmerk

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub kdgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kdgv.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                opslaan()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub TXTzoek_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXTzoek.KeyDown
        If e.KeyCode = Keys.Enter Then
            opslaan()
        End If
    End Sub

    Private Sub TXTzoek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTzoek.TextChanged

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending F1 reaches the form's KeyDown because KeyPreview is on, reusing the help-page
        ' code there.
        SendKeys.Send("{F1}")
    End Sub

End Class
