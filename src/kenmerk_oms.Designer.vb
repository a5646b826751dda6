<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kenmerk_oms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TXTk1nieuw = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lk1oud = New System.Windows.Forms.Label
        Me.LK2oud = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TXTk2nieuw = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Controls.Add(Me.TB_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 255)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 40)
        Me.Panel1.TabIndex = 8
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 11)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        Me.LL_help.VisitedLinkColor = System.Drawing.Color.Navy
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = Global.mitaro.My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(353, 8)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_ok
        '
        Me.TB_ok.AutoSize = True
        Me.TB_ok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_ok.BackColor = System.Drawing.Color.White
        Me.TB_ok.Image = Global.mitaro.My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(434, 8)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(47, 23)
        Me.TB_ok.TabIndex = 1
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_ok.UseVisualStyleBackColor = False
        '
        'TXTk1nieuw
        '
        Me.TXTk1nieuw.BackColor = System.Drawing.Color.White
        Me.TXTk1nieuw.ForeColor = System.Drawing.Color.Navy
        Me.TXTk1nieuw.Location = New System.Drawing.Point(129, 100)
        Me.TXTk1nieuw.Name = "TXTk1nieuw"
        Me.TXTk1nieuw.Size = New System.Drawing.Size(309, 20)
        Me.TXTk1nieuw.TabIndex = 6
        Me.TXTk1nieuw.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(493, 35)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "omschrijving vrije velden"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(64, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Oud"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Nieuw"
        '
        'Lk1oud
        '
        Me.Lk1oud.AutoSize = True
        Me.Lk1oud.Location = New System.Drawing.Point(126, 72)
        Me.Lk1oud.Name = "Lk1oud"
        Me.Lk1oud.Size = New System.Drawing.Size(43, 13)
        Me.Lk1oud.TabIndex = 11
        Me.Lk1oud.Text = "Lk1oud"
        '
        'LK2oud
        '
        Me.LK2oud.AutoSize = True
        Me.LK2oud.Location = New System.Drawing.Point(126, 151)
        Me.LK2oud.Name = "LK2oud"
        Me.LK2oud.Size = New System.Drawing.Size(44, 13)
        Me.LK2oud.TabIndex = 15
        Me.LK2oud.Text = "LK2oud"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(64, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Nieuw"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(64, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Oud"
        '
        'TXTk2nieuw
        '
        Me.TXTk2nieuw.BackColor = System.Drawing.Color.White
        Me.TXTk2nieuw.ForeColor = System.Drawing.Color.Navy
        Me.TXTk2nieuw.Location = New System.Drawing.Point(129, 179)
        Me.TXTk2nieuw.Name = "TXTk2nieuw"
        Me.TXTk2nieuw.Size = New System.Drawing.Size(309, 20)
        Me.TXTk2nieuw.TabIndex = 12
        Me.TXTk2nieuw.TabStop = False
        '
        'kenmerk_oms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(493, 294)
        Me.Controls.Add(Me.LK2oud)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TXTk2nieuw)
        Me.Controls.Add(Me.Lk1oud)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TXTk1nieuw)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kenmerk_oms"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wijzigen"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TXTk1nieuw As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lk1oud As System.Windows.Forms.Label
    Friend WithEvents LK2oud As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXTk2nieuw As System.Windows.Forms.TextBox
End Class
