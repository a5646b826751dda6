<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_K_gb_gw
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_K_gb_gw))
        Me.dgv_gb_gw = New System.Windows.Forms.DataGridView
        Me.gb_gw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.activasoort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.B_stop = New System.Windows.Forms.Button
        Me.B_kies_gb_gw = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.dgv_gb_gw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv_gb_gw
        '
        Me.dgv_gb_gw.AllowUserToAddRows = False
        Me.dgv_gb_gw.AllowUserToDeleteRows = False
        Me.dgv_gb_gw.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.dgv_gb_gw.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_gb_gw.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_gb_gw.BackgroundColor = System.Drawing.Color.White
        Me.dgv_gb_gw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv_gb_gw.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgv_gb_gw.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_gb_gw.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_gb_gw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_gb_gw.ColumnHeadersVisible = False
        Me.dgv_gb_gw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gb_gw, Me.activasoort})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_gb_gw.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgv_gb_gw.EnableHeadersVisualStyles = False
        Me.dgv_gb_gw.GridColor = System.Drawing.Color.WhiteSmoke
        Me.dgv_gb_gw.Location = New System.Drawing.Point(6, 12)
        Me.dgv_gb_gw.Name = "dgv_gb_gw"
        Me.dgv_gb_gw.ReadOnly = True
        Me.dgv_gb_gw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dgv_gb_gw.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgv_gb_gw.RowHeadersVisible = False
        Me.dgv_gb_gw.Size = New System.Drawing.Size(210, 115)
        Me.dgv_gb_gw.TabIndex = 0
        '
        'gb_gw
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.gb_gw.DefaultCellStyle = DataGridViewCellStyle3
        Me.gb_gw.HeaderText = "gb_gw"
        Me.gb_gw.Name = "gb_gw"
        Me.gb_gw.ReadOnly = True
        Me.gb_gw.Visible = False
        Me.gb_gw.Width = 43
        '
        'activasoort
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.activasoort.DefaultCellStyle = DataGridViewCellStyle4
        Me.activasoort.HeaderText = "activa soort"
        Me.activasoort.Name = "activasoort"
        Me.activasoort.ReadOnly = True
        Me.activasoort.Width = 5
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(11, 154)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'B_stop
        '
        Me.B_stop.AutoSize = True
        Me.B_stop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_stop.BackColor = System.Drawing.Color.White
        Me.B_stop.Image = My.Resources.Resources.verwijder16
        Me.B_stop.Location = New System.Drawing.Point(159, 151)
        Me.B_stop.Name = "B_stop"
        Me.B_stop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_stop.Size = New System.Drawing.Size(75, 23)
        Me.B_stop.TabIndex = 2
        Me.B_stop.Text = "Annuleer"
        Me.B_stop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.B_stop.UseVisualStyleBackColor = False
        '
        'B_kies_gb_gw
        '
        Me.B_kies_gb_gw.AutoSize = True
        Me.B_kies_gb_gw.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_kies_gb_gw.BackColor = System.Drawing.Color.White
        Me.B_kies_gb_gw.Image = My.Resources.Resources.ok
        Me.B_kies_gb_gw.Location = New System.Drawing.Point(106, 151)
        Me.B_kies_gb_gw.Name = "B_kies_gb_gw"
        Me.B_kies_gb_gw.Size = New System.Drawing.Size(47, 23)
        Me.B_kies_gb_gw.TabIndex = 1
        Me.B_kies_gb_gw.Text = "Ok"
        Me.B_kies_gb_gw.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.B_kies_gb_gw.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.dgv_gb_gw)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 133)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'F_K_gb_gw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(245, 179)
        Me.ControlBox = False
        Me.Controls.Add(Me.B_stop)
        Me.Controls.Add(Me.B_kies_gb_gw)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LL_help)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_K_gb_gw"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selecteer activasoort"
        CType(Me.dgv_gb_gw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv_gb_gw As System.Windows.Forms.DataGridView
    Friend WithEvents gb_gw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents activasoort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents B_kies_gb_gw As System.Windows.Forms.Button
    Friend WithEvents B_stop As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
