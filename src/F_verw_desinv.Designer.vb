<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_verw_desinv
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
    Me.components = New System.ComponentModel.Container()
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.Dgv_naw = New System.Windows.Forms.DataGridView()
    Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NummerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.VlgnrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NaamDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AdresDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.PostcodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.WoonplaatsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.JaarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfsdatumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.VjjaarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NAWBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.LasDataSet = New mitaro.lasDataSet()
    Me.NAWTableAdapter = New mitaro.lasDataSetTableAdapters.NAWTableAdapter()
    Me.DataGridView2 = New System.Windows.Forms.DataGridView()
    Me.IdDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GroepDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.MiddelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.InvesteringDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.IngebruikDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AanschafDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfschpercDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HerinvresDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RestwrdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DddesinvestDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.BedragdesinvDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.FilterDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfspercnwDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GbgwDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GebouwDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfspcDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CumafsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CumafscDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.WozcorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SyrinexDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfscDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Bw31122006DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfsbakDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AfsbakcDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.WozwaardeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.OndergrondDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.BeleggingDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ActivaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.ActivaTableAdapter = New mitaro.lasDataSetTableAdapters.activaTableAdapter()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.LL_help = New System.Windows.Forms.LinkLabel()
    Me.Bt_verw_regel = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.DataGridView1 = New System.Windows.Forms.DataGridView()
    Me.MiddelDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.IdDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.WozBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.WozTableAdapter = New mitaro.lasDataSetTableAdapters.WozTableAdapter()
    CType(Me.Dgv_naw, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NAWBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ActivaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WozBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Dgv_naw
    '
    Me.Dgv_naw.AllowUserToAddRows = False
    Me.Dgv_naw.AllowUserToDeleteRows = False
    Me.Dgv_naw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Dgv_naw.AutoGenerateColumns = False
    Me.Dgv_naw.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Dgv_naw.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.Dgv_naw.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.Dgv_naw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.Dgv_naw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.NummerDataGridViewTextBoxColumn, Me.VlgnrDataGridViewTextBoxColumn, Me.NaamDataGridViewTextBoxColumn, Me.AdresDataGridViewTextBoxColumn, Me.PostcodeDataGridViewTextBoxColumn, Me.WoonplaatsDataGridViewTextBoxColumn, Me.JaarDataGridViewTextBoxColumn, Me.AfsdatumDataGridViewTextBoxColumn, Me.VjjaarDataGridViewTextBoxColumn})
    Me.Dgv_naw.DataSource = Me.NAWBindingSource
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
    DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Navy
    DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Dgv_naw.DefaultCellStyle = DataGridViewCellStyle7
    Me.Dgv_naw.EnableHeadersVisualStyles = False
    Me.Dgv_naw.GridColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Dgv_naw.Location = New System.Drawing.Point(2, 2)
    Me.Dgv_naw.Name = "Dgv_naw"
    Me.Dgv_naw.ReadOnly = True
    Me.Dgv_naw.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    Me.Dgv_naw.RowHeadersVisible = False
    Me.Dgv_naw.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.Dgv_naw.ShowCellErrors = False
    Me.Dgv_naw.ShowCellToolTips = False
    Me.Dgv_naw.ShowEditingIcon = False
    Me.Dgv_naw.ShowRowErrors = False
    Me.Dgv_naw.Size = New System.Drawing.Size(914, 44)
    Me.Dgv_naw.TabIndex = 0
    Me.Dgv_naw.TabStop = False
    '
    'IdDataGridViewTextBoxColumn
    '
    Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
    Me.IdDataGridViewTextBoxColumn.HeaderText = "Id"
    Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
    Me.IdDataGridViewTextBoxColumn.ReadOnly = True
    Me.IdDataGridViewTextBoxColumn.Visible = False
    '
    'NummerDataGridViewTextBoxColumn
    '
    Me.NummerDataGridViewTextBoxColumn.DataPropertyName = "Nummer"
    Me.NummerDataGridViewTextBoxColumn.HeaderText = "Nummer"
    Me.NummerDataGridViewTextBoxColumn.Name = "NummerDataGridViewTextBoxColumn"
    Me.NummerDataGridViewTextBoxColumn.ReadOnly = True
    '
    'VlgnrDataGridViewTextBoxColumn
    '
    Me.VlgnrDataGridViewTextBoxColumn.DataPropertyName = "vlgnr"
    Me.VlgnrDataGridViewTextBoxColumn.HeaderText = "vlgnr"
    Me.VlgnrDataGridViewTextBoxColumn.Name = "VlgnrDataGridViewTextBoxColumn"
    Me.VlgnrDataGridViewTextBoxColumn.ReadOnly = True
    '
    'NaamDataGridViewTextBoxColumn
    '
    Me.NaamDataGridViewTextBoxColumn.DataPropertyName = "Naam"
    Me.NaamDataGridViewTextBoxColumn.HeaderText = "Naam"
    Me.NaamDataGridViewTextBoxColumn.Name = "NaamDataGridViewTextBoxColumn"
    Me.NaamDataGridViewTextBoxColumn.ReadOnly = True
    '
    'AdresDataGridViewTextBoxColumn
    '
    Me.AdresDataGridViewTextBoxColumn.DataPropertyName = "Adres"
    Me.AdresDataGridViewTextBoxColumn.HeaderText = "Adres"
    Me.AdresDataGridViewTextBoxColumn.Name = "AdresDataGridViewTextBoxColumn"
    Me.AdresDataGridViewTextBoxColumn.ReadOnly = True
    '
    'PostcodeDataGridViewTextBoxColumn
    '
    Me.PostcodeDataGridViewTextBoxColumn.DataPropertyName = "Postcode"
    Me.PostcodeDataGridViewTextBoxColumn.HeaderText = "Postcode"
    Me.PostcodeDataGridViewTextBoxColumn.Name = "PostcodeDataGridViewTextBoxColumn"
    Me.PostcodeDataGridViewTextBoxColumn.ReadOnly = True
    '
    'WoonplaatsDataGridViewTextBoxColumn
    '
    Me.WoonplaatsDataGridViewTextBoxColumn.DataPropertyName = "Woonplaats"
    Me.WoonplaatsDataGridViewTextBoxColumn.HeaderText = "Woonplaats"
    Me.WoonplaatsDataGridViewTextBoxColumn.Name = "WoonplaatsDataGridViewTextBoxColumn"
    Me.WoonplaatsDataGridViewTextBoxColumn.ReadOnly = True
    '
    'JaarDataGridViewTextBoxColumn
    '
    Me.JaarDataGridViewTextBoxColumn.DataPropertyName = "jaar"
    Me.JaarDataGridViewTextBoxColumn.HeaderText = "jaar"
    Me.JaarDataGridViewTextBoxColumn.Name = "JaarDataGridViewTextBoxColumn"
    Me.JaarDataGridViewTextBoxColumn.ReadOnly = True
    '
    'AfsdatumDataGridViewTextBoxColumn
    '
    Me.AfsdatumDataGridViewTextBoxColumn.DataPropertyName = "afsdatum"
    Me.AfsdatumDataGridViewTextBoxColumn.HeaderText = "afsdatum"
    Me.AfsdatumDataGridViewTextBoxColumn.Name = "AfsdatumDataGridViewTextBoxColumn"
    Me.AfsdatumDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfsdatumDataGridViewTextBoxColumn.Visible = False
    '
    'VjjaarDataGridViewTextBoxColumn
    '
    Me.VjjaarDataGridViewTextBoxColumn.DataPropertyName = "vj_jaar"
    Me.VjjaarDataGridViewTextBoxColumn.HeaderText = "vj_jaar"
    Me.VjjaarDataGridViewTextBoxColumn.Name = "VjjaarDataGridViewTextBoxColumn"
    Me.VjjaarDataGridViewTextBoxColumn.ReadOnly = True
    Me.VjjaarDataGridViewTextBoxColumn.Visible = False
    '
    'NAWBindingSource
    '
    Me.NAWBindingSource.DataMember = "NAW"
    Me.NAWBindingSource.DataSource = Me.LasDataSet
    '
    'LasDataSet
    '
    Me.LasDataSet.DataSetName = "lasDataSet"
    Me.LasDataSet.Locale = New System.Globalization.CultureInfo("en-US")
    Me.LasDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'NAWTableAdapter
    '
    Me.NAWTableAdapter.ClearBeforeFill = True
    '
    'DataGridView2
    '
    Me.DataGridView2.AllowUserToAddRows = False
    DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
    Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.DataGridView2.AutoGenerateColumns = False
    Me.DataGridView2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Navy
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
    Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn1, Me.GroepDataGridViewTextBoxColumn, Me.MiddelDataGridViewTextBoxColumn, Me.InvesteringDataGridViewTextBoxColumn, Me.IngebruikDataGridViewTextBoxColumn, Me.AanschafDataGridViewTextBoxColumn, Me.AfschpercDataGridViewTextBoxColumn, Me.HerinvresDataGridViewTextBoxColumn, Me.RestwrdDataGridViewTextBoxColumn, Me.DddesinvestDataGridViewTextBoxColumn, Me.BedragdesinvDataGridViewTextBoxColumn, Me.FilterDataGridViewTextBoxColumn, Me.AfspercnwDataGridViewTextBoxColumn, Me.GbgwDataGridViewTextBoxColumn, Me.GebouwDataGridViewTextBoxColumn, Me.AfspcDataGridViewTextBoxColumn, Me.CumafsDataGridViewTextBoxColumn, Me.CumafscDataGridViewTextBoxColumn, Me.WozcorDataGridViewTextBoxColumn, Me.SyrinexDataGridViewTextBoxColumn, Me.AfscDataGridViewTextBoxColumn, Me.Bw31122006DataGridViewTextBoxColumn, Me.AfsbakDataGridViewTextBoxColumn, Me.AfsbakcDataGridViewTextBoxColumn, Me.WozwaardeDataGridViewTextBoxColumn, Me.OndergrondDataGridViewTextBoxColumn, Me.BeleggingDataGridViewTextBoxColumn})
    Me.DataGridView2.DataSource = Me.ActivaBindingSource
    Me.DataGridView2.EnableHeadersVisualStyles = False
    Me.DataGridView2.GridColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.DataGridView2.Location = New System.Drawing.Point(2, 75)
    Me.DataGridView2.Name = "DataGridView2"
    Me.DataGridView2.ReadOnly = True
    Me.DataGridView2.RowHeadersWidth = 40
    Me.DataGridView2.Size = New System.Drawing.Size(914, 387)
    Me.DataGridView2.TabIndex = 1
    '
    'IdDataGridViewTextBoxColumn1
    '
    Me.IdDataGridViewTextBoxColumn1.DataPropertyName = "id"
    Me.IdDataGridViewTextBoxColumn1.HeaderText = "id"
    Me.IdDataGridViewTextBoxColumn1.Name = "IdDataGridViewTextBoxColumn1"
    Me.IdDataGridViewTextBoxColumn1.ReadOnly = True
    Me.IdDataGridViewTextBoxColumn1.Width = 40
    '
    'GroepDataGridViewTextBoxColumn
    '
    Me.GroepDataGridViewTextBoxColumn.DataPropertyName = "Groep"
    Me.GroepDataGridViewTextBoxColumn.HeaderText = "Groep"
    Me.GroepDataGridViewTextBoxColumn.Name = "GroepDataGridViewTextBoxColumn"
    Me.GroepDataGridViewTextBoxColumn.ReadOnly = True
    Me.GroepDataGridViewTextBoxColumn.Width = 200
    '
    'MiddelDataGridViewTextBoxColumn
    '
    Me.MiddelDataGridViewTextBoxColumn.DataPropertyName = "Middel"
    Me.MiddelDataGridViewTextBoxColumn.HeaderText = "Middel"
    Me.MiddelDataGridViewTextBoxColumn.Name = "MiddelDataGridViewTextBoxColumn"
    Me.MiddelDataGridViewTextBoxColumn.ReadOnly = True
    Me.MiddelDataGridViewTextBoxColumn.Width = 200
    '
    'InvesteringDataGridViewTextBoxColumn
    '
    Me.InvesteringDataGridViewTextBoxColumn.DataPropertyName = "Investering"
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle14.Format = "d"
    DataGridViewCellStyle14.NullValue = Nothing
    Me.InvesteringDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle14
    Me.InvesteringDataGridViewTextBoxColumn.HeaderText = "Investering"
    Me.InvesteringDataGridViewTextBoxColumn.Name = "InvesteringDataGridViewTextBoxColumn"
    Me.InvesteringDataGridViewTextBoxColumn.ReadOnly = True
    '
    'IngebruikDataGridViewTextBoxColumn
    '
    Me.IngebruikDataGridViewTextBoxColumn.DataPropertyName = "Ingebruik"
    Me.IngebruikDataGridViewTextBoxColumn.HeaderText = "Ingebruik"
    Me.IngebruikDataGridViewTextBoxColumn.Name = "IngebruikDataGridViewTextBoxColumn"
    Me.IngebruikDataGridViewTextBoxColumn.ReadOnly = True
    Me.IngebruikDataGridViewTextBoxColumn.Visible = False
    '
    'AanschafDataGridViewTextBoxColumn
    '
    Me.AanschafDataGridViewTextBoxColumn.DataPropertyName = "Aanschaf"
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle15.Format = "N2"
    DataGridViewCellStyle15.NullValue = Nothing
    Me.AanschafDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle15
    Me.AanschafDataGridViewTextBoxColumn.HeaderText = "Aanschaf"
    Me.AanschafDataGridViewTextBoxColumn.Name = "AanschafDataGridViewTextBoxColumn"
    Me.AanschafDataGridViewTextBoxColumn.ReadOnly = True
    '
    'AfschpercDataGridViewTextBoxColumn
    '
    Me.AfschpercDataGridViewTextBoxColumn.DataPropertyName = "Afschperc"
    Me.AfschpercDataGridViewTextBoxColumn.HeaderText = "Afschperc"
    Me.AfschpercDataGridViewTextBoxColumn.Name = "AfschpercDataGridViewTextBoxColumn"
    Me.AfschpercDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfschpercDataGridViewTextBoxColumn.Visible = False
    '
    'HerinvresDataGridViewTextBoxColumn
    '
    Me.HerinvresDataGridViewTextBoxColumn.DataPropertyName = "Herinvres"
    Me.HerinvresDataGridViewTextBoxColumn.HeaderText = "Herinvres"
    Me.HerinvresDataGridViewTextBoxColumn.Name = "HerinvresDataGridViewTextBoxColumn"
    Me.HerinvresDataGridViewTextBoxColumn.ReadOnly = True
    Me.HerinvresDataGridViewTextBoxColumn.Visible = False
    '
    'RestwrdDataGridViewTextBoxColumn
    '
    Me.RestwrdDataGridViewTextBoxColumn.DataPropertyName = "Restwrd"
    Me.RestwrdDataGridViewTextBoxColumn.HeaderText = "Restwrd"
    Me.RestwrdDataGridViewTextBoxColumn.Name = "RestwrdDataGridViewTextBoxColumn"
    Me.RestwrdDataGridViewTextBoxColumn.ReadOnly = True
    Me.RestwrdDataGridViewTextBoxColumn.Visible = False
    '
    'DddesinvestDataGridViewTextBoxColumn
    '
    Me.DddesinvestDataGridViewTextBoxColumn.DataPropertyName = "Dd_desinvest"
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle13.Format = "d"
    DataGridViewCellStyle13.NullValue = Nothing
    Me.DddesinvestDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle13
    Me.DddesinvestDataGridViewTextBoxColumn.HeaderText = "Dd_desinvest"
    Me.DddesinvestDataGridViewTextBoxColumn.Name = "DddesinvestDataGridViewTextBoxColumn"
    Me.DddesinvestDataGridViewTextBoxColumn.ReadOnly = True
    '
    'BedragdesinvDataGridViewTextBoxColumn
    '
    Me.BedragdesinvDataGridViewTextBoxColumn.DataPropertyName = "Bedragdesinv"
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle10.Format = "N2"
    DataGridViewCellStyle10.NullValue = Nothing
    Me.BedragdesinvDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
    Me.BedragdesinvDataGridViewTextBoxColumn.HeaderText = "Bedragdesinv"
    Me.BedragdesinvDataGridViewTextBoxColumn.Name = "BedragdesinvDataGridViewTextBoxColumn"
    Me.BedragdesinvDataGridViewTextBoxColumn.ReadOnly = True
    '
    'FilterDataGridViewTextBoxColumn
    '
    Me.FilterDataGridViewTextBoxColumn.DataPropertyName = "filter"
    Me.FilterDataGridViewTextBoxColumn.HeaderText = "filter"
    Me.FilterDataGridViewTextBoxColumn.Name = "FilterDataGridViewTextBoxColumn"
    Me.FilterDataGridViewTextBoxColumn.ReadOnly = True
    Me.FilterDataGridViewTextBoxColumn.Visible = False
    '
    'AfspercnwDataGridViewTextBoxColumn
    '
    Me.AfspercnwDataGridViewTextBoxColumn.DataPropertyName = "afsperc_nw"
    Me.AfspercnwDataGridViewTextBoxColumn.HeaderText = "afsperc_nw"
    Me.AfspercnwDataGridViewTextBoxColumn.Name = "AfspercnwDataGridViewTextBoxColumn"
    Me.AfspercnwDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfspercnwDataGridViewTextBoxColumn.Visible = False
    '
    'GbgwDataGridViewTextBoxColumn
    '
    Me.GbgwDataGridViewTextBoxColumn.DataPropertyName = "gb_gw"
    Me.GbgwDataGridViewTextBoxColumn.HeaderText = "gb_gw"
    Me.GbgwDataGridViewTextBoxColumn.Name = "GbgwDataGridViewTextBoxColumn"
    Me.GbgwDataGridViewTextBoxColumn.ReadOnly = True
    Me.GbgwDataGridViewTextBoxColumn.Visible = False
    '
    'GebouwDataGridViewTextBoxColumn
    '
    Me.GebouwDataGridViewTextBoxColumn.DataPropertyName = "Gebouw"
    Me.GebouwDataGridViewTextBoxColumn.HeaderText = "Gebouw"
    Me.GebouwDataGridViewTextBoxColumn.Name = "GebouwDataGridViewTextBoxColumn"
    Me.GebouwDataGridViewTextBoxColumn.ReadOnly = True
    Me.GebouwDataGridViewTextBoxColumn.Visible = False
    '
    'AfspcDataGridViewTextBoxColumn
    '
    Me.AfspcDataGridViewTextBoxColumn.DataPropertyName = "syrinex_p_c"
    Me.AfspcDataGridViewTextBoxColumn.HeaderText = "syrinex_p_c"
    Me.AfspcDataGridViewTextBoxColumn.Name = "AfspcDataGridViewTextBoxColumn"
    Me.AfspcDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfspcDataGridViewTextBoxColumn.Visible = False
    '
    'CumafsDataGridViewTextBoxColumn
    '
    Me.CumafsDataGridViewTextBoxColumn.DataPropertyName = "cum_syrinex"
    Me.CumafsDataGridViewTextBoxColumn.HeaderText = "cum_syrinex"
    Me.CumafsDataGridViewTextBoxColumn.Name = "CumafsDataGridViewTextBoxColumn"
    Me.CumafsDataGridViewTextBoxColumn.ReadOnly = True
    Me.CumafsDataGridViewTextBoxColumn.Visible = False
    '
    'CumafscDataGridViewTextBoxColumn
    '
    Me.CumafscDataGridViewTextBoxColumn.DataPropertyName = "cum_syrinex_c"
    Me.CumafscDataGridViewTextBoxColumn.HeaderText = "cum_syrinex_c"
    Me.CumafscDataGridViewTextBoxColumn.Name = "CumafscDataGridViewTextBoxColumn"
    Me.CumafscDataGridViewTextBoxColumn.ReadOnly = True
    Me.CumafscDataGridViewTextBoxColumn.Visible = False
    '
    'WozcorDataGridViewTextBoxColumn
    '
    Me.WozcorDataGridViewTextBoxColumn.DataPropertyName = "woz_cor"
    Me.WozcorDataGridViewTextBoxColumn.HeaderText = "woz_cor"
    Me.WozcorDataGridViewTextBoxColumn.Name = "WozcorDataGridViewTextBoxColumn"
    Me.WozcorDataGridViewTextBoxColumn.ReadOnly = True
    Me.WozcorDataGridViewTextBoxColumn.Visible = False
    '
    'SyrinexDataGridViewTextBoxColumn
    '
    Me.SyrinexDataGridViewTextBoxColumn.DataPropertyName = "syrinex"
    Me.SyrinexDataGridViewTextBoxColumn.HeaderText = "syrinex"
    Me.SyrinexDataGridViewTextBoxColumn.Name = "SyrinexDataGridViewTextBoxColumn"
    Me.SyrinexDataGridViewTextBoxColumn.ReadOnly = True
    Me.SyrinexDataGridViewTextBoxColumn.Visible = False
    '
    'AfscDataGridViewTextBoxColumn
    '
    Me.AfscDataGridViewTextBoxColumn.DataPropertyName = "syrinex_c"
    Me.AfscDataGridViewTextBoxColumn.HeaderText = "syrinex_c"
    Me.AfscDataGridViewTextBoxColumn.Name = "AfscDataGridViewTextBoxColumn"
    Me.AfscDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfscDataGridViewTextBoxColumn.Visible = False
    '
    'Bw31122006DataGridViewTextBoxColumn
    '
    Me.Bw31122006DataGridViewTextBoxColumn.DataPropertyName = "bw31122006"
    Me.Bw31122006DataGridViewTextBoxColumn.HeaderText = "bw31122006"
    Me.Bw31122006DataGridViewTextBoxColumn.Name = "Bw31122006DataGridViewTextBoxColumn"
    Me.Bw31122006DataGridViewTextBoxColumn.ReadOnly = True
    Me.Bw31122006DataGridViewTextBoxColumn.Visible = False
    '
    'AfsbakDataGridViewTextBoxColumn
    '
    Me.AfsbakDataGridViewTextBoxColumn.DataPropertyName = "syrinex_bak"
    Me.AfsbakDataGridViewTextBoxColumn.HeaderText = "syrinex_bak"
    Me.AfsbakDataGridViewTextBoxColumn.Name = "AfsbakDataGridViewTextBoxColumn"
    Me.AfsbakDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfsbakDataGridViewTextBoxColumn.Visible = False
    '
    'AfsbakcDataGridViewTextBoxColumn
    '
    Me.AfsbakcDataGridViewTextBoxColumn.DataPropertyName = "syrinex_bak_c"
    Me.AfsbakcDataGridViewTextBoxColumn.HeaderText = "syrinex_bak_c"
    Me.AfsbakcDataGridViewTextBoxColumn.Name = "AfsbakcDataGridViewTextBoxColumn"
    Me.AfsbakcDataGridViewTextBoxColumn.ReadOnly = True
    Me.AfsbakcDataGridViewTextBoxColumn.Visible = False
    '
    'WozwaardeDataGridViewTextBoxColumn
    '
    Me.WozwaardeDataGridViewTextBoxColumn.DataPropertyName = "wozwaarde"
    Me.WozwaardeDataGridViewTextBoxColumn.HeaderText = "wozwaarde"
    Me.WozwaardeDataGridViewTextBoxColumn.Name = "WozwaardeDataGridViewTextBoxColumn"
    Me.WozwaardeDataGridViewTextBoxColumn.ReadOnly = True
    Me.WozwaardeDataGridViewTextBoxColumn.Visible = False
    '
    'OndergrondDataGridViewTextBoxColumn
    '
    Me.OndergrondDataGridViewTextBoxColumn.DataPropertyName = "ondergrond"
    Me.OndergrondDataGridViewTextBoxColumn.HeaderText = "ondergrond"
    Me.OndergrondDataGridViewTextBoxColumn.Name = "OndergrondDataGridViewTextBoxColumn"
    Me.OndergrondDataGridViewTextBoxColumn.ReadOnly = True
    Me.OndergrondDataGridViewTextBoxColumn.Visible = False
    '
    'BeleggingDataGridViewTextBoxColumn
    '
    Me.BeleggingDataGridViewTextBoxColumn.DataPropertyName = "belegging"
    Me.BeleggingDataGridViewTextBoxColumn.HeaderText = "belegging"
    Me.BeleggingDataGridViewTextBoxColumn.Name = "BeleggingDataGridViewTextBoxColumn"
    Me.BeleggingDataGridViewTextBoxColumn.ReadOnly = True
    Me.BeleggingDataGridViewTextBoxColumn.Visible = False
    '
    'ActivaBindingSource
    '
    Me.ActivaBindingSource.DataMember = "activa"
    Me.ActivaBindingSource.DataSource = Me.LasDataSet
    '
    'ActivaTableAdapter
    '
    Me.ActivaTableAdapter.ClearBeforeFill = True
    '
    'Panel1
    '
    Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Panel1.Controls.Add(Me.LL_help)
    Me.Panel1.Controls.Add(Me.Bt_verw_regel)
    Me.Panel1.Controls.Add(Me.Label1)
    Me.Panel1.Location = New System.Drawing.Point(2, 49)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(914, 23)
    Me.Panel1.TabIndex = 2
    '
    'LL_help
    '
    Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
    Me.LL_help.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LL_help.AutoSize = True
    Me.LL_help.LinkColor = System.Drawing.Color.Navy
    Me.LL_help.Location = New System.Drawing.Point(867, 5)
    Me.LL_help.Name = "LL_help"
    Me.LL_help.Size = New System.Drawing.Size(38, 13)
    Me.LL_help.TabIndex = 4
    Me.LL_help.TabStop = True
    Me.LL_help.Text = "Help ?"
    '
    'Bt_verw_regel
    '
    Me.Bt_verw_regel.BackColor = System.Drawing.Color.White
    Me.Bt_verw_regel.ForeColor = System.Drawing.Color.Navy
    Me.Bt_verw_regel.Location = New System.Drawing.Point(307, 0)
    Me.Bt_verw_regel.Name = "Bt_verw_regel"
    Me.Bt_verw_regel.Size = New System.Drawing.Size(102, 23)
    Me.Bt_verw_regel.TabIndex = 1
    Me.Bt_verw_regel.Text = "Verwijder selectie"
    Me.Bt_verw_regel.UseVisualStyleBackColor = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.ForeColor = System.Drawing.Color.Navy
    Me.Label1.Location = New System.Drawing.Point(5, 5)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(163, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Selecteer een of meerdere regels"
    '
    'DataGridView1
    '
    Me.DataGridView1.AllowUserToDeleteRows = False
    Me.DataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.DataGridView1.AutoGenerateColumns = False
    Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MiddelDataGridViewTextBoxColumn1, Me.IdDataGridViewTextBoxColumn2})
    Me.DataGridView1.DataSource = Me.WozBindingSource
    Me.DataGridView1.Location = New System.Drawing.Point(737, 3)
    Me.DataGridView1.Name = "DataGridView1"
    Me.DataGridView1.ReadOnly = True
    Me.DataGridView1.Size = New System.Drawing.Size(170, 43)
    Me.DataGridView1.TabIndex = 3
    Me.DataGridView1.TabStop = False
    Me.DataGridView1.Visible = False
    '
    'MiddelDataGridViewTextBoxColumn1
    '
    Me.MiddelDataGridViewTextBoxColumn1.DataPropertyName = "Middel"
    Me.MiddelDataGridViewTextBoxColumn1.HeaderText = "Middel"
    Me.MiddelDataGridViewTextBoxColumn1.Name = "MiddelDataGridViewTextBoxColumn1"
    Me.MiddelDataGridViewTextBoxColumn1.ReadOnly = True
    '
    'IdDataGridViewTextBoxColumn2
    '
    Me.IdDataGridViewTextBoxColumn2.DataPropertyName = "id"
    Me.IdDataGridViewTextBoxColumn2.HeaderText = "id"
    Me.IdDataGridViewTextBoxColumn2.Name = "IdDataGridViewTextBoxColumn2"
    Me.IdDataGridViewTextBoxColumn2.ReadOnly = True
    '
    'WozBindingSource
    '
    Me.WozBindingSource.DataMember = "Woz"
    Me.WozBindingSource.DataSource = Me.LasDataSet
    '
    'WozTableAdapter
    '
    Me.WozTableAdapter.ClearBeforeFill = True
    '
    'F_verw_desinv
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(919, 474)
    Me.Controls.Add(Me.DataGridView1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.DataGridView2)
    Me.Controls.Add(Me.Dgv_naw)
    Me.ForeColor = System.Drawing.Color.Navy
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "F_verw_desinv"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Verwijderen ""oude"" desinvesteringen"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.Dgv_naw, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NAWBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ActivaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WozBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Dgv_naw As System.Windows.Forms.DataGridView
    Friend WithEvents LasDataSet As mitaro.lasDataSet
    Friend WithEvents NAWBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NAWTableAdapter As mitaro.lasDataSetTableAdapters.NAWTableAdapter
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ActivaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ActivaTableAdapter As mitaro.lasDataSetTableAdapters.activaTableAdapter
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NummerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlgnrDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NaamDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdresDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PostcodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WoonplaatsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JaarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfsdatumDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VjjaarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroepDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiddelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvesteringDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IngebruikDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AanschafDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfschpercDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HerinvresDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RestwrdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DddesinvestDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BedragdesinvDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FilterDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfspercnwDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GbgwDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GebouwDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfspcDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CumafsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CumafscDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WozcorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SyrinexDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfscDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bw31122006DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfsbakDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AfsbakcDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WozwaardeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OndergrondDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BeleggingDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Bt_verw_regel As System.Windows.Forms.Button
  Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents WozBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WozTableAdapter As mitaro.lasDataSetTableAdapters.WozTableAdapter
    Friend WithEvents MiddelDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
End Class
