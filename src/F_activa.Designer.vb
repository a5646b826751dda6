Partial Class F_activa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle33 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_activa))
        DataGridViewCellStyle23 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle24 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle25 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle26 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.adgv = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gb_gw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.middel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gebouw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.investering = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ingebruik = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aanschaf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.afschper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.syrinex_p_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.herinvres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.restwrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rw_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dd_desinvest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bedragdesinv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.filter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cum_syrinex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cum_syrinex_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.syrinex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.syrinex_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.syrinex_bak = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.syrinex_bak_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.afsperc_nw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bw31122006 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.woz_cor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wozwaarde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ondergrond = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.belegging = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ingebruik_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cm_activa = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToevoegenActivumTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.WijzigenActivumTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerwijderenActivumTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoekenTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.AantekeningTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesinvesterenActivumTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.FactuurTSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.KoppelActivumTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.overzichtkoppelingenTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitsRegelTSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.WOZWwaardeInvoerenTsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistafsWijzigenTSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.Kenmerk1TSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.Kenmerk2TSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LasDataSet = New mitaro.lasDataSet()
        Me.wozdgv = New System.Windows.Forms.DataGridView()
        Me.Waarde_grond = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.W_middel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.woz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.jaar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eigengebruik = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.woz_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.middel_jaar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WozBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_naam = New System.Windows.Forms.TextBox()
        Me.T_adres = New System.Windows.Forms.TextBox()
        Me.T_pc = New System.Windows.Forms.TextBox()
        Me.T_wpl = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.nawdgv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.afsdatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vj_jaar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.commercieel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NAWBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TXTgrondslag = New System.Windows.Forms.TextBox()
        Me.T_volgnr = New System.Windows.Forms.TextBox()
        Me.T_clientnr = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.T_jaar = New System.Windows.Forms.TextBox()
        Me.TXTboekjaar = New System.Windows.Forms.TextBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem2 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem2 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem2 = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveLastItem2 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_activum_toev = New System.Windows.Forms.ToolStripButton()
        Me.TB_wijzig_activum = New System.Windows.Forms.ToolStripButton()
        Me.N_verw_activa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_zoek = New System.Windows.Forms.ToolStripButton()
        Me.TBaantekening = New System.Windows.Forms.ToolStripButton()
        Me.TB_desinvesteren = New System.Windows.Forms.ToolStripButton()
        Me.me_factuur = New System.Windows.Forms.ToolStripButton()
        Me.me_WijzigGroep = New System.Windows.Forms.ToolStripButton()
        Me.TB_koppeling = New System.Windows.Forms.ToolStripButton()
        Me.TB_ovz_kop = New System.Windows.Forms.ToolStripButton()
        Me.TBsplits = New System.Windows.Forms.ToolStripButton()
        Me.TB_woz = New System.Windows.Forms.ToolStripButton()
        Me.TSMsleutel = New System.Windows.Forms.ToolStripButton()
        Me.TBnietopslaan = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_afsdatum = New System.Windows.Forms.ToolStripTextBox()
        Me.bt_ber_syrinex = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsb_overzichten = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MEperiodiekeafs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ME_investeringen = New System.Windows.Forms.ToolStripMenuItem()
        Me.me_Desinvesteringen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_sam_invest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ME_woz = New System.Windows.Forms.ToolStripMenuItem()
        Me.MEovzaantekeningen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MEnietgekoppeld = New System.Windows.Forms.ToolStripMenuItem()
        Me.MEOntbrWOZG = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_boekjaar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ME_OpenNieuwBoekjaar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_StandaardBoekjaar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_VorigBoekjaar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_RaadpleegVorigBoekjaar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsb_extra = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ME_Kolommen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MEjournaal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ME_hisafs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_log = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_Verw_Desinvesteringen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ME_CummulatieveAfschrijvingen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_cumafs2006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_kenmerk1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ME_kenmerk2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_fiscaal = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_com = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_fisc_com = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_help = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Middelah = New System.Windows.Forms.TextBox()
        Me.groepah = New System.Windows.Forms.TextBox()
        Me.invesah = New System.Windows.Forms.TextBox()
        Me.TXTvpb = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.NAWTableAdapter = New mitaro.lasDataSetTableAdapters.NAWTableAdapter()
        Me.ActivaTableAdapter = New mitaro.lasDataSetTableAdapters.activaTableAdapter()
        Me.WozTableAdapter = New mitaro.lasDataSetTableAdapters.WozTableAdapter()
        Me.NAWBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ActivagroepBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Activa_groepTableAdapter = New mitaro.lasDataSetTableAdapters.activa_groepTableAdapter()
        CType(Me.adgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cm_activa.SuspendLayout()
        CType(Me.ActivaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wozdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WozBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nawdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAWBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NAWBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivagroepBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'adgv
        '
        Me.adgv.AllowUserToAddRows = False
        Me.adgv.AllowUserToDeleteRows = False
        Me.adgv.AllowUserToResizeRows = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.adgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.adgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adgv.AutoGenerateColumns = False
        Me.adgv.BackgroundColor = System.Drawing.Color.White
        Me.adgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.adgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.adgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.adgv.ColumnHeadersHeight = 40
        Me.adgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.adgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.gb_gw, Me.groep, Me.middel, Me.gebouw, Me.investering, Me.ingebruik, Me.Aanschaf, Me.afschper, Me.syrinex_p_c, Me.herinvres, Me.restwrd, Me.rw_c, Me.Dd_desinvest, Me.bedragdesinv, Me.filter, Me.cum_syrinex, Me.cum_syrinex_c, Me.syrinex, Me.syrinex_c, Me.syrinex_bak, Me.syrinex_bak_c, Me.afsperc_nw, Me.bw31122006, Me.woz_cor, Me.fc, Me.wozwaarde, Me.ondergrond, Me.belegging, Me.ingebruik_c})
        Me.adgv.ContextMenuStrip = Me.cm_activa
        Me.adgv.DataSource = Me.ActivaBindingSource
        Me.adgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.adgv.EnableHeadersVisualStyles = False
        Me.adgv.GridColor = System.Drawing.Color.WhiteSmoke
        Me.adgv.Location = New System.Drawing.Point(4, 94)
        Me.adgv.Margin = New System.Windows.Forms.Padding(2)
        Me.adgv.Name = "adgv"
        Me.adgv.ReadOnly = True
        Me.adgv.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.adgv.RowHeadersVisible = False
        Me.adgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.adgv.RowTemplate.Height = 28
        Me.adgv.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.adgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.adgv.ShowCellErrors = False
        Me.adgv.ShowEditingIcon = False
        Me.adgv.ShowRowErrors = False
        Me.adgv.Size = New System.Drawing.Size(926, 466)
        Me.adgv.TabIndex = 1
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.id.DataPropertyName = "id"
        Me.id.Frozen = True
        Me.id.HeaderText = "Nr"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 35
        '
        'gb_gw
        '
        Me.gb_gw.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.gb_gw.DataPropertyName = "gb_gw"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.gb_gw.DefaultCellStyle = DataGridViewCellStyle3
        Me.gb_gw.Frozen = True
        Me.gb_gw.HeaderText = "AvS"
        Me.gb_gw.Name = "gb_gw"
        Me.gb_gw.ReadOnly = True
        Me.gb_gw.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gb_gw.Width = 40
        '
        'groep
        '
        Me.groep.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.groep.DataPropertyName = "Groep"
        Me.groep.Frozen = True
        Me.groep.HeaderText = "Groep"
        Me.groep.Name = "groep"
        Me.groep.ReadOnly = True
        Me.groep.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.groep.Width = 130
        '
        'middel
        '
        Me.middel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.middel.DataPropertyName = "Middel"
        Me.middel.Frozen = True
        Me.middel.HeaderText = "Middel"
        Me.middel.Name = "middel"
        Me.middel.ReadOnly = True
        Me.middel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.middel.Width = 180
        '
        'gebouw
        '
        Me.gebouw.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.gebouw.DataPropertyName = "gebouw"
        Me.gebouw.HeaderText = "gebouw"
        Me.gebouw.Name = "gebouw"
        Me.gebouw.ReadOnly = True
        Me.gebouw.Width = 35
        '
        'investering
        '
        Me.investering.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.investering.DataPropertyName = "Investering"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "d"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.investering.DefaultCellStyle = DataGridViewCellStyle39
        Me.investering.HeaderText = "Investering"
        Me.investering.Name = "investering"
        Me.investering.ReadOnly = True
        '
        'ingebruik
        '
        Me.ingebruik.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ingebruik.DataPropertyName = "Ingebruik"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "d"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.ingebruik.DefaultCellStyle = DataGridViewCellStyle40
        Me.ingebruik.HeaderText = "Ingebruik"
        Me.ingebruik.Name = "ingebruik"
        Me.ingebruik.ReadOnly = True
        '
        'Aanschaf
        '
        Me.Aanschaf.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Aanschaf.DataPropertyName = "Aanschaf"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = "0"
        Me.Aanschaf.DefaultCellStyle = DataGridViewCellStyle41
        Me.Aanschaf.HeaderText = "Aanschaf"
        Me.Aanschaf.Name = "Aanschaf"
        Me.Aanschaf.ReadOnly = True
        '
        'afschper
        '
        Me.afschper.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afschper.DataPropertyName = "Afschperc"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "N3"
        DataGridViewCellStyle42.NullValue = "0"
        Me.afschper.DefaultCellStyle = DataGridViewCellStyle42
        Me.afschper.HeaderText = "Afschperc"
        Me.afschper.Name = "afschper"
        Me.afschper.ReadOnly = True
        Me.afschper.Width = 60
        '
        'syrinex_p_c
        '
        Me.syrinex_p_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.syrinex_p_c.DataPropertyName = "syrinex_p_c"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N3"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.syrinex_p_c.DefaultCellStyle = DataGridViewCellStyle21
        Me.syrinex_p_c.HeaderText = "syrinex_p_c"
        Me.syrinex_p_c.Name = "syrinex_p_c"
        Me.syrinex_p_c.ReadOnly = True
        Me.syrinex_p_c.Visible = False
        Me.syrinex_p_c.Width = 60
        '
        'herinvres
        '
        Me.herinvres.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.herinvres.DataPropertyName = "Herinvres"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.herinvres.DefaultCellStyle = DataGridViewCellStyle4
        Me.herinvres.HeaderText = "Herinvres"
        Me.herinvres.Name = "herinvres"
        Me.herinvres.ReadOnly = True
        Me.herinvres.Width = 75
        '
        'restwrd
        '
        Me.restwrd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.restwrd.DataPropertyName = "Restwrd"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.restwrd.DefaultCellStyle = DataGridViewCellStyle5
        Me.restwrd.HeaderText = "Restwrd"
        Me.restwrd.Name = "restwrd"
        Me.restwrd.ReadOnly = True
        Me.restwrd.Width = 75
        '
        'rw_c
        '
        Me.rw_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.rw_c.DataPropertyName = "rw_c"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.rw_c.DefaultCellStyle = DataGridViewCellStyle6
        Me.rw_c.HeaderText = "rw_c"
        Me.rw_c.Name = "rw_c"
        Me.rw_c.ReadOnly = True
        Me.rw_c.Visible = False
        Me.rw_c.Width = 75
        '
        'Dd_desinvest
        '
        Me.Dd_desinvest.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Dd_desinvest.DataPropertyName = "Dd_desinvest"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Dd_desinvest.DefaultCellStyle = DataGridViewCellStyle7
        Me.Dd_desinvest.HeaderText = "Dd_desinvest"
        Me.Dd_desinvest.Name = "Dd_desinvest"
        Me.Dd_desinvest.ReadOnly = True
        Me.Dd_desinvest.Width = 80
        '
        'bedragdesinv
        '
        Me.bedragdesinv.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.bedragdesinv.DataPropertyName = "Bedragdesinv"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.bedragdesinv.DefaultCellStyle = DataGridViewCellStyle8
        Me.bedragdesinv.HeaderText = "Bedragdesinv"
        Me.bedragdesinv.Name = "bedragdesinv"
        Me.bedragdesinv.ReadOnly = True
        Me.bedragdesinv.Width = 95
        '
        'filter
        '
        Me.filter.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.filter.DataPropertyName = "filter"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.filter.DefaultCellStyle = DataGridViewCellStyle9
        Me.filter.HeaderText = "filter"
        Me.filter.Name = "filter"
        Me.filter.ReadOnly = True
        Me.filter.Visible = False
        Me.filter.Width = 35
        '
        'cum_syrinex
        '
        Me.cum_syrinex.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.cum_syrinex.DataPropertyName = "cum_syrinex"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.cum_syrinex.DefaultCellStyle = DataGridViewCellStyle10
        Me.cum_syrinex.HeaderText = "cum_syrinex"
        Me.cum_syrinex.Name = "cum_syrinex"
        Me.cum_syrinex.ReadOnly = True
        '
        'cum_syrinex_c
        '
        Me.cum_syrinex_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.cum_syrinex_c.DataPropertyName = "cum_syrinex_c"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.cum_syrinex_c.DefaultCellStyle = DataGridViewCellStyle11
        Me.cum_syrinex_c.HeaderText = "cum_syrinex_c"
        Me.cum_syrinex_c.Name = "cum_syrinex_c"
        Me.cum_syrinex_c.ReadOnly = True
        '
        'syrinex
        '
        Me.syrinex.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.syrinex.DataPropertyName = "syrinex"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.syrinex.DefaultCellStyle = DataGridViewCellStyle12
        Me.syrinex.HeaderText = "syrinex"
        Me.syrinex.Name = "syrinex"
        Me.syrinex.ReadOnly = True
        '
        'syrinex_c
        '
        Me.syrinex_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.syrinex_c.DataPropertyName = "syrinex_c"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.syrinex_c.DefaultCellStyle = DataGridViewCellStyle13
        Me.syrinex_c.HeaderText = "syrinex_c"
        Me.syrinex_c.Name = "syrinex_c"
        Me.syrinex_c.ReadOnly = True
        '
        'syrinex_bak
        '
        Me.syrinex_bak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.syrinex_bak.DataPropertyName = "syrinex_bak"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.syrinex_bak.DefaultCellStyle = DataGridViewCellStyle14
        Me.syrinex_bak.HeaderText = "syrinex_bak"
        Me.syrinex_bak.Name = "syrinex_bak"
        Me.syrinex_bak.ReadOnly = True
        '
        'syrinex_bak_c
        '
        Me.syrinex_bak_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.syrinex_bak_c.DataPropertyName = "syrinex_bak_c"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.syrinex_bak_c.DefaultCellStyle = DataGridViewCellStyle15
        Me.syrinex_bak_c.HeaderText = "syrinex_bak_c"
        Me.syrinex_bak_c.Name = "syrinex_bak_c"
        Me.syrinex_bak_c.ReadOnly = True
        '
        'afsperc_nw
        '
        Me.afsperc_nw.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afsperc_nw.DataPropertyName = "afsperc_nw"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N3"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.afsperc_nw.DefaultCellStyle = DataGridViewCellStyle16
        Me.afsperc_nw.HeaderText = "afsperc_nw"
        Me.afsperc_nw.Name = "afsperc_nw"
        Me.afsperc_nw.ReadOnly = True
        '
        'bw31122006
        '
        Me.bw31122006.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.bw31122006.DataPropertyName = "bw31122006"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.bw31122006.DefaultCellStyle = DataGridViewCellStyle17
        Me.bw31122006.HeaderText = "bw31122006"
        Me.bw31122006.Name = "bw31122006"
        Me.bw31122006.ReadOnly = True
        '
        'woz_cor
        '
        Me.woz_cor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.woz_cor.DataPropertyName = "woz_cor"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.woz_cor.DefaultCellStyle = DataGridViewCellStyle18
        Me.woz_cor.HeaderText = "woz_cor"
        Me.woz_cor.Name = "woz_cor"
        Me.woz_cor.ReadOnly = True
        '
        'fc
        '
        Me.fc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.fc.DataPropertyName = "fc"
        Me.fc.HeaderText = "fc"
        Me.fc.Name = "fc"
        Me.fc.ReadOnly = True
        Me.fc.Width = 20
        '
        'wozwaarde
        '
        Me.wozwaarde.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.wozwaarde.DataPropertyName = "wozwaarde"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.wozwaarde.DefaultCellStyle = DataGridViewCellStyle19
        Me.wozwaarde.HeaderText = "wozwaarde"
        Me.wozwaarde.Name = "wozwaarde"
        Me.wozwaarde.ReadOnly = True
        Me.wozwaarde.Visible = False
        '
        'ondergrond
        '
        Me.ondergrond.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ondergrond.DataPropertyName = "ondergrond"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.ondergrond.DefaultCellStyle = DataGridViewCellStyle20
        Me.ondergrond.HeaderText = "ondergrond"
        Me.ondergrond.Name = "ondergrond"
        Me.ondergrond.ReadOnly = True
        Me.ondergrond.Visible = False
        '
        'belegging
        '
        Me.belegging.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.belegging.DataPropertyName = "belegging"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.belegging.DefaultCellStyle = DataGridViewCellStyle22
        Me.belegging.HeaderText = "belegging"
        Me.belegging.Name = "belegging"
        Me.belegging.ReadOnly = True
        Me.belegging.Visible = False
        '
        'ingebruik_c
        '
        Me.ingebruik_c.DataPropertyName = "ingebruik_c"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ingebruik_c.DefaultCellStyle = DataGridViewCellStyle33
        Me.ingebruik_c.HeaderText = "ingebruik_c"
        Me.ingebruik_c.Name = "ingebruik_c"
        Me.ingebruik_c.ReadOnly = True
        '
        'cm_activa
        '
        Me.cm_activa.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cm_activa.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToevoegenActivumTsm, Me.WijzigenActivumTsm, Me.VerwijderenActivumTsm, Me.ZoekenTsm, Me.AantekeningTS, Me.DesinvesterenActivumTsm, Me.FactuurTSM, Me.KoppelActivumTsm, Me.overzichtkoppelingenTsm, Me.SplitsRegelTSM, Me.WOZWwaardeInvoerenTsm, Me.HistafsWijzigenTSM, Me.Kenmerk1TSM, Me.Kenmerk2TSM})
        Me.cm_activa.Name = "cm_activa"
        Me.cm_activa.Size = New System.Drawing.Size(241, 368)
        Me.cm_activa.Text = "Aantekening"
        '
        'ToevoegenActivumTsm
        '
        Me.ToevoegenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.ToevoegenActivumTsm.Image = CType(resources.GetObject("ToevoegenActivumTsm.Image"), System.Drawing.Image)
        Me.ToevoegenActivumTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.ToevoegenActivumTsm.Name = "ToevoegenActivumTsm"
        Me.ToevoegenActivumTsm.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.ToevoegenActivumTsm.Size = New System.Drawing.Size(240, 26)
        Me.ToevoegenActivumTsm.Text = "Toevoegen activum"
        '
        'WijzigenActivumTsm
        '
        Me.WijzigenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.WijzigenActivumTsm.Image = CType(resources.GetObject("WijzigenActivumTsm.Image"), System.Drawing.Image)
        Me.WijzigenActivumTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.WijzigenActivumTsm.Name = "WijzigenActivumTsm"
        Me.WijzigenActivumTsm.ShortcutKeyDisplayString = "Enter"
        Me.WijzigenActivumTsm.Size = New System.Drawing.Size(240, 26)
        Me.WijzigenActivumTsm.Text = "Wijzigen activum"
        '
        'VerwijderenActivumTsm
        '
        Me.VerwijderenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.VerwijderenActivumTsm.Image = CType(resources.GetObject("VerwijderenActivumTsm.Image"), System.Drawing.Image)
        Me.VerwijderenActivumTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.VerwijderenActivumTsm.Name = "VerwijderenActivumTsm"
        Me.VerwijderenActivumTsm.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.VerwijderenActivumTsm.Size = New System.Drawing.Size(240, 26)
        Me.VerwijderenActivumTsm.Text = "Verwijderen activum"
        '
        'ZoekenTsm
        '
        Me.ZoekenTsm.ForeColor = System.Drawing.Color.Navy
        Me.ZoekenTsm.Image = CType(resources.GetObject("ZoekenTsm.Image"), System.Drawing.Image)
        Me.ZoekenTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.ZoekenTsm.Name = "ZoekenTsm"
        Me.ZoekenTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ZoekenTsm.Size = New System.Drawing.Size(240, 26)
        Me.ZoekenTsm.Text = "Zoeken"
        '
        'AantekeningTS
        '
        Me.AantekeningTS.ForeColor = System.Drawing.Color.Navy
        Me.AantekeningTS.Image = CType(resources.GetObject("AantekeningTS.Image"), System.Drawing.Image)
        Me.AantekeningTS.ImageTransparentColor = System.Drawing.Color.White
        Me.AantekeningTS.Name = "AantekeningTS"
        Me.AantekeningTS.Size = New System.Drawing.Size(240, 26)
        Me.AantekeningTS.Text = "Aantekening"
        Me.AantekeningTS.ToolTipText = "Aantekening"
        '
        'DesinvesterenActivumTsm
        '
        Me.DesinvesterenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.DesinvesterenActivumTsm.Image = CType(resources.GetObject("DesinvesterenActivumTsm.Image"), System.Drawing.Image)
        Me.DesinvesterenActivumTsm.Name = "DesinvesterenActivumTsm"
        Me.DesinvesterenActivumTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DesinvesterenActivumTsm.Size = New System.Drawing.Size(240, 26)
        Me.DesinvesterenActivumTsm.Text = "Desinvesteren activum"
        '
        'FactuurTSM
        '
        Me.FactuurTSM.ForeColor = System.Drawing.Color.Navy
        Me.FactuurTSM.Image = CType(resources.GetObject("FactuurTSM.Image"), System.Drawing.Image)
        Me.FactuurTSM.Name = "FactuurTSM"
        Me.FactuurTSM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.FactuurTSM.Size = New System.Drawing.Size(240, 26)
        Me.FactuurTSM.Text = "E Document"
        '
        'KoppelActivumTsm
        '
        Me.KoppelActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.KoppelActivumTsm.Image = CType(resources.GetObject("KoppelActivumTsm.Image"), System.Drawing.Image)
        Me.KoppelActivumTsm.Name = "KoppelActivumTsm"
        Me.KoppelActivumTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.KoppelActivumTsm.Size = New System.Drawing.Size(240, 26)
        Me.KoppelActivumTsm.Text = "Koppelen activum"
        '
        'overzichtkoppelingenTsm
        '
        Me.overzichtkoppelingenTsm.ForeColor = System.Drawing.Color.Navy
        Me.overzichtkoppelingenTsm.Image = CType(resources.GetObject("overzichtkoppelingenTsm.Image"), System.Drawing.Image)
        Me.overzichtkoppelingenTsm.Name = "overzichtkoppelingenTsm"
        Me.overzichtkoppelingenTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.overzichtkoppelingenTsm.Size = New System.Drawing.Size(240, 26)
        Me.overzichtkoppelingenTsm.Text = "Overzicht koppelingen"
        '
        'SplitsRegelTSM
        '
        Me.SplitsRegelTSM.ForeColor = System.Drawing.Color.Navy
        Me.SplitsRegelTSM.Image = CType(resources.GetObject("SplitsRegelTSM.Image"), System.Drawing.Image)
        Me.SplitsRegelTSM.Name = "SplitsRegelTSM"
        Me.SplitsRegelTSM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SplitsRegelTSM.Size = New System.Drawing.Size(240, 26)
        Me.SplitsRegelTSM.Text = "Splitsen activum"
        '
        'WOZWwaardeInvoerenTsm
        '
        Me.WOZWwaardeInvoerenTsm.ForeColor = System.Drawing.Color.Navy
        Me.WOZWwaardeInvoerenTsm.Image = CType(resources.GetObject("WOZWwaardeInvoerenTsm.Image"), System.Drawing.Image)
        Me.WOZWwaardeInvoerenTsm.Name = "WOZWwaardeInvoerenTsm"
        Me.WOZWwaardeInvoerenTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WOZWwaardeInvoerenTsm.Size = New System.Drawing.Size(240, 26)
        Me.WOZWwaardeInvoerenTsm.Text = "WOZ-gegevens"
        '
        'HistafsWijzigenTSM
        '
        Me.HistafsWijzigenTSM.ForeColor = System.Drawing.Color.Navy
        Me.HistafsWijzigenTSM.Name = "HistafsWijzigenTSM"
        Me.HistafsWijzigenTSM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HistafsWijzigenTSM.Size = New System.Drawing.Size(240, 26)
        Me.HistafsWijzigenTSM.Text = "Hist.syrinex. wijzigen"
        '
        'Kenmerk1TSM
        '
        Me.Kenmerk1TSM.ForeColor = System.Drawing.Color.Navy
        Me.Kenmerk1TSM.Name = "Kenmerk1TSM"
        Me.Kenmerk1TSM.Size = New System.Drawing.Size(240, 26)
        Me.Kenmerk1TSM.Text = "Kenmerk1"
        '
        'Kenmerk2TSM
        '
        Me.Kenmerk2TSM.ForeColor = System.Drawing.Color.Navy
        Me.Kenmerk2TSM.Name = "Kenmerk2TSM"
        Me.Kenmerk2TSM.Size = New System.Drawing.Size(240, 26)
        Me.Kenmerk2TSM.Text = "Kenmerk2"
        '
        'ActivaBindingSource
        '
        Me.ActivaBindingSource.DataMember = "activa"
        Me.ActivaBindingSource.DataSource = Me.LasDataSet
        '
        'LasDataSet
        '
        Me.LasDataSet.DataSetName = "lasDataSet"
        Me.LasDataSet.Locale = New System.Globalization.CultureInfo("en-US")
        Me.LasDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'wozdgv
        '
        Me.wozdgv.AllowDrop = True
        Me.wozdgv.AllowUserToAddRows = False
        Me.wozdgv.AllowUserToDeleteRows = False
        Me.wozdgv.AllowUserToResizeRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.wozdgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.wozdgv.AutoGenerateColumns = False
        Me.wozdgv.BackgroundColor = System.Drawing.Color.White
        Me.wozdgv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.wozdgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.wozdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.wozdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Waarde_grond, Me.W_middel, Me.woz, Me.jaar, Me.eigengebruik, Me.woz_id, Me.middel_jaar})
        Me.wozdgv.DataSource = Me.WozBindingSource
        Me.wozdgv.EnableHeadersVisualStyles = False
        Me.wozdgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.wozdgv.Location = New System.Drawing.Point(280, 122)
        Me.wozdgv.Margin = New System.Windows.Forms.Padding(2)
        Me.wozdgv.Name = "wozdgv"
        Me.wozdgv.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.wozdgv.RowHeadersVisible = False
        Me.wozdgv.RowTemplate.Height = 28
        Me.wozdgv.Size = New System.Drawing.Size(374, 406)
        Me.wozdgv.TabIndex = 3
        '
        'Waarde_grond
        '
        Me.Waarde_grond.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Waarde_grond.DataPropertyName = "Waarde_grond"
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.Waarde_grond.DefaultCellStyle = DataGridViewCellStyle25
        Me.Waarde_grond.HeaderText = "Waarde_grond"
        Me.Waarde_grond.Name = "Waarde_grond"
        Me.Waarde_grond.Visible = False
        '
        'W_middel
        '
        Me.W_middel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.W_middel.DataPropertyName = "Middel"
        Me.W_middel.HeaderText = "Middel"
        Me.W_middel.Name = "W_middel"
        Me.W_middel.ReadOnly = True
        Me.W_middel.Visible = False
        '
        'woz
        '
        Me.woz.DataPropertyName = "woz"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.woz.DefaultCellStyle = DataGridViewCellStyle26
        Me.woz.HeaderText = "woz"
        Me.woz.Name = "woz"
        '
        'jaar
        '
        Me.jaar.DataPropertyName = "jaar"
        Me.jaar.HeaderText = "jaar"
        Me.jaar.Name = "jaar"
        Me.jaar.ReadOnly = True
        Me.jaar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.jaar.Width = 75
        '
        'eigengebruik
        '
        Me.eigengebruik.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.eigengebruik.DataPropertyName = "eigengebruik"
        Me.eigengebruik.HeaderText = "eigengebruik"
        Me.eigengebruik.Items.AddRange(New Object() {"J", "N"})
        Me.eigengebruik.Name = "eigengebruik"
        Me.eigengebruik.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.eigengebruik.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.eigengebruik.Width = 112
        '
        'woz_id
        '
        Me.woz_id.DataPropertyName = "id"
        Me.woz_id.HeaderText = "id"
        Me.woz_id.Name = "woz_id"
        Me.woz_id.Visible = False
        Me.woz_id.Width = 38
        '
        'middel_jaar
        '
        Me.middel_jaar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.middel_jaar.HeaderText = "M_J"
        Me.middel_jaar.Name = "middel_jaar"
        Me.middel_jaar.ReadOnly = True
        Me.middel_jaar.Visible = False
        '
        'WozBindingSource
        '
        Me.WozBindingSource.DataMember = "Woz"
        Me.WozBindingSource.DataSource = Me.LasDataSet
        '
        'T_naam
        '
        Me.T_naam.BackColor = System.Drawing.Color.White
        Me.T_naam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_naam.ForeColor = System.Drawing.Color.Navy
        Me.T_naam.Location = New System.Drawing.Point(48, 18)
        Me.T_naam.Margin = New System.Windows.Forms.Padding(2)
        Me.T_naam.Name = "T_naam"
        Me.T_naam.Size = New System.Drawing.Size(242, 20)
        Me.T_naam.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.T_naam, "wijzig naam")
        '
        'T_adres
        '
        Me.T_adres.BackColor = System.Drawing.Color.White
        Me.T_adres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_adres.ForeColor = System.Drawing.Color.Navy
        Me.T_adres.Location = New System.Drawing.Point(48, 44)
        Me.T_adres.Margin = New System.Windows.Forms.Padding(2)
        Me.T_adres.Name = "T_adres"
        Me.T_adres.Size = New System.Drawing.Size(242, 20)
        Me.T_adres.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.T_adres, "wijzig adres")
        '
        'T_pc
        '
        Me.T_pc.BackColor = System.Drawing.Color.White
        Me.T_pc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_pc.ForeColor = System.Drawing.Color.Navy
        Me.T_pc.Location = New System.Drawing.Point(338, 18)
        Me.T_pc.Margin = New System.Windows.Forms.Padding(2)
        Me.T_pc.Name = "T_pc"
        Me.T_pc.Size = New System.Drawing.Size(64, 20)
        Me.T_pc.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.T_pc, "wijzig postcode")
        '
        'T_wpl
        '
        Me.T_wpl.BackColor = System.Drawing.Color.White
        Me.T_wpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_wpl.ForeColor = System.Drawing.Color.Navy
        Me.T_wpl.Location = New System.Drawing.Point(338, 44)
        Me.T_wpl.Margin = New System.Windows.Forms.Padding(2)
        Me.T_wpl.Name = "T_wpl"
        Me.T_wpl.Size = New System.Drawing.Size(267, 20)
        Me.T_wpl.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.T_wpl, "wijzig woonplaats")
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Navy
        Me.TextBox2.Location = New System.Drawing.Point(10, 22)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(36, 13)
        Me.TextBox2.TabIndex = 10
        Me.TextBox2.Text = "Naam"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Navy
        Me.TextBox3.Location = New System.Drawing.Point(10, 46)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(36, 13)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Text = "Adres"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Navy
        Me.TextBox4.Location = New System.Drawing.Point(302, 22)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(22, 13)
        Me.TextBox4.TabIndex = 12
        Me.TextBox4.Text = "Pc"
        '
        'nawdgv
        '
        Me.nawdgv.AllowUserToAddRows = False
        Me.nawdgv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nawdgv.AutoGenerateColumns = False
        Me.nawdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn2, Me.afsdatum, Me.vj_jaar, Me.commercieel})
        Me.nawdgv.DataSource = Me.NAWBindingSource
        Me.nawdgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.nawdgv.Location = New System.Drawing.Point(858, 10)
        Me.nawdgv.Margin = New System.Windows.Forms.Padding(2)
        Me.nawdgv.Name = "nawdgv"
        Me.nawdgv.RowTemplate.Height = 28
        Me.nawdgv.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.nawdgv.Size = New System.Drawing.Size(58, 54)
        Me.nawdgv.TabIndex = 13
        Me.nawdgv.TabStop = False
        Me.nawdgv.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nummer"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nummer"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "vlgnr"
        Me.DataGridViewTextBoxColumn4.HeaderText = "vlgnr"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Naam"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Naam"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Adres"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Adres"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Postcode"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Postcode"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Woonplaats"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Woonplaats"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "jaar"
        Me.DataGridViewTextBoxColumn2.HeaderText = "jaar"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'afsdatum
        '
        Me.afsdatum.DataPropertyName = "afsdatum"
        Me.afsdatum.HeaderText = "afsdatum"
        Me.afsdatum.Name = "afsdatum"
        '
        'vj_jaar
        '
        Me.vj_jaar.DataPropertyName = "vj_jaar"
        Me.vj_jaar.HeaderText = "vj_jaar"
        Me.vj_jaar.Name = "vj_jaar"
        '
        'commercieel
        '
        Me.commercieel.DataPropertyName = "commercieel"
        Me.commercieel.HeaderText = "commercieel"
        Me.commercieel.Name = "commercieel"
        '
        'NAWBindingSource
        '
        Me.NAWBindingSource.DataMember = "NAW"
        Me.NAWBindingSource.DataSource = Me.LasDataSet
        '
        'TXTgrondslag
        '
        Me.TXTgrondslag.BackColor = System.Drawing.Color.White
        Me.TXTgrondslag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TXTgrondslag.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXTgrondslag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTgrondslag.ForeColor = System.Drawing.Color.Navy
        Me.TXTgrondslag.Location = New System.Drawing.Point(618, 47)
        Me.TXTgrondslag.Margin = New System.Windows.Forms.Padding(2)
        Me.TXTgrondslag.Multiline = True
        Me.TXTgrondslag.Name = "TXTgrondslag"
        Me.TXTgrondslag.ReadOnly = True
        Me.TXTgrondslag.Size = New System.Drawing.Size(164, 18)
        Me.TXTgrondslag.TabIndex = 48
        Me.TXTgrondslag.Text = "Grondslag"
        Me.ToolTip1.SetToolTip(Me.TXTgrondslag, "aw = aanschafwaarde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rw = restwaarde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hir = herinvesteringsreserve")
        '
        'T_volgnr
        '
        Me.T_volgnr.BackColor = System.Drawing.Color.White
        Me.T_volgnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_volgnr.ForeColor = System.Drawing.Color.Navy
        Me.T_volgnr.Location = New System.Drawing.Point(570, 18)
        Me.T_volgnr.Margin = New System.Windows.Forms.Padding(2)
        Me.T_volgnr.Name = "T_volgnr"
        Me.T_volgnr.Size = New System.Drawing.Size(36, 20)
        Me.T_volgnr.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.T_volgnr, "wijzig volgnummer")
        '
        'T_clientnr
        '
        Me.T_clientnr.BackColor = System.Drawing.Color.White
        Me.T_clientnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_clientnr.ForeColor = System.Drawing.Color.Navy
        Me.T_clientnr.Location = New System.Drawing.Point(458, 18)
        Me.T_clientnr.Margin = New System.Windows.Forms.Padding(2)
        Me.T_clientnr.Name = "T_clientnr"
        Me.T_clientnr.Size = New System.Drawing.Size(58, 20)
        Me.T_clientnr.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.T_clientnr, "wijzig cliëntnummer")
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Navy
        Me.TextBox7.Location = New System.Drawing.Point(530, 22)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(36, 13)
        Me.TextBox7.TabIndex = 17
        Me.TextBox7.Text = "Volgnr"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Navy
        Me.TextBox6.Location = New System.Drawing.Point(418, 22)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(40, 13)
        Me.TextBox6.TabIndex = 16
        Me.TextBox6.Text = "Cliëntnr"
        '
        'T_jaar
        '
        Me.T_jaar.BackColor = System.Drawing.Color.White
        Me.T_jaar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_jaar.Cursor = System.Windows.Forms.Cursors.Default
        Me.T_jaar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_jaar.ForeColor = System.Drawing.Color.Navy
        Me.T_jaar.Location = New System.Drawing.Point(690, 21)
        Me.T_jaar.Margin = New System.Windows.Forms.Padding(2)
        Me.T_jaar.Multiline = True
        Me.T_jaar.Name = "T_jaar"
        Me.T_jaar.ReadOnly = True
        Me.T_jaar.Size = New System.Drawing.Size(41, 18)
        Me.T_jaar.TabIndex = 15
        Me.T_jaar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.T_jaar, "Wijzig het boekjaar via" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   BOEKJAAR, open nieuw boekjaar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   BOEKJAAR, vorig boekjaar")
        '
        'TXTboekjaar
        '
        Me.TXTboekjaar.BackColor = System.Drawing.Color.White
        Me.TXTboekjaar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TXTboekjaar.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXTboekjaar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTboekjaar.ForeColor = System.Drawing.Color.Blue
        Me.TXTboekjaar.Location = New System.Drawing.Point(620, 21)
        Me.TXTboekjaar.Margin = New System.Windows.Forms.Padding(2)
        Me.TXTboekjaar.Multiline = True
        Me.TXTboekjaar.Name = "TXTboekjaar"
        Me.TXTboekjaar.ReadOnly = True
        Me.TXTboekjaar.Size = New System.Drawing.Size(74, 17)
        Me.TXTboekjaar.TabIndex = 14
        Me.TXTboekjaar.Text = "Boekjaar"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BindingSource = Me.ActivaBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem2
        Me.BindingNavigator1.CountItemFormat = "van {0}"
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem2, Me.BindingNavigatorSeparator6, Me.BindingNavigatorPositionItem2, Me.BindingNavigatorCountItem2, Me.BindingNavigatorSeparator7, Me.BindingNavigatorMoveLastItem2, Me.BindingNavigatorSeparator8, Me.TB_activum_toev, Me.TB_wijzig_activum, Me.N_verw_activa, Me.ToolStripSeparator4, Me.TB_zoek, Me.TBaantekening, Me.TB_desinvesteren, Me.me_factuur, Me.me_WijzigGroep, Me.TB_koppeling, Me.TB_ovz_kop, Me.TBsplits, Me.TB_woz, Me.TSMsleutel, Me.TBnietopslaan, Me.ToolStripSeparator10, Me.T_afsdatum, Me.bt_ber_syrinex, Me.ToolStripSeparator8, Me.Tsb_overzichten, Me.ToolStripSeparator1, Me.TSB_boekjaar, Me.ToolStripSeparator9, Me.Tsb_extra, Me.ToolStripSeparator2, Me.TB_fiscaal, Me.ToolStripSeparator5, Me.TB_com, Me.ToolStripSeparator6, Me.TB_fisc_com, Me.ToolStripSeparator7, Me.TB_help})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem2
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem2
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem2
        Me.BindingNavigator1.Size = New System.Drawing.Size(958, 27)
        Me.BindingNavigator1.TabIndex = 19
        Me.BindingNavigator1.Text = "BindingNavigator"
        '
        'BindingNavigatorCountItem2
        '
        Me.BindingNavigatorCountItem2.Name = "BindingNavigatorCountItem2"
        Me.BindingNavigatorCountItem2.Size = New System.Drawing.Size(43, 24)
        Me.BindingNavigatorCountItem2.Text = "van {0}"
        Me.BindingNavigatorCountItem2.ToolTipText = "Totaal aantal regels"
        '
        'BindingNavigatorMoveFirstItem2
        '
        Me.BindingNavigatorMoveFirstItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem2.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem2.Name = "BindingNavigatorMoveFirstItem2"
        Me.BindingNavigatorMoveFirstItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem2.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem2.Text = "Eerste regel"
        '
        'BindingNavigatorSeparator6
        '
        Me.BindingNavigatorSeparator6.Name = "BindingNavigatorSeparator6"
        Me.BindingNavigatorSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem2
        '
        Me.BindingNavigatorPositionItem2.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem2.AutoSize = False
        Me.BindingNavigatorPositionItem2.BackColor = System.Drawing.Color.White
        Me.BindingNavigatorPositionItem2.ForeColor = System.Drawing.Color.Navy
        Me.BindingNavigatorPositionItem2.Name = "BindingNavigatorPositionItem2"
        Me.BindingNavigatorPositionItem2.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem2.Text = "0"
        Me.BindingNavigatorPositionItem2.ToolTipText = "Huidige regel"
        '
        'BindingNavigatorSeparator7
        '
        Me.BindingNavigatorSeparator7.Name = "BindingNavigatorSeparator7"
        Me.BindingNavigatorSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveLastItem2
        '
        Me.BindingNavigatorMoveLastItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem2.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem2.Name = "BindingNavigatorMoveLastItem2"
        Me.BindingNavigatorMoveLastItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem2.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem2.Text = "Laatste regel"
        '
        'BindingNavigatorSeparator8
        '
        Me.BindingNavigatorSeparator8.Name = "BindingNavigatorSeparator8"
        Me.BindingNavigatorSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'TB_activum_toev
        '
        Me.TB_activum_toev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_activum_toev.Image = CType(resources.GetObject("TB_activum_toev.Image"), System.Drawing.Image)
        Me.TB_activum_toev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_activum_toev.ImageTransparentColor = System.Drawing.Color.White
        Me.TB_activum_toev.Name = "TB_activum_toev"
        Me.TB_activum_toev.RightToLeftAutoMirrorImage = True
        Me.TB_activum_toev.Size = New System.Drawing.Size(23, 24)
        Me.TB_activum_toev.Text = "Activum toevoegen"
        Me.TB_activum_toev.ToolTipText = "Activum toevoegen (insert)"
        '
        'TB_wijzig_activum
        '
        Me.TB_wijzig_activum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_wijzig_activum.Image = CType(resources.GetObject("TB_wijzig_activum.Image"), System.Drawing.Image)
        Me.TB_wijzig_activum.ImageTransparentColor = System.Drawing.Color.White
        Me.TB_wijzig_activum.Name = "TB_wijzig_activum"
        Me.TB_wijzig_activum.Size = New System.Drawing.Size(24, 24)
        Me.TB_wijzig_activum.Text = "Wijzig activum"
        Me.TB_wijzig_activum.ToolTipText = "Wijzig activum (enter)"
        '
        'N_verw_activa
        '
        Me.N_verw_activa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.N_verw_activa.Image = CType(resources.GetObject("N_verw_activa.Image"), System.Drawing.Image)
        Me.N_verw_activa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.N_verw_activa.ImageTransparentColor = System.Drawing.Color.White
        Me.N_verw_activa.Name = "N_verw_activa"
        Me.N_verw_activa.Size = New System.Drawing.Size(23, 24)
        Me.N_verw_activa.Text = "ToolStripButton1"
        Me.N_verw_activa.ToolTipText = "Verwijder activum (delete)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'TB_zoek
        '
        Me.TB_zoek.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_zoek.Image = CType(resources.GetObject("TB_zoek.Image"), System.Drawing.Image)
        Me.TB_zoek.ImageTransparentColor = System.Drawing.Color.White
        Me.TB_zoek.Name = "TB_zoek"
        Me.TB_zoek.Size = New System.Drawing.Size(24, 24)
        Me.TB_zoek.Text = "Zoeken "
        Me.TB_zoek.ToolTipText = "Zoeken (ctrl-F)"
        '
        'TBaantekening
        '
        Me.TBaantekening.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBaantekening.Image = CType(resources.GetObject("TBaantekening.Image"), System.Drawing.Image)
        Me.TBaantekening.ImageTransparentColor = System.Drawing.Color.White
        Me.TBaantekening.Name = "TBaantekening"
        Me.TBaantekening.Size = New System.Drawing.Size(24, 24)
        Me.TBaantekening.Text = "Aantekening"
        Me.TBaantekening.ToolTipText = "Aantekening "
        '
        'TB_desinvesteren
        '
        Me.TB_desinvesteren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_desinvesteren.Image = CType(resources.GetObject("TB_desinvesteren.Image"), System.Drawing.Image)
        Me.TB_desinvesteren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_desinvesteren.Name = "TB_desinvesteren"
        Me.TB_desinvesteren.Size = New System.Drawing.Size(24, 24)
        Me.TB_desinvesteren.Text = "Desinvesteren"
        Me.TB_desinvesteren.ToolTipText = "Desinvesteren (ctrl-D)"
        '
        'me_factuur
        '
        Me.me_factuur.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.me_factuur.Image = CType(resources.GetObject("me_factuur.Image"), System.Drawing.Image)
        Me.me_factuur.ImageTransparentColor = System.Drawing.Color.White
        Me.me_factuur.Name = "me_factuur"
        Me.me_factuur.Size = New System.Drawing.Size(24, 24)
        Me.me_factuur.Text = "E-document"
        Me.me_factuur.ToolTipText = "E-document"
        '
        'me_WijzigGroep
        '
        Me.me_WijzigGroep.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.me_WijzigGroep.Image = CType(resources.GetObject("me_WijzigGroep.Image"), System.Drawing.Image)
        Me.me_WijzigGroep.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.me_WijzigGroep.Name = "me_WijzigGroep"
        Me.me_WijzigGroep.Size = New System.Drawing.Size(24, 24)
        Me.me_WijzigGroep.Text = "ToolStripButton1"
        Me.me_WijzigGroep.ToolTipText = "Wijzig groepsnaam"
        '
        'TB_koppeling
        '
        Me.TB_koppeling.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_koppeling.Enabled = False
        Me.TB_koppeling.Image = CType(resources.GetObject("TB_koppeling.Image"), System.Drawing.Image)
        Me.TB_koppeling.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_koppeling.Name = "TB_koppeling"
        Me.TB_koppeling.Size = New System.Drawing.Size(24, 24)
        Me.TB_koppeling.Text = "TB_koppelingen"
        Me.TB_koppeling.ToolTipText = "Koppel aan gebouw (ctrl-K)"
        '
        'TB_ovz_kop
        '
        Me.TB_ovz_kop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_ovz_kop.Enabled = False
        Me.TB_ovz_kop.Image = CType(resources.GetObject("TB_ovz_kop.Image"), System.Drawing.Image)
        Me.TB_ovz_kop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_ovz_kop.Name = "TB_ovz_kop"
        Me.TB_ovz_kop.Size = New System.Drawing.Size(24, 24)
        Me.TB_ovz_kop.Text = "TB_hoortbijgebouw"
        Me.TB_ovz_kop.ToolTipText = "Overzicht koppelingen (ctrl-O)"
        '
        'TBsplits
        '
        Me.TBsplits.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBsplits.Image = CType(resources.GetObject("TBsplits.Image"), System.Drawing.Image)
        Me.TBsplits.ImageTransparentColor = System.Drawing.Color.White
        Me.TBsplits.Name = "TBsplits"
        Me.TBsplits.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TBsplits.Size = New System.Drawing.Size(24, 24)
        Me.TBsplits.Text = "Splits activum"
        Me.TBsplits.ToolTipText = "Splitsen activum (ctrl-S)"
        '
        'TB_woz
        '
        Me.TB_woz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_woz.Enabled = False
        Me.TB_woz.Image = CType(resources.GetObject("TB_woz.Image"), System.Drawing.Image)
        Me.TB_woz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_woz.Name = "TB_woz"
        Me.TB_woz.Size = New System.Drawing.Size(24, 24)
        Me.TB_woz.Text = "WOZ gegevens"
        Me.TB_woz.ToolTipText = "WOZ invoeren (ctrl-W)"
        '
        'TSMsleutel
        '
        Me.TSMsleutel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMsleutel.Image = CType(resources.GetObject("TSMsleutel.Image"), System.Drawing.Image)
        Me.TSMsleutel.ImageTransparentColor = System.Drawing.Color.White
        Me.TSMsleutel.Name = "TSMsleutel"
        Me.TSMsleutel.Size = New System.Drawing.Size(24, 24)
        Me.TSMsleutel.Text = "Wijzigen historische afschrijvingen"
        '
        'TBnietopslaan
        '
        Me.TBnietopslaan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBnietopslaan.Image = CType(resources.GetObject("TBnietopslaan.Image"), System.Drawing.Image)
        Me.TBnietopslaan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBnietopslaan.Name = "TBnietopslaan"
        Me.TBnietopslaan.Size = New System.Drawing.Size(24, 24)
        Me.TBnietopslaan.Text = "Afsluiten zonder opslaan"
        Me.TBnietopslaan.ToolTipText = "Afsluiten ZONDER opslaan"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'T_afsdatum
        '
        Me.T_afsdatum.AutoToolTip = True
        Me.T_afsdatum.BackColor = System.Drawing.Color.White
        Me.T_afsdatum.ForeColor = System.Drawing.Color.Navy
        Me.T_afsdatum.Name = "T_afsdatum"
        Me.T_afsdatum.Size = New System.Drawing.Size(66, 27)
        Me.T_afsdatum.ToolTipText = "Afschrijven tot en met de ingevoerde datum of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F1 = tot eind januari" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F2 = tot eind februari" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F3 = tot eind maart" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F.." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F12 = tot eind december" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'bt_ber_syrinex
        '
        Me.bt_ber_syrinex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ber_syrinex.DoubleClickEnabled = True
        Me.bt_ber_syrinex.Image = CType(resources.GetObject("bt_ber_syrinex.Image"), System.Drawing.Image)
        Me.bt_ber_syrinex.ImageTransparentColor = System.Drawing.Color.Black
        Me.bt_ber_syrinex.Name = "bt_ber_syrinex"
        Me.bt_ber_syrinex.Size = New System.Drawing.Size(24, 24)
        Me.bt_ber_syrinex.Text = "Bereken afschrijvingen"
        Me.bt_ber_syrinex.ToolTipText = "Bereken afschrijvingen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'Tsb_overzichten
        '
        Me.Tsb_overzichten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsb_overzichten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MEperiodiekeafs, Me.ToolStripSeparator11, Me.ME_investeringen, Me.me_Desinvesteringen, Me.ME_sam_invest, Me.ToolStripSeparator15, Me.ME_woz, Me.MEovzaantekeningen, Me.ToolStripSeparator14, Me.MEnietgekoppeld, Me.MEOntbrWOZG})
        Me.Tsb_overzichten.Image = CType(resources.GetObject("Tsb_overzichten.Image"), System.Drawing.Image)
        Me.Tsb_overzichten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsb_overzichten.Name = "Tsb_overzichten"
        Me.Tsb_overzichten.Size = New System.Drawing.Size(83, 24)
        Me.Tsb_overzichten.Text = "Overzichten"
        '
        'MEperiodiekeafs
        '
        Me.MEperiodiekeafs.ForeColor = System.Drawing.Color.Navy
        Me.MEperiodiekeafs.Name = "MEperiodiekeafs"
        Me.MEperiodiekeafs.Size = New System.Drawing.Size(288, 26)
        Me.MEperiodiekeafs.Text = "Journaalpost - Periodieke afschrijvingen"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(285, 6)
        '
        'ME_investeringen
        '
        Me.ME_investeringen.ForeColor = System.Drawing.Color.Navy
        Me.ME_investeringen.Image = CType(resources.GetObject("ME_investeringen.Image"), System.Drawing.Image)
        Me.ME_investeringen.Name = "ME_investeringen"
        Me.ME_investeringen.Size = New System.Drawing.Size(288, 26)
        Me.ME_investeringen.Text = "Overzicht investeringen"
        '
        'me_Desinvesteringen
        '
        Me.me_Desinvesteringen.ForeColor = System.Drawing.Color.Navy
        Me.me_Desinvesteringen.Image = CType(resources.GetObject("me_Desinvesteringen.Image"), System.Drawing.Image)
        Me.me_Desinvesteringen.Name = "me_Desinvesteringen"
        Me.me_Desinvesteringen.Size = New System.Drawing.Size(288, 26)
        Me.me_Desinvesteringen.Text = "Overzicht desinvesteringen"
        '
        'ME_sam_invest
        '
        Me.ME_sam_invest.ForeColor = System.Drawing.Color.Navy
        Me.ME_sam_invest.Image = CType(resources.GetObject("ME_sam_invest.Image"), System.Drawing.Image)
        Me.ME_sam_invest.Name = "ME_sam_invest"
        Me.ME_sam_invest.Size = New System.Drawing.Size(288, 26)
        Me.ME_sam_invest.Text = "Samenvatting investeringen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(285, 6)
        '
        'ME_woz
        '
        Me.ME_woz.ForeColor = System.Drawing.Color.Navy
        Me.ME_woz.Image = CType(resources.GetObject("ME_woz.Image"), System.Drawing.Image)
        Me.ME_woz.Name = "ME_woz"
        Me.ME_woz.ShortcutKeyDisplayString = ""
        Me.ME_woz.Size = New System.Drawing.Size(288, 26)
        Me.ME_woz.Text = "Overzicht WOZ-gegevens"
        '
        'MEovzaantekeningen
        '
        Me.MEovzaantekeningen.ForeColor = System.Drawing.Color.Navy
        Me.MEovzaantekeningen.Image = CType(resources.GetObject("MEovzaantekeningen.Image"), System.Drawing.Image)
        Me.MEovzaantekeningen.Name = "MEovzaantekeningen"
        Me.MEovzaantekeningen.Size = New System.Drawing.Size(288, 26)
        Me.MEovzaantekeningen.Text = "Overzicht aantekeningen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(285, 6)
        '
        'MEnietgekoppeld
        '
        Me.MEnietgekoppeld.ForeColor = System.Drawing.Color.Navy
        Me.MEnietgekoppeld.Image = CType(resources.GetObject("MEnietgekoppeld.Image"), System.Drawing.Image)
        Me.MEnietgekoppeld.Name = "MEnietgekoppeld"
        Me.MEnietgekoppeld.Size = New System.Drawing.Size(288, 26)
        Me.MEnietgekoppeld.Text = "Overzicht NIET gekoppeld"
        '
        'MEOntbrWOZG
        '
        Me.MEOntbrWOZG.ForeColor = System.Drawing.Color.Navy
        Me.MEOntbrWOZG.Image = CType(resources.GetObject("MEOntbrWOZG.Image"), System.Drawing.Image)
        Me.MEOntbrWOZG.Name = "MEOntbrWOZG"
        Me.MEOntbrWOZG.Size = New System.Drawing.Size(288, 26)
        Me.MEOntbrWOZG.Text = "Ontbrekende WOZ gegevens"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'TSB_boekjaar
        '
        Me.TSB_boekjaar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB_boekjaar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ME_OpenNieuwBoekjaar, Me.ME_StandaardBoekjaar, Me.ME_VorigBoekjaar, Me.ME_RaadpleegVorigBoekjaar})
        Me.TSB_boekjaar.Image = CType(resources.GetObject("TSB_boekjaar.Image"), System.Drawing.Image)
        Me.TSB_boekjaar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_boekjaar.Name = "TSB_boekjaar"
        Me.TSB_boekjaar.Size = New System.Drawing.Size(65, 24)
        Me.TSB_boekjaar.Text = "Boekjaar"
        '
        'ME_OpenNieuwBoekjaar
        '
        Me.ME_OpenNieuwBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_OpenNieuwBoekjaar.Image = CType(resources.GetObject("ME_OpenNieuwBoekjaar.Image"), System.Drawing.Image)
        Me.ME_OpenNieuwBoekjaar.Name = "ME_OpenNieuwBoekjaar"
        Me.ME_OpenNieuwBoekjaar.Size = New System.Drawing.Size(214, 26)
        Me.ME_OpenNieuwBoekjaar.Text = "Open nieuw boekjaar"
        '
        'ME_StandaardBoekjaar
        '
        Me.ME_StandaardBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_StandaardBoekjaar.Image = CType(resources.GetObject("ME_StandaardBoekjaar.Image"), System.Drawing.Image)
        Me.ME_StandaardBoekjaar.Name = "ME_StandaardBoekjaar"
        Me.ME_StandaardBoekjaar.Size = New System.Drawing.Size(214, 26)
        Me.ME_StandaardBoekjaar.Text = "Eerste (laagste) boekjaar"
        '
        'ME_VorigBoekjaar
        '
        Me.ME_VorigBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_VorigBoekjaar.Image = CType(resources.GetObject("ME_VorigBoekjaar.Image"), System.Drawing.Image)
        Me.ME_VorigBoekjaar.Name = "ME_VorigBoekjaar"
        Me.ME_VorigBoekjaar.Size = New System.Drawing.Size(214, 26)
        Me.ME_VorigBoekjaar.Text = "Vorig boekjaar"
        '
        'ME_RaadpleegVorigBoekjaar
        '
        Me.ME_RaadpleegVorigBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_RaadpleegVorigBoekjaar.Image = CType(resources.GetObject("ME_RaadpleegVorigBoekjaar.Image"), System.Drawing.Image)
        Me.ME_RaadpleegVorigBoekjaar.Name = "ME_RaadpleegVorigBoekjaar"
        Me.ME_RaadpleegVorigBoekjaar.Size = New System.Drawing.Size(214, 26)
        Me.ME_RaadpleegVorigBoekjaar.Text = "Raadpleeg ander boekjaar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'Tsb_extra
        '
        Me.Tsb_extra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsb_extra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ME_Kolommen, Me.MEjournaal, Me.ToolStripSeparator13, Me.ME_hisafs, Me.ME_log, Me.ME_Verw_Desinvesteringen, Me.ToolStripSeparator12, Me.ME_CummulatieveAfschrijvingen, Me.ME_cumafs2006, Me.ME_kenmerk1, Me.ME_kenmerk2})
        Me.Tsb_extra.ForeColor = System.Drawing.Color.Navy
        Me.Tsb_extra.Image = CType(resources.GetObject("Tsb_extra.Image"), System.Drawing.Image)
        Me.Tsb_extra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsb_extra.Name = "Tsb_extra"
        Me.Tsb_extra.Size = New System.Drawing.Size(45, 24)
        Me.Tsb_extra.Text = "Extra"
        '
        'ME_Kolommen
        '
        Me.ME_Kolommen.ForeColor = System.Drawing.Color.Navy
        Me.ME_Kolommen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_Kolommen.Name = "ME_Kolommen"
        Me.ME_Kolommen.Size = New System.Drawing.Size(297, 26)
        Me.ME_Kolommen.Text = "Instellingen"
        '
        'MEjournaal
        '
        Me.MEjournaal.ForeColor = System.Drawing.Color.Navy
        Me.MEjournaal.Image = CType(resources.GetObject("MEjournaal.Image"), System.Drawing.Image)
        Me.MEjournaal.Name = "MEjournaal"
        Me.MEjournaal.Size = New System.Drawing.Size(297, 26)
        Me.MEjournaal.Text = "Grootboek"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(294, 6)
        '
        'ME_hisafs
        '
        Me.ME_hisafs.ForeColor = System.Drawing.Color.Navy
        Me.ME_hisafs.Name = "ME_hisafs"
        Me.ME_hisafs.Size = New System.Drawing.Size(297, 26)
        Me.ME_hisafs.Text = "Historische afschrijvingen wijzigen"
        '
        'ME_log
        '
        Me.ME_log.ForeColor = System.Drawing.Color.Navy
        Me.ME_log.Name = "ME_log"
        Me.ME_log.Size = New System.Drawing.Size(297, 26)
        Me.ME_log.Text = "Toon logboek"
        '
        'ME_Verw_Desinvesteringen
        '
        Me.ME_Verw_Desinvesteringen.ForeColor = System.Drawing.Color.Navy
        Me.ME_Verw_Desinvesteringen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_Verw_Desinvesteringen.Name = "ME_Verw_Desinvesteringen"
        Me.ME_Verw_Desinvesteringen.Size = New System.Drawing.Size(297, 26)
        Me.ME_Verw_Desinvesteringen.Text = "Verwijderen ""oude"" desinvesteringen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(294, 6)
        '
        'ME_CummulatieveAfschrijvingen
        '
        Me.ME_CummulatieveAfschrijvingen.ForeColor = System.Drawing.Color.Navy
        Me.ME_CummulatieveAfschrijvingen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_CummulatieveAfschrijvingen.Name = "ME_CummulatieveAfschrijvingen"
        Me.ME_CummulatieveAfschrijvingen.Size = New System.Drawing.Size(297, 26)
        Me.ME_CummulatieveAfschrijvingen.Text = "Cumulatieve afschrijvingen herberekenen"
        '
        'ME_cumafs2006
        '
        Me.ME_cumafs2006.ForeColor = System.Drawing.Color.Navy
        Me.ME_cumafs2006.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_cumafs2006.Name = "ME_cumafs2006"
        Me.ME_cumafs2006.ShortcutKeyDisplayString = ""
        Me.ME_cumafs2006.Size = New System.Drawing.Size(297, 26)
        Me.ME_cumafs2006.Text = "Wijzigen cum syrinex 2006"
        Me.ME_cumafs2006.ToolTipText = "Wijzig de t/m 2006 berekende cumulatieve afschrijvingen"
        '
        'ME_kenmerk1
        '
        Me.ME_kenmerk1.ForeColor = System.Drawing.Color.Navy
        Me.ME_kenmerk1.Name = "ME_kenmerk1"
        Me.ME_kenmerk1.Size = New System.Drawing.Size(297, 26)
        Me.ME_kenmerk1.Text = "Vrij veld 1"
        '
        'ME_kenmerk2
        '
        Me.ME_kenmerk2.ForeColor = System.Drawing.Color.Navy
        Me.ME_kenmerk2.Name = "ME_kenmerk2"
        Me.ME_kenmerk2.Size = New System.Drawing.Size(297, 26)
        Me.ME_kenmerk2.Text = "Vrij veld 2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'TB_fiscaal
        '
        Me.TB_fiscaal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_fiscaal.Image = CType(resources.GetObject("TB_fiscaal.Image"), System.Drawing.Image)
        Me.TB_fiscaal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_fiscaal.Name = "TB_fiscaal"
        Me.TB_fiscaal.Size = New System.Drawing.Size(46, 24)
        Me.TB_fiscaal.Text = "Fiscaal"
        Me.TB_fiscaal.ToolTipText = "Fiscale gegevens"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'TB_com
        '
        Me.TB_com.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_com.Image = CType(resources.GetObject("TB_com.Image"), System.Drawing.Image)
        Me.TB_com.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_com.Name = "TB_com"
        Me.TB_com.Size = New System.Drawing.Size(82, 19)
        Me.TB_com.Text = "Commercieel"
        Me.TB_com.ToolTipText = "Commerciële gegevens"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'TB_fisc_com
        '
        Me.TB_fisc_com.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_fisc_com.Image = CType(resources.GetObject("TB_fisc_com.Image"), System.Drawing.Image)
        Me.TB_fisc_com.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_fisc_com.Name = "TB_fisc_com"
        Me.TB_fisc_com.Size = New System.Drawing.Size(76, 19)
        Me.TB_fisc_com.Text = "Fisc en Com"
        Me.TB_fisc_com.ToolTipText = "Fiscale en commerciële gegevens"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'TB_help
        '
        Me.TB_help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TB_help.Image = CType(resources.GetObject("TB_help.Image"), System.Drawing.Image)
        Me.TB_help.IsLink = True
        Me.TB_help.LinkColor = System.Drawing.Color.Navy
        Me.TB_help.Name = "TB_help"
        Me.TB_help.Size = New System.Drawing.Size(60, 20)
        Me.TB_help.Text = "Help ?"
        Me.TB_help.ToolTipText = "Help raadplegen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(222, 6)
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Navy
        Me.ToolTip1.IsBalloon = True
        '
        'Middelah
        '
        Me.Middelah.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Middelah.ForeColor = System.Drawing.Color.Navy
        Me.Middelah.Location = New System.Drawing.Point(234, 68)
        Me.Middelah.Margin = New System.Windows.Forms.Padding(2)
        Me.Middelah.Name = "Middelah"
        Me.Middelah.Size = New System.Drawing.Size(178, 22)
        Me.Middelah.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.Middelah, "Filter middel")
        '
        'groepah
        '
        Me.groepah.BackColor = System.Drawing.Color.WhiteSmoke
        Me.groepah.ForeColor = System.Drawing.Color.Navy
        Me.groepah.Location = New System.Drawing.Point(48, 68)
        Me.groepah.Margin = New System.Windows.Forms.Padding(2)
        Me.groepah.Name = "groepah"
        Me.groepah.Size = New System.Drawing.Size(178, 22)
        Me.groepah.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.groepah, "Filter groep")
        '
        'invesah
        '
        Me.invesah.BackColor = System.Drawing.Color.WhiteSmoke
        Me.invesah.ForeColor = System.Drawing.Color.Navy
        Me.invesah.Location = New System.Drawing.Point(418, 68)
        Me.invesah.Margin = New System.Windows.Forms.Padding(2)
        Me.invesah.Name = "invesah"
        Me.invesah.Size = New System.Drawing.Size(188, 22)
        Me.invesah.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.invesah, "Filter jaar investering")
        '
        'TXTvpb
        '
        Me.TXTvpb.BackColor = System.Drawing.Color.White
        Me.TXTvpb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TXTvpb.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXTvpb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTvpb.ForeColor = System.Drawing.Color.Blue
        Me.TXTvpb.Location = New System.Drawing.Point(618, 73)
        Me.TXTvpb.Margin = New System.Windows.Forms.Padding(2)
        Me.TXTvpb.Multiline = True
        Me.TXTvpb.Name = "TXTvpb"
        Me.TXTvpb.ReadOnly = True
        Me.TXTvpb.Size = New System.Drawing.Size(164, 18)
        Me.TXTvpb.TabIndex = 56
        Me.TXTvpb.Text = "VPB plichtig"
        Me.ToolTip1.SetToolTip(Me.TXTvpb, "Is uw bedrijf VPB plichtig" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dit is van belang voor de WOZ toe" & _
        "tsing")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TXTvpb)
        Me.GroupBox1.Controls.Add(Me.invesah)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.T_clientnr)
        Me.GroupBox1.Controls.Add(Me.nawdgv)
        Me.GroupBox1.Controls.Add(Me.Middelah)
        Me.GroupBox1.Controls.Add(Me.groepah)
        Me.GroupBox1.Controls.Add(Me.T_pc)
        Me.GroupBox1.Controls.Add(Me.T_volgnr)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.T_naam)
        Me.GroupBox1.Controls.Add(Me.T_jaar)
        Me.GroupBox1.Controls.Add(Me.T_adres)
        Me.GroupBox1.Controls.Add(Me.TXTboekjaar)
        Me.GroupBox1.Controls.Add(Me.T_wpl)
        Me.GroupBox1.Controls.Add(Me.TXTgrondslag)
        Me.GroupBox1.Controls.Add(Me.adgv)
        Me.GroupBox1.Controls.Add(Me.wozdgv)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 38)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(934, 562)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Navy
        Me.TextBox5.Location = New System.Drawing.Point(302, 46)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(34, 13)
        Me.TextBox5.TabIndex = 51
        Me.TextBox5.Text = "Plaats"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(726, 608)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 21)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Te koppelen"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.GreenYellow
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(598, 608)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 21)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Gekoppeld"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Green
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(442, 608)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 21)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Activum met WOZ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Khaki
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(271, 608)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 21)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Willekeurige afschr."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(118, 608)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 21)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Invest of desinvest."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(14, 608)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 21)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Actieve rij"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "K"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 20
        '
        'NAWTableAdapter
        '
        Me.NAWTableAdapter.ClearBeforeFill = True
        '
        'ActivaTableAdapter
        '
        Me.ActivaTableAdapter.ClearBeforeFill = True
        '
        'WozTableAdapter
        '
        Me.WozTableAdapter.ClearBeforeFill = True
        '
        'NAWBindingSource1
        '
        Me.NAWBindingSource1.DataMember = "NAW"
        Me.NAWBindingSource1.DataSource = Me.LasDataSet
        '
        'ActivagroepBindingSource
        '
        Me.ActivagroepBindingSource.DataMember = "activa_groep"
        Me.ActivagroepBindingSource.DataSource = Me.LasDataSet
        '
        'Activa_groepTableAdapter
        '
        Me.Activa_groepTableAdapter.ClearBeforeFill = True
        '
        'F_activa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(958, 638)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "F_activa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F_activa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.adgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cm_activa.ResumeLayout(False)
        CType(Me.ActivaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wozdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WozBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nawdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAWBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NAWBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivagroepBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
