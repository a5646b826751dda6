''' <summary>
''' Records a WOZ value for the asset chosen on F_Woz by inserting one row into the Woz table. On
''' load it centres horizontally, places its bottom edge at general.WOZbottom.Y, fixes its size and
''' pre-fills the year. With an empty grid the year comes from F_activa, with a floor of 2007;
''' otherwise it is one more than the year in the grid's first row, and that row's usage is copied
''' too. A successful insert closes the dialog with OK, and the cancel button closes it with Cancel.
''' </summary>
Public Class F_woz_add
    Private Sub F_addwoz_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Txt_woz.Focus()
    End Sub
    Private Sub F_addwoz_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A22")
                Catch ex As Exception
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "website niet gevonden")
                End Try
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                ' Enter moves forward from the value box and the combo with a simulated Tab, and
                ' submits only when the Add button has focus.
                If Txt_woz.Focused = True Then
                    SendKeys.Send("{tab}")
                End If

                If ComboBox1.Focused = True Then
                    SendKeys.Send("{tab}")
                End If
                If TB_toevoegen.Focused = True Then
                    TB_toevoegen.PerformClick()
                End If
            Case Else
        End Select
    End Sub

    Private Sub F_addwoz_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim r As Rectangle = SystemInformation.WorkingArea
        ' The halves are computed as Doubles, and the sum is rounded to Integer on assignment.
        Dim x As Integer = r.Left + r.Width / 2 - Me.Width / 2
        Dim y As Integer = general.WOZbottom.Y - Me.Height
        Me.Location = New Point(x, y)
        Me.Text = "WOZ-waarde invoeren"
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        init()
    End Sub
    Private Sub init()
        Me.Text = "Toevoegen WOZ-gegevens"
        L_titel.Text = F_Woz.activum
        Txt_woz.Text = ""
        If F_Woz.wozdgv.RowCount < 1 Then
            If Val(F_activa.T_jaar.Text) >= 2007 Then
                Txt_jaar.Text = F_activa.T_jaar.Text

            Else
                Txt_jaar.Text = "2007"
            End If
        Else
            ' Column 0 of row 0 holds the year, so a first row of 2012 proposes 2013; column 2
            ' supplies the usage choice.
            Txt_jaar.Text = Convert.ToString(1 + Val(F_Woz.wozdgv.Item(0, 0).Value.ToString))
            ComboBox1.Text = F_Woz.wozdgv.Item(2, 0).Value.ToString
        End If

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sends F1 so the help branch of the KeyDown handler runs.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ' A non-numeric value keeps the dialog open, with the text selected for retyping.
        If Not IsNumeric(Txt_woz.Text) Then
            Txt_woz.Focus()
            Txt_woz.SelectAll()
            Exit Sub
        End If

        ' An empty usage choice does nothing and shows no message.
        If String.IsNullOrEmpty(ComboBox1.Text) Then
            Exit Sub
        End If

        ' CDbl parses the value in the current culture, while Str always writes a period as
        ' decimal separator. Quotes are doubled in the text fields, and Waarde_grond is always
        ' inserted as 0.
        ExecuteSQL("Insert into Woz (Middel, woz, jaar, eigengebruik, Waarde_grond) values (" & F_Woz.activa_id & ", " & Str(CDbl(Txt_woz.Text)) & ", '" & Replace(Txt_jaar.Text, "'", "''") & "', '" & Replace(UCase(ComboBox1.Text), "'", "''") & "', 0 )")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
