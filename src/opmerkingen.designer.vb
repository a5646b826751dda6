<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class opmerkingen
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_addaant = New System.Windows.Forms.ToolStripButton
        Me.TS_editaant = New System.Windows.Forms.ToolStripButton
        Me.TS_delaant = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BT_ok = New System.Windows.Forms.Button
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TS.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 348)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 50
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DGV.Location = New System.Drawing.Point(3, 16)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.Size = New System.Drawing.Size(464, 256)
        Me.DGV.TabIndex = 0
        '
        'TS
        '
        Me.TS.AutoSize = False
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_addaant, Me.TS_editaant, Me.TS_delaant})
        Me.TS.Location = New System.Drawing.Point(0, 0)
        Me.TS.Name = "TS"
        Me.TS.Size = New System.Drawing.Size(494, 25)
        Me.TS.TabIndex = 4
        Me.TS.Text = "TS"
        '
        'TS_addaant
        '
        Me.TS_addaant.Image = My.Resources.Resources.Add16
        Me.TS_addaant.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_addaant.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_addaant.Name = "TS_addaant"
        Me.TS_addaant.Size = New System.Drawing.Size(143, 22)
        Me.TS_addaant.Text = "Toevoegen Aantekening"
        Me.TS_addaant.ToolTipText = "Toevoegen Aantekening"
        '
        'TS_editaant
        '
        Me.TS_editaant.Image = My.Resources.Resources.pen
        Me.TS_editaant.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_editaant.Name = "TS_editaant"
        Me.TS_editaant.Size = New System.Drawing.Size(130, 22)
        Me.TS_editaant.Text = "Wijzigen Aantekening"
        Me.TS_editaant.ToolTipText = "Wijzigen Aantekening"
        '
        'TS_delaant
        '
        Me.TS_delaant.Image = My.Resources.Resources.verwijder16
        Me.TS_delaant.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_delaant.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_delaant.Name = "TS_delaant"
        Me.TS_delaant.Size = New System.Drawing.Size(134, 22)
        Me.TS_delaant.Text = "Verwijder Aantekening"
        Me.TS_delaant.ToolTipText = "Verwijder Aantekening"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.DGV)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 275)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_ok
        '
        Me.BT_ok.BackColor = System.Drawing.Color.White
        Me.BT_ok.Location = New System.Drawing.Point(407, 343)
        Me.BT_ok.Name = "BT_ok"
        Me.BT_ok.Size = New System.Drawing.Size(75, 23)
        Me.BT_ok.TabIndex = 53
        Me.BT_ok.Text = "Sluiten"
        Me.BT_ok.UseVisualStyleBackColor = False
        '
        'opmerkingen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(494, 370)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BT_ok)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.TS)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "opmerkingen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aantekeningen"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_addaant As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_editaant As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_delaant As System.Windows.Forms.ToolStripButton
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BT_ok As System.Windows.Forms.Button
End Class
