<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Factuur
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TS = New System.Windows.Forms.ToolStrip()
        Me.TSfact = New System.Windows.Forms.ToolStripButton()
        Me.TStoon = New System.Windows.Forms.ToolStripButton()
        Me.TS_wijzig = New System.Windows.Forms.ToolStripButton()
        Me.TS_del = New System.Windows.Forms.ToolStripButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.BTok = New System.Windows.Forms.Button()
        Me.LL_help = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TS.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TS
        '
        Me.TS.AutoSize = False
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSfact, Me.TStoon, Me.TS_wijzig, Me.TS_del})
        Me.TS.Location = New System.Drawing.Point(0, 0)
        Me.TS.Name = "TS"
        Me.TS.Size = New System.Drawing.Size(529, 35)
        Me.TS.TabIndex = 0
        Me.TS.Text = "TS"
        '
        'TSfact
        '
        Me.TSfact.Image = My.Resources.Resources.Add16
        Me.TSfact.ImageTransparentColor = System.Drawing.Color.White
        Me.TSfact.Name = "TSfact"
        Me.TSfact.Size = New System.Drawing.Size(145, 32)
        Me.TSfact.Text = "Toevoegen Document"
        Me.TSfact.ToolTipText = "Toevoegen Factuur"
        '
        'TStoon
        '
        Me.TStoon.AutoToolTip = False
        Me.TStoon.Image = My.Resources.Resources.ActualSizeHS
        Me.TStoon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStoon.Name = "TStoon"
        Me.TStoon.Size = New System.Drawing.Size(114, 32)
        Me.TStoon.Text = "Toon Document"
        '
        'TS_wijzig
        '
        Me.TS_wijzig.Image = My.Resources.Resources.pen
        Me.TS_wijzig.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_wijzig.Name = "TS_wijzig"
        Me.TS_wijzig.Size = New System.Drawing.Size(118, 32)
        Me.TS_wijzig.Text = "Wijzig Document"
        '
        'TS_del
        '
        Me.TS_del.Image = My.Resources.Resources.verwijder16
        Me.TS_del.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_del.Name = "TS_del"
        Me.TS_del.Size = New System.Drawing.Size(135, 32)
        Me.TS_del.Text = "Verwijder Document"
        Me.TS_del.ToolTipText = "Verwijder Factuur"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.Location = New System.Drawing.Point(5, 38)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(517, 216)
        Me.DGV.TabIndex = 0
        '
        'BTok
        '
        Me.BTok.BackColor = System.Drawing.Color.White
        Me.BTok.Location = New System.Drawing.Point(442, 12)
        Me.BTok.Name = "BTok"
        Me.BTok.Size = New System.Drawing.Size(75, 23)
        Me.BTok.TabIndex = 52
        Me.BTok.Text = "Sluiten"
        Me.BTok.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 15)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 53
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.BTok)
        Me.Panel1.Location = New System.Drawing.Point(0, 260)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(529, 45)
        Me.Panel1.TabIndex = 54
        '
        'Factuur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(529, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.TS)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Factuur"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "factuur"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TSfact As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_del As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStoon As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTok As System.Windows.Forms.Button
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents TS_wijzig As System.Windows.Forms.ToolStripButton
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
