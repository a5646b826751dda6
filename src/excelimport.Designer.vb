<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class excelimport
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
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Laanschaf = New System.Windows.Forms.Label
        Me.Lrwf = New System.Windows.Forms.Label
        Me.Lrwc = New System.Windows.Forms.Label
        Me.Lcumf = New System.Windows.Forms.Label
        Me.Lcumc = New System.Windows.Forms.Label
        Me.Lhir = New System.Windows.Forms.Label
        Me.Ldesinv = New System.Windows.Forms.Label
        Me.Lregels = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BTavs = New System.Windows.Forms.Button
        Me.BTtotaal = New System.Windows.Forms.Button
        Me.BTopslaan = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowDrop = True
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DGV.Location = New System.Drawing.Point(3, 16)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(1254, 228)
        Me.DGV.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(172, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(444, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(444, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(718, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(718, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(1036, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(1036, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Label7"
        '
        'Laanschaf
        '
        Me.Laanschaf.AutoSize = True
        Me.Laanschaf.ForeColor = System.Drawing.Color.DimGray
        Me.Laanschaf.Location = New System.Drawing.Point(96, 40)
        Me.Laanschaf.Name = "Laanschaf"
        Me.Laanschaf.Size = New System.Drawing.Size(70, 13)
        Me.Laanschaf.TabIndex = 12
        Me.Laanschaf.Text = "investeringen"
        '
        'Lrwf
        '
        Me.Lrwf.AutoSize = True
        Me.Lrwf.ForeColor = System.Drawing.Color.DimGray
        Me.Lrwf.Location = New System.Drawing.Point(360, 40)
        Me.Lrwf.Name = "Lrwf"
        Me.Lrwf.Size = New System.Drawing.Size(78, 13)
        Me.Lrwf.TabIndex = 13
        Me.Lrwf.Text = "restwaarde fisc"
        '
        'Lrwc
        '
        Me.Lrwc.AutoSize = True
        Me.Lrwc.ForeColor = System.Drawing.Color.DimGray
        Me.Lrwc.Location = New System.Drawing.Point(360, 59)
        Me.Lrwc.Name = "Lrwc"
        Me.Lrwc.Size = New System.Drawing.Size(82, 13)
        Me.Lrwc.TabIndex = 14
        Me.Lrwc.Text = "restwaarde com"
        '
        'Lcumf
        '
        Me.Lcumf.AutoSize = True
        Me.Lcumf.ForeColor = System.Drawing.Color.DimGray
        Me.Lcumf.Location = New System.Drawing.Point(649, 40)
        Me.Lcumf.Name = "Lcumf"
        Me.Lcumf.Size = New System.Drawing.Size(63, 13)
        Me.Lcumf.TabIndex = 15
        Me.Lcumf.Text = "cum syrinex fisc"
        '
        'Lcumc
        '
        Me.Lcumc.AutoSize = True
        Me.Lcumc.ForeColor = System.Drawing.Color.DimGray
        Me.Lcumc.Location = New System.Drawing.Point(649, 59)
        Me.Lcumc.Name = "Lcumc"
        Me.Lcumc.Size = New System.Drawing.Size(67, 13)
        Me.Lcumc.TabIndex = 16
        Me.Lcumc.Text = "cum syrinex com"
        '
        'Lhir
        '
        Me.Lhir.AutoSize = True
        Me.Lhir.ForeColor = System.Drawing.Color.DimGray
        Me.Lhir.Location = New System.Drawing.Point(893, 40)
        Me.Lhir.Name = "Lhir"
        Me.Lhir.Size = New System.Drawing.Size(26, 13)
        Me.Lhir.TabIndex = 17
        Me.Lhir.Text = "HIR"
        '
        'Ldesinv
        '
        Me.Ldesinv.AutoSize = True
        Me.Ldesinv.ForeColor = System.Drawing.Color.DimGray
        Me.Ldesinv.Location = New System.Drawing.Point(893, 59)
        Me.Ldesinv.Name = "Ldesinv"
        Me.Ldesinv.Size = New System.Drawing.Size(137, 13)
        Me.Ldesinv.TabIndex = 18
        Me.Ldesinv.Text = "opbrengst desinvesteringen"
        '
        'Lregels
        '
        Me.Lregels.AutoSize = True
        Me.Lregels.ForeColor = System.Drawing.Color.DimGray
        Me.Lregels.Location = New System.Drawing.Point(96, 59)
        Me.Lregels.Name = "Lregels"
        Me.Lregels.Size = New System.Drawing.Size(67, 13)
        Me.Lregels.TabIndex = 19
        Me.Lregels.Text = "aantal regels"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.DGV)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 85)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1260, 247)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'BTavs
        '
        Me.BTavs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTavs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTavs.BackColor = System.Drawing.Color.White
        Me.BTavs.Image = My.Resources.Resources.pen16
        Me.BTavs.Location = New System.Drawing.Point(900, 4)
        Me.BTavs.Name = "BTavs"
        Me.BTavs.Size = New System.Drawing.Size(119, 23)
        Me.BTavs.TabIndex = 25
        Me.BTavs.Text = "Wijzig activasoort"
        Me.BTavs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTavs.UseVisualStyleBackColor = False
        '
        'BTtotaal
        '
        Me.BTtotaal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTtotaal.BackColor = System.Drawing.Color.White
        Me.BTtotaal.Image = My.Resources.Resources.CalculatorHS
        Me.BTtotaal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTtotaal.Location = New System.Drawing.Point(1025, 4)
        Me.BTtotaal.Name = "BTtotaal"
        Me.BTtotaal.Size = New System.Drawing.Size(119, 23)
        Me.BTtotaal.TabIndex = 24
        Me.BTtotaal.Text = "Bereken totalen"
        Me.BTtotaal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTtotaal.UseVisualStyleBackColor = False
        '
        'BTopslaan
        '
        Me.BTopslaan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTopslaan.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTopslaan.BackColor = System.Drawing.Color.White
        Me.BTopslaan.Image = My.Resources.Resources.ok
        Me.BTopslaan.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTopslaan.Location = New System.Drawing.Point(1150, 4)
        Me.BTopslaan.Name = "BTopslaan"
        Me.BTopslaan.Size = New System.Drawing.Size(119, 23)
        Me.BTopslaan.TabIndex = 23
        Me.BTopslaan.Text = "Volgende stap"
        Me.BTopslaan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTopslaan.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(15, 7)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 22
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'excelimport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1284, 348)
        Me.Controls.Add(Me.BTavs)
        Me.Controls.Add(Me.BTtotaal)
        Me.Controls.Add(Me.BTopslaan)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lregels)
        Me.Controls.Add(Me.Ldesinv)
        Me.Controls.Add(Me.Lhir)
        Me.Controls.Add(Me.Lcumc)
        Me.Controls.Add(Me.Lcumf)
        Me.Controls.Add(Me.Lrwc)
        Me.Controls.Add(Me.Lrwf)
        Me.Controls.Add(Me.Laanschaf)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Name = "excelimport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "import"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Laanschaf As System.Windows.Forms.Label
    Friend WithEvents Lrwf As System.Windows.Forms.Label
    Friend WithEvents Lrwc As System.Windows.Forms.Label
    Friend WithEvents Lcumf As System.Windows.Forms.Label
    Friend WithEvents Lcumc As System.Windows.Forms.Label
    Friend WithEvents Lhir As System.Windows.Forms.Label
    Friend WithEvents Ldesinv As System.Windows.Forms.Label
    Friend WithEvents Lregels As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents BTavs As System.Windows.Forms.Button
    Friend WithEvents BTtotaal As System.Windows.Forms.Button
    Friend WithEvents BTopslaan As System.Windows.Forms.Button
End Class
