Public Class nw_activa
    ''' <summary>
    ''' Holds the confirmation dialog's return value as text; only the create-confirmation path
    ''' reads it, and it treats "1" as the go-ahead.
    ''' </summary>
    Dim result As String

    ''' <summary>
    ''' Simulates an F1 key press. Because KeyPreview is turned on in Load, the form's KeyDown
    ''' handler receives it and opens the help page.
    ''' </summary>
    Private Sub LL_help_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        SendKeys.Send("{F1}")
    End Sub

    Private Sub nw_activa_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The form sees these keys before the focused control does because KeyPreview is set in Load.
    ''' Enter and Down move focus to the next control, and Up moves it back with Shift+Tab.
    ''' </summary>
    Private Sub nw_activa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.depreciation-help.example/drupal/Faq/A1")
                Catch
                    ' Any failure to launch the help page is reported as a probable missing
                    ' internet connection.
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Escape
                TB_annuleren.PerformClick()
            Case Keys.Return
                SendKeys.Send("{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    Private Sub nw_activa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TXTbestand.Text = ""
        ' The label wording depends on the import setting. The same setting later decides how the
        ' entered year is stored in vul_naw.
        If My.Settings.import = False Then
            Me.Label8.Text = "Eerste boekjaar *"
        Else
            Me.Label8.Text = "Bijgewerkt t/m"
        End If
        ' Setting the minimum and maximum to the current size keeps the form from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        form_grid = True
        Me.KeyPreview = True
        Me.TB_aanmaken.Enabled = True
        ' The saved method setting preselects the radio buttons: "aw-rw" selects RB1, and any
        ' other value selects RB2.
        If My.Settings.methode = "aw-rw" Then
            Me.RB1.Checked = True
        Else
            Me.RB2.Checked = True
        End If
        ' On one specific user domain, RB1 is forced and both choices are locked.
        If SystemInformation.UserDomainName.ToString = "FSV" Then
            RB1.Checked = True
            RB1.Enabled = False
            RB2.Enabled = False
        Else
            RB1.Enabled = True
            RB2.Enabled = True
        End If


        ' If no data location is set, the settings dialog gets a chance to supply one. If it is
        ' still empty afterwards, the form closes.
        If My.Settings.datalokatie.ToString = "" Then
            F_inifile.ShowDialog()
        End If
        If My.Settings.datalokatie.ToString = "" Then
            ' Close is queued with BeginInvoke rather than called directly, so it runs only after
            ' Load has finished.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        Me.TXTnaam.Focus()
    End Sub

    Private Sub TB_aanmaken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_aanmaken.Click
        Dim i As Integer
        ' The checks run in order: name, file name, year. Only the first failing field is
        ' reported, and the handler exits without creating anything.
        If String.IsNullOrEmpty(Trim(Me.TXTnaam.Text)) Then
            F_syrinex_dialog.Text = "Foutieve invoer"
            F_syrinex_dialog.label1.Text = "Geen cliënt" & "naam ingevoerd"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            result = F_syrinex_dialog.ShowDialog
            Exit Sub
        ElseIf String.IsNullOrEmpty(Trim(Me.TXTbestand.Text)) Then
            F_syrinex_dialog.Text = "Foutieve invoer"
            F_syrinex_dialog.label1.Text = "Geen bestandsnaam gekozen"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            result = F_syrinex_dialog.ShowDialog
            Exit Sub
        ElseIf String.IsNullOrEmpty(Trim(Me.TXTboekjaar.Text)) Then
            F_syrinex_dialog.Text = "Foutieve invoer"
            F_syrinex_dialog.label1.Text = "Geen boekjaar ingevoerd"
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            result = F_syrinex_dialog.ShowDialog
            Exit Sub
        Else
            i = 1
            ' The year is accepted only if Val gives a whole number from 1900 to 2099. For
            ' example, "2023" passes and "1850" fails. "2023abc" also passes, because Val reads
            ' the leading digits.
            For n As Integer = 1900 To 2099 Step 1
                If Val(Me.TXTboekjaar.Text) = n Then
                    i = 0
                    Exit For
                End If
            Next
            If i = 1 Then
                F_syrinex_dialog.Text = "Foutieve invoer"
                F_syrinex_dialog.label1.Text = "Foutief boekjaar ingevoerd"
                F_syrinex_dialog.TS_annuleren.Visible = False
                F_syrinex_dialog.TS_ok.Visible = True
                result = F_syrinex_dialog.ShowDialog
                Exit Sub
            Else
                datapath = My.Settings.datalokatie
                Dim bestnaam = Me.TXTbestand.Text
                ' A new statement must not overwrite an existing file, so a name that already
                ' exists as "<name>.las" in the data folder is rejected.
                If My.Computer.FileSystem.FileExists(datapath & "\" & Me.TXTbestand.Text & ".las") Then
                    F_syrinex_dialog.Text = "Foutieve invoer"
                    F_syrinex_dialog.label1.Text = "Activastaat " & Me.TXTbestand.Text & " bestaat reeds"
                    F_syrinex_dialog.TS_annuleren.Visible = False
                    F_syrinex_dialog.TS_ok.Visible = True
                    result = F_syrinex_dialog.ShowDialog
                    Exit Sub
                Else
                    F_syrinex_dialog.Text = "Nieuwe activastaat"
                    F_syrinex_dialog.label1.Text = datapath & "\" & Me.TXTbestand.Text & ".las aanmaken ?"
                    F_syrinex_dialog.TS_annuleren.Visible = True
                    F_syrinex_dialog.TS_ok.Visible = True
                    result = F_syrinex_dialog.ShowDialog
                    ' Only a result of "1" creates the file. The template from the startup folder
                    ' is copied, and the shared path and Jet connection string are pointed at the
                    ' copy before vul_naw writes to it.
                    If result = "1" Then
                        My.Computer.FileSystem.CopyFile(Application.StartupPath + "\las.template", datapath & "\" & Me.TXTbestand.Text & ".las")
                        activapath = datapath & "\" & Me.TXTbestand.Text & ".las"
                        cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath & ""
                        vul_naw()
                        Me.DialogResult = DialogResult.OK
                    End If
                    ' The form closes whether or not creation was confirmed. DialogResult is set
                    ' to OK only after a confirmed creation.
                    Me.Close()
                    Me.Dispose()

                End If

            End If

        End If
    End Sub

    Private Sub TB_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleren.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
        Me.Dispose()
        Exit Sub
    End Sub

    Private Sub TXTnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTnr.Leave
        ' A default file name is filled in only while the field is empty, so a name the user typed
        ' is kept. On that one domain the number is used; elsewhere the client name is used.
        If String.IsNullOrEmpty(Me.TXTbestand.Text) Then
            If SystemInformation.UserDomainName.ToString = "FSV" Then
                Me.TXTbestand.Text = Me.TXTnr.Text
            Else
                Me.TXTbestand.Text = Me.TXTnaam.Text
            End If
        End If
    End Sub

    Private Sub vul_naw()
        Dim nodig As Boolean
        Const tabelnaam = "NAW"
        Const veldnaam As String = "methode"
        nodig = DoesFieldExist(tabelnaam, veldnaam, activapath)
        ' When DoesFieldExist returns False, methode is first set from the saved setting. The full
        ' update at the end then sets it again from the radio choice.
        If nodig = False Then
            ExecuteSQL("UPDATE NAW SET methode = '" & My.Settings.methode.ToString & "' ")
        End If
        nodig = DoesFieldExist("NAW", "importjaar", activapath)
        nodig = DoesFieldExist("NAW", "boekjaar1", activapath)
        If Me.RB1.Checked Then
            grondslag = "aw-rw"
        Else
            grondslag = "aw"
        End If
        Dim boekjaar As String = ""
        Dim importjaar As Integer
        ' Without import, the year is stored as typed and importjaar is 0. With import, the
        ' statement starts the year after the entered one. For example, entering 2022 gives jaar
        ' and boekjaar1 "2023", importjaar 2022, and afsdatum "31-12-2023".
        If My.Settings.import = False Then
            boekjaar = Replace(Me.TXTboekjaar.Text, "'", " ")
            importjaar = 0
        Else
            boekjaar = Val(Me.TXTboekjaar.Text) + 1
            importjaar = Val(Me.TXTboekjaar.Text)
        End If
        'de update = mag refresh omdat het ook nog na een import wordt uitgevoerd
        Dim sqlstring As String = "UPDATE NAW SET Nummer = " & Val(Me.TXTnr.Text) & " ,Naam = '" & Replace(Me.TXTnaam.Text, "'", " ") & "' ,Adres = '" & Replace(Me.TXTadres.Text, "'", " ") & "' ,Postcode = '" & Replace(Me.TXTpc.Text, "'", " ") & "' ,Woonplaats = '" & Replace(Me.TXTwpl.Text, "'", " ") & "' , jaar = '" & boekjaar & "' , boekjaar1 = '" & boekjaar & "' ,afsdatum = '31-12-" & boekjaar & "' ,importjaar = '" & importjaar & "' ,methode = '" & grondslag & "'"
        ' Apostrophes in the text fields are replaced with spaces so they cannot end the quoted
        ' SQL literals. The update has no WHERE clause, so it applies to every NAW row.
        ExecuteSQL(sqlstring)

    End Sub
End Class
