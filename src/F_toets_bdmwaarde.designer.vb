<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_toets_bdmwaarde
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGV_bdmw = New System.Windows.Forms.DataGridView()
        Me.B_avs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_middel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_aanschaf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_syrinex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_afsvj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_rij = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_syrinex_na_cor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_grond = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_jaar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_woz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_gebouw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_beperkingsjaar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_eigengebruik = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_hir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bt_close = New System.Windows.Forms.Button()
        Me.Bt_controle = New System.Windows.Forms.Button()
        CType(Me.DGV_bdmw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV_bdmw
        '
        Me.DGV_bdmw.AllowUserToAddRows = False
        Me.DGV_bdmw.AllowUserToDeleteRows = False
        Me.DGV_bdmw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_bdmw.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.DGV_bdmw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_bdmw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.B_avs, Me.B_id, Me.B_middel, Me.B_aanschaf, Me.B_syrinex, Me.B_afsvj, Me.B_rij, Me.B_syrinex_na_cor, Me.B_grond, Me.B_jaar, Me.B_woz, Me.B_gebouw, Me.B_beperkingsjaar, Me.B_eigengebruik, Me.B_hir})
        Me.DGV_bdmw.Location = New System.Drawing.Point(0, 12)
        Me.DGV_bdmw.Name = "DGV_bdmw"
        Me.DGV_bdmw.ReadOnly = True
        Me.DGV_bdmw.RowHeadersVisible = False
        Me.DGV_bdmw.Size = New System.Drawing.Size(12, 0)
        Me.DGV_bdmw.TabIndex = 0
        '
        'B_avs
        '
        Me.B_avs.HeaderText = "B_avs"
        Me.B_avs.Name = "B_avs"
        Me.B_avs.ReadOnly = True
        Me.B_avs.Width = 40
        '
        'B_id
        '
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.B_id.DefaultCellStyle = DataGridViewCellStyle1
        Me.B_id.HeaderText = "B_id"
        Me.B_id.Name = "B_id"
        Me.B_id.ReadOnly = True
        Me.B_id.Width = 40
        '
        'B_middel
        '
        Me.B_middel.HeaderText = "B_middel"
        Me.B_middel.Name = "B_middel"
        Me.B_middel.ReadOnly = True
        Me.B_middel.Width = 80
        '
        'B_aanschaf
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.B_aanschaf.DefaultCellStyle = DataGridViewCellStyle2
        Me.B_aanschaf.HeaderText = "B_aanschaf"
        Me.B_aanschaf.Name = "B_aanschaf"
        Me.B_aanschaf.ReadOnly = True
        Me.B_aanschaf.Width = 90
        '
        'B_syrinex
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.B_syrinex.DefaultCellStyle = DataGridViewCellStyle3
        Me.B_syrinex.HeaderText = "B_syrinex"
        Me.B_syrinex.Name = "B_syrinex"
        Me.B_syrinex.ReadOnly = True
        Me.B_syrinex.Width = 90
        '
        'B_afsvj
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.B_afsvj.DefaultCellStyle = DataGridViewCellStyle4
        Me.B_afsvj.HeaderText = "B_afsvj"
        Me.B_afsvj.Name = "B_afsvj"
        Me.B_afsvj.ReadOnly = True
        '
        'B_rij
        '
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.B_rij.DefaultCellStyle = DataGridViewCellStyle5
        Me.B_rij.HeaderText = "B_rij"
        Me.B_rij.Name = "B_rij"
        Me.B_rij.ReadOnly = True
        Me.B_rij.Width = 40
        '
        'B_syrinex_na_cor
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.B_syrinex_na_cor.DefaultCellStyle = DataGridViewCellStyle6
        Me.B_syrinex_na_cor.HeaderText = "B_syrinex_na_cor"
        Me.B_syrinex_na_cor.Name = "B_syrinex_na_cor"
        Me.B_syrinex_na_cor.ReadOnly = True
        Me.B_syrinex_na_cor.Width = 90
        '
        'B_grond
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.B_grond.DefaultCellStyle = DataGridViewCellStyle7
        Me.B_grond.HeaderText = "B_grond"
        Me.B_grond.Name = "B_grond"
        Me.B_grond.ReadOnly = True
        Me.B_grond.Width = 90
        '
        'B_jaar
        '
        Me.B_jaar.HeaderText = "B_jaar"
        Me.B_jaar.Name = "B_jaar"
        Me.B_jaar.ReadOnly = True
        Me.B_jaar.Width = 40
        '
        'B_woz
        '
        DataGridViewCellStyle8.NullValue = Nothing
        Me.B_woz.DefaultCellStyle = DataGridViewCellStyle8
        Me.B_woz.HeaderText = "B_woz"
        Me.B_woz.Name = "B_woz"
        Me.B_woz.ReadOnly = True
        Me.B_woz.Width = 90
        '
        'B_gebouw
        '
        Me.B_gebouw.HeaderText = "B_gebouw"
        Me.B_gebouw.Name = "B_gebouw"
        Me.B_gebouw.ReadOnly = True
        Me.B_gebouw.Width = 80
        '
        'B_beperkingsjaar
        '
        Me.B_beperkingsjaar.HeaderText = "B_beperkingsjaar"
        Me.B_beperkingsjaar.Name = "B_beperkingsjaar"
        Me.B_beperkingsjaar.ReadOnly = True
        '
        'B_eigengebruik
        '
        Me.B_eigengebruik.HeaderText = "B_eigengebruik"
        Me.B_eigengebruik.Name = "B_eigengebruik"
        Me.B_eigengebruik.ReadOnly = True
        '
        'B_hir
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.B_hir.DefaultCellStyle = DataGridViewCellStyle9
        Me.B_hir.HeaderText = "B_hir"
        Me.B_hir.Name = "B_hir"
        Me.B_hir.ReadOnly = True
        '
        'Bt_close
        '
        Me.Bt_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_close.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bt_close.Location = New System.Drawing.Point(-63, -27)
        Me.Bt_close.Name = "Bt_close"
        Me.Bt_close.Size = New System.Drawing.Size(75, 23)
        Me.Bt_close.TabIndex = 1
        Me.Bt_close.Text = "Afsluiten"
        Me.Bt_close.UseVisualStyleBackColor = True
        '
        'Bt_controle
        '
        Me.Bt_controle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_controle.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bt_controle.Location = New System.Drawing.Point(12, -27)
        Me.Bt_controle.Name = "Bt_controle"
        Me.Bt_controle.Size = New System.Drawing.Size(75, 23)
        Me.Bt_controle.TabIndex = 2
        Me.Bt_controle.UseVisualStyleBackColor = True
        Me.Bt_controle.Visible = False
        '
        'F_toets_bdmwaarde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(24, 8)
        Me.Controls.Add(Me.Bt_controle)
        Me.Controls.Add(Me.Bt_close)
        Me.Controls.Add(Me.DGV_bdmw)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "F_toets_bdmwaarde"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "F_toets_bdwaarde"
        CType(Me.DGV_bdmw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV_bdmw As System.Windows.Forms.DataGridView
    Friend WithEvents Bt_close As System.Windows.Forms.Button
    Friend WithEvents Bt_controle As System.Windows.Forms.Button
    Friend WithEvents B_avs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_middel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_aanschaf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_syrinex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_afsvj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_rij As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_syrinex_na_cor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_grond As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_jaar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_woz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_gebouw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_beperkingsjaar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_eigengebruik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_hir As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
