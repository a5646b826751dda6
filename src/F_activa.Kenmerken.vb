' Lets the user edit the second feature of the current asset row through a dialog, saving any
' change to the activa table, and routes menu and text-box clicks to other dialogs or the
' fiscal-year drop-down. The focus handlers colour text boxes red while focused and blue after.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    Private Sub wijzkenmerk2()

        ' An empty grid has no current row, so nothing is edited.
        If adgv.RowCount <> 0 Then
            ' The value is taken before the dialog so the database is written only when it
            ' changed.
            Dim inhoud As String = adgv.CurrentRow.Cells(33).Value.ToString
            kenmerk2.ShowDialog()

            If inhoud <> adgv.CurrentRow.Cells(33).Value.ToString Then
                ' Doubling single quotes keeps the SQL string literal intact; cell 0 supplies the
                ' row id.
                ExecuteSQL("update activa set kenmerk2 = '" & adgv.CurrentRow.Cells(33).Value.ToString.Replace("'", "''") & "' where id = " & adgv.CurrentRow.Cells(0).Value & "")
            End If
        End If

    End Sub

    Private Sub Kenmerk2TSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kenmerk2TSM.Click
        wijzkenmerk2()
    End Sub

    Private Sub Kenmerk1TSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kenmerk1TSM.Click

        wijzkenmerk1()

    End Sub

    Private Sub TXTvpb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTvpb.Click

        F_kolom.ShowDialog()

    End Sub

    Private Sub TXTboekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTboekjaar.Click
        TSB_boekjaar.ShowDropDown()
    End Sub

    Private Sub Textbox_lostfocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim A As TextBox = CType(sender, TextBox)
        A.ForeColor = System.Drawing.Color.Blue
    End Sub

    Private Sub Textbox_getfocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim A As TextBox = CType(sender, TextBox)
        A.ForeColor = System.Drawing.Color.Red
    End Sub

End Class
