' A dialog that chooses between two values of the "methode" application setting with two radio
' buttons. On load it fixes the form's size and checks RB1 when the stored value is "init" or
' "aw-rw", otherwise RB2. Every way of closing (OK, Escape, Enter) goes through FormClosing, which
' writes "aw-rw" or "aw" into the executable's config XML, refreshes the cached sections and
' reloads My.Settings. F1 and the help link open a help page in the browser.
Imports System.Configuration
Imports System.Xml


Public Class F_methode

    ''' <summary>
    ''' Close raises FormClosing, where the selected value is written, and Dispose then releases the
    ''' form.
    ''' </summary>
    Private Sub bt_ok_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles bt_ok.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub ChangeMyAppScopedSetting(ByVal newValue As String)

        ' Open App.Config of executable
        Dim config As System.Configuration.Configuration = _
           ConfigurationManager.OpenExeConfiguration( _
              ConfigurationUserLevel.None)

        ' You need System.Xml to do systematic edits of configuration file
        Dim settingsDoc As New XmlDocument
        Try
            ' Preserving whitespace prevents your Settings document from being "squashed"
            ' when it is saved.
            settingsDoc.PreserveWhitespace = True
            ' If loading fails, the message is shown but the second block still runs.
            settingsDoc.Load(config.FilePath.Trim)
        Catch excptn As Exception
            MsgBox(excptn.Message)
        End Try

        Try
            'Use System.Xml to read the configuration file.
            For i As Integer = 0 To settingsDoc.GetElementsByTagName("applicationSettings").Count - 1
                ' Walks three levels: each applicationSettings element, each of its section
                ' elements, then each child of those, matching setting elements by their first
                ' attribute.
                For j As Integer = 0 To settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Count - 1
                    For k As Integer = 0 To settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Item(j).ChildNodes.Count - 1
                        ' AndAlso keeps whitespace and other non-setting nodes from reaching
                        ' Attributes.Item(0). The match needs "methode" to be the first attribute,
                        ' as in setting name="methode".
                        If (settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Item(j).ChildNodes.Item(k).Name = "setting") AndAlso (settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Item(j).ChildNodes.Item(k).Attributes.Item(0).Value = "methode") Then
                            For m As Integer = 0 To settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Item(j).ChildNodes.Item(k).ChildNodes.Count - 1
                                If settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Item(j).ChildNodes.Item(k).ChildNodes.Item(m).Name = "value" Then
                                    ' Every value child of a matching setting gets the new text.
                                    settingsDoc.GetElementsByTagName("applicationSettings").Item(i).ChildNodes.Item(j).ChildNodes.Item(k).ChildNodes.Item(m).InnerText = newValue
                                End If
                            Next
                        End If
                    Next
                Next
            Next

            ' Save settings file
            settingsDoc.Save(config.FilePath.Trim)

            ' Drop the cached applicationSettings sections so the next read uses the saved file.
            Dim appSettingsGroup As ConfigurationSectionGroup = config.SectionGroups("applicationSettings")
            ' RefreshSection makes ConfigurationManager re-read each section from the file just
            ' saved instead of its cached copy.
            If appSettingsGroup IsNot Nothing Then
                For Each section As ConfigurationSection In appSettingsGroup.Sections
                    ConfigurationManager.RefreshSection(section.SectionInformation.SectionName)
                Next
            End If

        Catch excptn As Exception
            MsgBox(excptn.Message)
        End Try

    End Sub



    Private Sub F_methode_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' RB1 maps to "aw-rw" and anything else to "aw", so a stored "init" becomes "aw-rw" once
        ' the dialog closes with RB1 still checked.
        If Me.RB1.Checked = True Then
            ChangeMyAppScopedSetting(newValue:="aw-rw")
        Else
            ChangeMyAppScopedSetting(newValue:="aw")
        End If
        My.Settings.Save()
        ' Reload discards the in-memory values so the next read of My.Settings.methode goes back
        ' to the configuration.
        My.Settings.Reload()
    End Sub

    Private Sub F_methode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' Any failure to start the browser is reported as a missing internet
                    ' connection.
                    System.Diagnostics.Process.Start("http://www.helpsite.example/drupal/Faq/A28")
                Catch ex As Exception
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, _
                                  "website niet gevonden")
                End Try
            ' Escape and Enter close the dialog just like OK, so the current choice is saved in
            ' every case.
            Case Keys.Escape
                Me.Close()
                Me.Dispose()
            Case Keys.Enter
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    Private Sub F_methode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes stop the user from resizing the dialog.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        If My.Settings.methode = "init" Or My.Settings.methode = "aw-rw" Then
            Me.RB1.Checked = True
        Else
            Me.RB2.Checked = True
        End If

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Simulates pressing F1 instead of opening the page directly.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub
End Class
