<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class opm_add
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.BT_toevoegen = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TXTopm = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(9, 328)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = Global.mitaro.My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(321, 325)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(74, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'BT_toevoegen
        '
        Me.BT_toevoegen.AutoSize = True
        Me.BT_toevoegen.BackColor = System.Drawing.Color.White
        Me.BT_toevoegen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BT_toevoegen.Image = Global.mitaro.My.Resources.Resources.ok
        Me.BT_toevoegen.Location = New System.Drawing.Point(268, 325)
        Me.BT_toevoegen.Name = "BT_toevoegen"
        Me.BT_toevoegen.Size = New System.Drawing.Size(47, 23)
        Me.BT_toevoegen.TabIndex = 1
        Me.BT_toevoegen.Text = "Ok"
        Me.BT_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_toevoegen.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TXTopm)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 282)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TXTopm
        '
        Me.TXTopm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TXTopm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXTopm.ForeColor = System.Drawing.Color.Navy
        Me.TXTopm.Location = New System.Drawing.Point(3, 16)
        Me.TXTopm.Name = "TXTopm"
        Me.TXTopm.Size = New System.Drawing.Size(380, 263)
        Me.TXTopm.TabIndex = 0
        Me.TXTopm.Text = ""
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(386, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opm_add
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(405, 352)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.TB_annuleer)
        Me.Controls.Add(Me.BT_toevoegen)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "opm_add"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Toevoegen / wijzigen aantekening"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents BT_toevoegen As System.Windows.Forms.Button
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXTopm As System.Windows.Forms.RichTextBox
End Class
