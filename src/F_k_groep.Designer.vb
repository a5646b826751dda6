<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_k_groep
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_k_groep))
        Me.dgv_groep = New System.Windows.Forms.DataGridView
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.B_stop = New System.Windows.Forms.Button
        Me.B_kies_groep = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.dgv_groep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv_groep
        '
        Me.dgv_groep.AllowUserToAddRows = False
        Me.dgv_groep.AllowUserToDeleteRows = False
        Me.dgv_groep.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.dgv_groep.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv_groep.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgv_groep.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_groep.BackgroundColor = System.Drawing.Color.White
        Me.dgv_groep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv_groep.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_groep.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv_groep.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_groep.ColumnHeadersVisible = False
        Me.dgv_groep.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgv_groep.EnableHeadersVisualStyles = False
        Me.dgv_groep.GridColor = System.Drawing.Color.WhiteSmoke
        Me.dgv_groep.Location = New System.Drawing.Point(17, 13)
        Me.dgv_groep.MultiSelect = False
        Me.dgv_groep.Name = "dgv_groep"
        Me.dgv_groep.ReadOnly = True
        Me.dgv_groep.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgv_groep.RowHeadersVisible = False
        Me.dgv_groep.Size = New System.Drawing.Size(240, 231)
        Me.dgv_groep.TabIndex = 0
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(14, 278)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 4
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
        Me.B_stop.Location = New System.Drawing.Point(215, 275)
        Me.B_stop.Name = "B_stop"
        Me.B_stop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_stop.Size = New System.Drawing.Size(75, 23)
        Me.B_stop.TabIndex = 63
        Me.B_stop.Text = "Annuleer"
        Me.B_stop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.B_stop.UseVisualStyleBackColor = False
        '
        'B_kies_groep
        '
        Me.B_kies_groep.AutoSize = True
        Me.B_kies_groep.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B_kies_groep.BackColor = System.Drawing.Color.White
        Me.B_kies_groep.Image = My.Resources.Resources.ok
        Me.B_kies_groep.Location = New System.Drawing.Point(162, 275)
        Me.B_kies_groep.Name = "B_kies_groep"
        Me.B_kies_groep.Size = New System.Drawing.Size(47, 23)
        Me.B_kies_groep.TabIndex = 62
        Me.B_kies_groep.Text = "Ok"
        Me.B_kies_groep.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.B_kies_groep.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.dgv_groep)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 250)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'F_k_groep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(303, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.B_stop)
        Me.Controls.Add(Me.B_kies_groep)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LL_help)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_k_groep"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selecteer groep"
        CType(Me.dgv_groep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv_groep As System.Windows.Forms.DataGridView
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents B_stop As System.Windows.Forms.Button
    Friend WithEvents B_kies_groep As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
