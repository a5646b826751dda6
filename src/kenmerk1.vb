''' <summary>
''' Lets the user pick or type a value for cell 32 of the current row of F_activa.adgv. On load, the
''' title comes from a query on naw. init then binds kdgv through KBS to the distinct kenmerk1
''' values of activa and selects the row that matches the current value. Typing in TXTzoek filters
''' KBS. Return, a double-click or TB_toevoegen all go through opslaan, which writes the result back
''' to F_activa.adgv and closes with OK. F_activa.adgv must have a current row with at least 33
''' cells.
''' </summary>
Public Class kenmerk1
    ''' <summary>
    ''' Set only by opslaan to the value written into cell 32; it stays Nothing when the form is
    ''' closed any other way.
    ''' </summary>
    Friend kenmerk As String
    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        opslaan()
    End Sub
    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
    End Sub
    Private Sub kenmerk1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        kdgv.Focus()
    End Sub
    Private Sub kenmerk1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ZaltaNo.CueProvider.SetCue(TXTzoek, "Type hier om te zoeken")
        Me.KeyPreview = True
        Me.Text = general.ExecuteSQLReturn("select kenmerk1 from naw")
        init()
    End Sub
    Private Sub init()
        Me.Label5.Text = Trim(F_activa.adgv.CurrentRow.Cells(3).Value.ToString) + " - " + F_activa.adgv.CurrentRow.Cells(32).Value.ToString
        Me.TXTzoek.Text = ""
        Dim dt As New DataTable
        dt = general.CreateDataTable("select distinct kenmerk1 from activa order by kenmerk1")
        KBS.DataSource = dt
        kdgv.DataSource = KBS
        kdgv.Columns(0).Width = 416
        kdgv.Columns(0).HeaderText = general.kenmerk1label
        Me.kdgv.Focus()
        ' Compares each row's text with the current value and stops at the first match; without a
        ' match the grid's current cell is left as binding set it.
        For i As Integer = 0 To kdgv.RowCount - 1
            If kdgv.Rows(i).Cells(0).Value.ToString = F_activa.adgv.CurrentRow.Cells(32).Value.ToString Then
                kdgv.CurrentCell = kdgv.Item(0, i)
                kdgv.Item(0, i).Selected = True
                Exit For
            End If
        Next
    End Sub
    Private Sub kdgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles kdgv.CellDoubleClick
        opslaan()
    End Sub
    Private Sub opslaan()
        ' Typed text wins over the grid row whenever it is present: with "abc" still visible after
        ' typing "ab", "ab" is saved. An empty grid with no text cancels.
        If kdgv.RowCount = 0 And Len(Me.TXTzoek.Text) = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If
        If kdgv.RowCount = 0 Then
            kenmerk = Me.TXTzoek.Text
        Else
            If Len(Me.TXTzoek.Text) = 0 Then
                kenmerk = kdgv.CurrentRow.Cells(0).Value.ToString
            Else
                kenmerk = Me.TXTzoek.Text
            End If
        End If
        F_activa.adgv.CurrentRow.Cells(32).Value = kenmerk
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub kdgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kdgv.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                opslaan()
            Case Keys.F1
                Try
                    Process.Start("http://www.helpdesk.example/drupal/Faq/A50") 'internet
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub TXTzoek_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXTzoek.KeyDown
        If e.KeyCode = Keys.Return Then
            opslaan()
        End If
    End Sub
    Private Sub TXTzoek_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTzoek.TextChanged
        ' Keeps only rows containing the typed text anywhere; the text is escaped first so the
        ' DataView filter expression stays valid.
        KBS.Filter = "kenmerk1 like '%" + FilterTekst(Me.TXTzoek.Text) + "%' "
    End Sub
    ''' <summary>
    ''' Wraps *, %, [ and ] in brackets so LIKE treats them literally, and doubles a quote so it
    ''' stays inside the string literal: "50%" becomes "50[%]".
    ''' </summary>
    Private Function FilterTekst(ByVal tekst As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In tekst
            Select Case ch
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString
    End Function
    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Reuses the F1 branch of kdgv_KeyDown with a constructed key event, so the link and the
        ' key open the same help page.
        kdgv_KeyDown(kdgv, New System.Windows.Forms.KeyEventArgs(Keys.F1))
    End Sub
End Class
