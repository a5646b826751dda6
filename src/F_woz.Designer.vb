<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Woz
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.wozdgv = New System.Windows.Forms.DataGridView
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_addwoz = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_editwoz = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TS_delwoz = New System.Windows.Forms.ToolStripButton
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.TS_ok = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.wozdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TS.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'wozdgv
        '
        Me.wozdgv.AllowUserToAddRows = False
        Me.wozdgv.AllowUserToDeleteRows = False
        Me.wozdgv.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wozdgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.wozdgv.BackgroundColor = System.Drawing.Color.White
        Me.wozdgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.wozdgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.wozdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.wozdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.wozdgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.wozdgv.EnableHeadersVisualStyles = False
        Me.wozdgv.GridColor = System.Drawing.Color.WhiteSmoke
        Me.wozdgv.Location = New System.Drawing.Point(3, 72)
        Me.wozdgv.Margin = New System.Windows.Forms.Padding(0)
        Me.wozdgv.Name = "wozdgv"
        Me.wozdgv.ReadOnly = True
        Me.wozdgv.RowHeadersVisible = False
        Me.wozdgv.Size = New System.Drawing.Size(333, 301)
        Me.wozdgv.TabIndex = 0
        '
        'TS
        '
        Me.TS.AutoSize = False
        Me.TS.Dock = System.Windows.Forms.DockStyle.None
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_addwoz, Me.ToolStripSeparator1, Me.TS_editwoz, Me.ToolStripSeparator2, Me.TS_delwoz})
        Me.TS.Location = New System.Drawing.Point(0, 36)
        Me.TS.Name = "TS"
        Me.TS.Size = New System.Drawing.Size(356, 25)
        Me.TS.TabIndex = 4
        Me.TS.Text = "TS"
        '
        'TS_addwoz
        '
        Me.TS_addwoz.Image = Global.mitaro.My.Resources.Resources.Add16
        Me.TS_addwoz.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_addwoz.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_addwoz.Name = "TS_addwoz"
        Me.TS_addwoz.Size = New System.Drawing.Size(112, 22)
        Me.TS_addwoz.Text = "Toevoegen Woz"
        Me.TS_addwoz.ToolTipText = "Toevoegen Woz (insert)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TS_editwoz
        '
        Me.TS_editwoz.Image = Global.mitaro.My.Resources.Resources.pen
        Me.TS_editwoz.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_editwoz.Name = "TS_editwoz"
        Me.TS_editwoz.Size = New System.Drawing.Size(98, 22)
        Me.TS_editwoz.Text = "Wijzigen Woz"
        Me.TS_editwoz.ToolTipText = "Wijzigen Woz (enter)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TS_delwoz
        '
        Me.TS_delwoz.ForeColor = System.Drawing.Color.Navy
        Me.TS_delwoz.Image = Global.mitaro.My.Resources.Resources.verwijder16
        Me.TS_delwoz.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_delwoz.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_delwoz.Name = "TS_delwoz"
        Me.TS_delwoz.Size = New System.Drawing.Size(102, 22)
        Me.TS_delwoz.Text = "Verwijder Woz"
        Me.TS_delwoz.ToolTipText = "Verwijder Woz (delete)"
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 10)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'TS_ok
        '
        Me.TS_ok.BackColor = System.Drawing.Color.White
        Me.TS_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.TS_ok.Location = New System.Drawing.Point(246, 7)
        Me.TS_ok.Name = "TS_ok"
        Me.TS_ok.Size = New System.Drawing.Size(79, 23)
        Me.TS_ok.TabIndex = 2
        Me.TS_ok.Text = "Sluiten"
        Me.TS_ok.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(356, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TS_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 384)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(356, 40)
        Me.Panel1.TabIndex = 5
        '
        'F_Woz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(357, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.wozdgv)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TS)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Woz"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "WOZ-gegevens"
        CType(Me.wozdgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wozdgv As System.Windows.Forms.DataGridView
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_addwoz As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_editwoz As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_delwoz As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_ok As System.Windows.Forms.Button
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
