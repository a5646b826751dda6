''' <summary>
''' Lets the user pick a building from a grid and link it to the current row of the F_activa grid
''' adgv, then closes. On load it fills DGV from the activa table, moves the cursor to the row whose
''' number adgv's current row already holds in column 4, and shows that link in two labels. The
''' choose button and a double-click both write the picked row back into adgv. Escape and the stop
''' button close without writing anything. If the query returns no rows, a dialog is shown and the
''' form closes.
''' </summary>
Public Class F_K_gebouw
    Friend sqltxt As String

    Private Sub B_kies_gebouw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_kies_gebouw.Click
        'kies gebouw & vul velden in
        Dim rij As Integer = F_activa.adgv.CurrentCell.RowIndex.ToString
        ' The picked row's id (DGV column 0) goes into adgv column 4, and its groep (DGV column 2)
        ' goes into adgv column 2.
        F_activa.adgv.CurrentRow.Cells(4).Value = DGV.CurrentRow.Cells(0).Value ' koppel nummer
        F_activa.adgv.CurrentRow.Cells(2).Value = DGV.CurrentRow.Cells(2).Value 'koppel omschrijving

        F_activa.adgv.CurrentCell = F_activa.adgv.Item(2, rij)
        Close()
    End Sub

    Private Sub B_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_stop.Click
        Close()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick

        Dim rij As Integer = F_activa.adgv.CurrentCell.RowIndex.ToString
        ' These are the same steps as the choose button, so a double-click picks the row directly.
        F_activa.adgv.CurrentRow.Cells(4).Value = DGV.CurrentRow.Cells(0).Value
        F_activa.adgv.CurrentRow.Cells(2).Value = DGV.CurrentRow.Cells(2).Value
        F_activa.adgv.CurrentCell = F_activa.adgv.Item(2, rij)
        Close()

    End Sub

    Private Sub DGV_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        ' alleen aanschafwaarde 2 decimalen
        If e.ColumnIndex = 4 Then
            ' Column 4 is aanschaf, so for example 1234.5 is shown as 1234.50, with the decimal
            ' separator of the current culture.
            e.Value = String.Format("{0:F2}", e.Value)
        End If
    End Sub

    Private Sub F_K_gebouw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' code voor de helptekst
            Try
                ' Any failure to open the help page is reported as a missing internet connection.
                System.Diagnostics.Process.Start("http://www.producthelp.example/drupal/Faq/A5")
            Catch
                MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
            End Try
        End If

        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub F_K_gebouw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the minimum and maximum size to the design size fixes the form's size.
        MinimumSize = Size
        MaximumSize = Size

        ' init must run first, so that DGV has rows for the search below.
        init()
        ' cursor verplaatsen naar de huidige waarde gebouw
        Dim t As Integer, gebouw
        gebouw = F_activa.adgv.CurrentRow.Cells(4).Value.ToString
        ' The loop compares numbers as text and stops at the first match; with no match, the
        ' grid's default current cell stays.
        For t = 0 To DGV.RowCount - 1
            If DGV.Rows(t).Cells(0).Value.ToString = gebouw Then
                DGV.CurrentCell = DGV(0, t)
                Exit For
            End If
        Next

        ' This lets the form's KeyDown see F1 and Escape even while the grid has focus.
        KeyPreview = True
        Dim omschrijving, r
        omschrijving = F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        Label1.Text = "Koppel " & Trim(omschrijving) & " aan:"

        'help tekst label2
        If F_activa.adgv.CurrentRow.Cells(4).Value.ToString = F_activa.adgv.CurrentRow.Cells(0).Value.ToString Then
            ' An adgv row whose column 4 equals its own number in column 0 counts as not linked.
            gebouw = "NIET GEKOPPELD"
        ElseIf DGV.CurrentRow IsNot Nothing AndAlso DGV.CurrentRow.Cells(0).Value.ToString = gebouw.ToString Then
            ' This branch runs only when the cursor search found the linked row; the label then
            ' shows its number and middel.
            gebouw = "nr " & gebouw & "   " & DGV.CurrentRow.Cells(1).Value.ToString
        End If
        Label2.Text = Trim(omschrijving) & " is gekoppeld aan:  " & Trim(gebouw)
        'geen gebouw  ??
        If DGV.RowCount = 0 Then
            ' With no buildings to choose from, only an OK button is offered, and the form closes
            ' from inside Load.
            F_syrinex_dialog.Text = "Koppelen activa"
            F_syrinex_dialog.label1.Text = "Er zijn nog geen gebouwen, voer eerst een gebouw in. "
            F_syrinex_dialog.TS_annuleren.Visible = False
            F_syrinex_dialog.TS_ok.Visible = True
            r = F_syrinex_dialog.ShowDialog()
            Close()
        End If

    End Sub

    ''' <summary>
    ''' The query keeps rows with gb_gw = '1' whose Dd_desinvest is empty or null, or whose last
    ''' four characters compare as text at or above the year in T_jaar; Val turns a non-numeric year
    ''' into 0.
    ''' </summary>
    Private Sub init()
        'Data dgv Gebouw
        DGV.DataSource = CreateDataTable("select id, middel, groep, investering, aanschaf, Dd_desinvest from activa where (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(F_activa.T_jaar.Text) & "') and gb_gw = '1' order by id ")

        ' The column widths are set by index, in the order of the six selected fields.
        DGV.Columns.Item(0).HeaderText = "Nr"
        DGV.Columns.Item(0).Width = 30
        DGV.Columns.Item(1).Width = 200
        DGV.Columns.Item(2).Width = 163
        DGV.Columns.Item(3).Width = 100
        DGV.Columns.Item(4).Width = 100
        DGV.Columns.Item(5).Width = 100

        DGV.Columns.Item(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Focus()

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' Sending F1 routes the link through the KeyDown handler, so both the link and the key
        ' open the same help.
        SendKeys.Send("{F1}")
    End Sub
End Class
