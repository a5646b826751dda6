<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Wijzig_item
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
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_gb_gw = New System.Windows.Forms.Label
        Me.T_gb_gw = New System.Windows.Forms.TextBox
        Me.T_gb_gw_omsch = New System.Windows.Forms.TextBox
        Me.K_gb_gw = New System.Windows.Forms.Button
        Me.L_groep = New System.Windows.Forms.Label
        Me.T_groep = New System.Windows.Forms.TextBox
        Me.K_groep = New System.Windows.Forms.Button
        Me.L_dd_invest = New System.Windows.Forms.Label
        Me.T_dd_invest = New System.Windows.Forms.MaskedTextBox
        Me.L_dd_ingebr = New System.Windows.Forms.Label
        Me.T_dd_ingebr = New System.Windows.Forms.MaskedTextBox
        Me.L_dd_ingebr_c = New System.Windows.Forms.Label
        Me.T_dd_ingebr_c = New System.Windows.Forms.MaskedTextBox
        Me.L_bedr_invest = New System.Windows.Forms.Label
        Me.T_bedr_invest = New System.Windows.Forms.TextBox
        Me.L_hir = New System.Windows.Forms.Label
        Me.T_hir = New System.Windows.Forms.TextBox
        Me.L_perc_syrinex = New System.Windows.Forms.Label
        Me.T_perc_syrinex = New System.Windows.Forms.TextBox
        Me.L_perc_syrinex_c = New System.Windows.Forms.Label
        Me.T_perc_syrinex_c = New System.Windows.Forms.TextBox
        Me.L_restwrd = New System.Windows.Forms.Label
        Me.T_restwrd = New System.Windows.Forms.TextBox
        Me.L_restwrd_c = New System.Windows.Forms.Label
        Me.T_restwrd_c = New System.Windows.Forms.TextBox
        Me.L_wa = New System.Windows.Forms.Label
        Me.CB_wa = New System.Windows.Forms.CheckBox
        Me.K_wa = New System.Windows.Forms.Button
        Me.L_fc = New System.Windows.Forms.Label
        Me.CB_fc = New System.Windows.Forms.CheckBox
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Navy
        Me.ToolTip1.IsBalloon = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(760, 35)
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_gb_gw
        '
        Me.L_gb_gw.AutoSize = True
        Me.L_gb_gw.Location = New System.Drawing.Point(16, 53)
        Me.L_gb_gw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_gb_gw.Name = "L_gb_gw"
        Me.L_gb_gw.Text = "Activasoort"
        '
        'T_gb_gw
        '
        Me.T_gb_gw.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_gb_gw.ForeColor = System.Drawing.Color.Navy
        Me.T_gb_gw.Location = New System.Drawing.Point(200, 50)
        Me.T_gb_gw.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_gb_gw.Name = "T_gb_gw"
        Me.T_gb_gw.ReadOnly = True
        Me.T_gb_gw.Size = New System.Drawing.Size(38, 22)
        Me.T_gb_gw.TabStop = False
        '
        'T_gb_gw_omsch
        '
        Me.T_gb_gw_omsch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_gb_gw_omsch.ForeColor = System.Drawing.Color.Navy
        Me.T_gb_gw_omsch.Location = New System.Drawing.Point(246, 50)
        Me.T_gb_gw_omsch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_gb_gw_omsch.Name = "T_gb_gw_omsch"
        Me.T_gb_gw_omsch.ReadOnly = True
        Me.T_gb_gw_omsch.Size = New System.Drawing.Size(458, 22)
        Me.T_gb_gw_omsch.TabStop = False
        '
        'K_gb_gw
        '
        Me.K_gb_gw.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.K_gb_gw.Image = My.Resources.Resources.BINOCULR
        Me.K_gb_gw.Location = New System.Drawing.Point(712, 50)
        Me.K_gb_gw.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.K_gb_gw.Name = "K_gb_gw"
        Me.K_gb_gw.Size = New System.Drawing.Size(28, 25)
        Me.K_gb_gw.TabStop = False
        Me.ToolTip1.SetToolTip(Me.K_gb_gw, "Kies activasoort uit lijst.")
        Me.K_gb_gw.UseVisualStyleBackColor = True
        Me.K_gb_gw.TabIndex = 0
        '
        'L_groep
        '
        Me.L_groep.AutoSize = True
        Me.L_groep.Location = New System.Drawing.Point(16, 88)
        Me.L_groep.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_groep.Name = "L_groep"
        Me.L_groep.Text = "Groep"
        '
        'T_groep
        '
        Me.T_groep.ForeColor = System.Drawing.Color.Navy
        Me.T_groep.Location = New System.Drawing.Point(200, 85)
        Me.T_groep.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_groep.Name = "T_groep"
        Me.T_groep.Size = New System.Drawing.Size(504, 22)
        Me.ToolTip1.SetToolTip(Me.T_groep, "Invoeren nieuwe groep.")
        Me.T_groep.TabIndex = 1
        '
        'K_groep
        '
        Me.K_groep.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.K_groep.Image = My.Resources.Resources.BINOCULR
        Me.K_groep.Location = New System.Drawing.Point(712, 85)
        Me.K_groep.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.K_groep.Name = "K_groep"
        Me.K_groep.Size = New System.Drawing.Size(28, 25)
        Me.K_groep.TabStop = False
        Me.ToolTip1.SetToolTip(Me.K_groep, "Kies groep uit lijst.")
        Me.K_groep.UseVisualStyleBackColor = True
        '
        'L_dd_invest
        '
        Me.L_dd_invest.AutoSize = True
        Me.L_dd_invest.Location = New System.Drawing.Point(16, 123)
        Me.L_dd_invest.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_dd_invest.Name = "L_dd_invest"
        Me.L_dd_invest.Text = "Datum investering"
        '
        'T_dd_invest
        '
        Me.T_dd_invest.ForeColor = System.Drawing.Color.Navy
        Me.T_dd_invest.HidePromptOnLeave = True
        Me.T_dd_invest.Location = New System.Drawing.Point(200, 120)
        Me.T_dd_invest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_dd_invest.Name = "T_dd_invest"
        Me.T_dd_invest.Size = New System.Drawing.Size(180, 22)
        Me.T_dd_invest.TabIndex = 2
        '
        'L_dd_ingebr
        '
        Me.L_dd_ingebr.AutoSize = True
        Me.L_dd_ingebr.Location = New System.Drawing.Point(16, 158)
        Me.L_dd_ingebr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_dd_ingebr.Name = "L_dd_ingebr"
        Me.L_dd_ingebr.Text = "Fiscaal ingebruik"
        '
        'T_dd_ingebr
        '
        Me.T_dd_ingebr.ForeColor = System.Drawing.Color.Navy
        Me.T_dd_ingebr.HidePromptOnLeave = True
        Me.T_dd_ingebr.Location = New System.Drawing.Point(200, 155)
        Me.T_dd_ingebr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_dd_ingebr.Name = "T_dd_ingebr"
        Me.T_dd_ingebr.Size = New System.Drawing.Size(180, 22)
        Me.T_dd_ingebr.TabIndex = 3
        '
        'L_dd_ingebr_c
        '
        Me.L_dd_ingebr_c.AutoSize = True
        Me.L_dd_ingebr_c.Location = New System.Drawing.Point(410, 158)
        Me.L_dd_ingebr_c.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_dd_ingebr_c.Name = "L_dd_ingebr_c"
        Me.L_dd_ingebr_c.Text = "Com. ingebruik"
        '
        'T_dd_ingebr_c
        '
        Me.T_dd_ingebr_c.ForeColor = System.Drawing.Color.Navy
        Me.T_dd_ingebr_c.HidePromptOnLeave = True
        Me.T_dd_ingebr_c.Location = New System.Drawing.Point(560, 155)
        Me.T_dd_ingebr_c.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_dd_ingebr_c.Name = "T_dd_ingebr_c"
        Me.T_dd_ingebr_c.Size = New System.Drawing.Size(180, 22)
        Me.T_dd_ingebr_c.TabIndex = 4
        '
        'L_bedr_invest
        '
        Me.L_bedr_invest.AutoSize = True
        Me.L_bedr_invest.Location = New System.Drawing.Point(16, 193)
        Me.L_bedr_invest.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_bedr_invest.Name = "L_bedr_invest"
        Me.L_bedr_invest.Text = "Investeringsbedrag"
        '
        'T_bedr_invest
        '
        Me.T_bedr_invest.ForeColor = System.Drawing.Color.Navy
        Me.T_bedr_invest.Location = New System.Drawing.Point(200, 190)
        Me.T_bedr_invest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_bedr_invest.Name = "T_bedr_invest"
        Me.T_bedr_invest.Size = New System.Drawing.Size(180, 22)
        Me.T_bedr_invest.TabIndex = 5
        '
        'L_hir
        '
        Me.L_hir.AutoSize = True
        Me.L_hir.Location = New System.Drawing.Point(410, 193)
        Me.L_hir.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_hir.Name = "L_hir"
        Me.L_hir.Text = "H.I.R."
        '
        'T_hir
        '
        Me.T_hir.ForeColor = System.Drawing.Color.Navy
        Me.T_hir.Location = New System.Drawing.Point(560, 190)
        Me.T_hir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_hir.Name = "T_hir"
        Me.T_hir.Size = New System.Drawing.Size(180, 22)
        Me.T_hir.TabIndex = 6
        '
        'L_perc_syrinex
        '
        Me.L_perc_syrinex.AutoSize = True
        Me.L_perc_syrinex.Location = New System.Drawing.Point(16, 228)
        Me.L_perc_syrinex.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_perc_syrinex.Name = "L_perc_syrinex"
        Me.L_perc_syrinex.Text = "Syrinex.perc. fiscaal"
        '
        'T_perc_syrinex
        '
        Me.T_perc_syrinex.ForeColor = System.Drawing.Color.Navy
        Me.T_perc_syrinex.Location = New System.Drawing.Point(200, 225)
        Me.T_perc_syrinex.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_perc_syrinex.Name = "T_perc_syrinex"
        Me.T_perc_syrinex.Size = New System.Drawing.Size(180, 22)
        Me.T_perc_syrinex.TabIndex = 7
        '
        'L_perc_syrinex_c
        '
        Me.L_perc_syrinex_c.AutoSize = True
        Me.L_perc_syrinex_c.Location = New System.Drawing.Point(410, 228)
        Me.L_perc_syrinex_c.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_perc_syrinex_c.Name = "L_perc_syrinex_c"
        Me.L_perc_syrinex_c.Text = "Syrinex.perc. com"
        '
        'T_perc_syrinex_c
        '
        Me.T_perc_syrinex_c.ForeColor = System.Drawing.Color.Navy
        Me.T_perc_syrinex_c.Location = New System.Drawing.Point(560, 225)
        Me.T_perc_syrinex_c.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_perc_syrinex_c.Name = "T_perc_syrinex_c"
        Me.T_perc_syrinex_c.Size = New System.Drawing.Size(180, 22)
        Me.T_perc_syrinex_c.TabIndex = 8
        '
        'L_restwrd
        '
        Me.L_restwrd.AutoSize = True
        Me.L_restwrd.Location = New System.Drawing.Point(16, 263)
        Me.L_restwrd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_restwrd.Name = "L_restwrd"
        Me.L_restwrd.Text = "Restwaarde fisc"
        '
        'T_restwrd
        '
        Me.T_restwrd.ForeColor = System.Drawing.Color.Navy
        Me.T_restwrd.Location = New System.Drawing.Point(200, 260)
        Me.T_restwrd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_restwrd.Name = "T_restwrd"
        Me.T_restwrd.Size = New System.Drawing.Size(180, 22)
        Me.T_restwrd.TabIndex = 9
        '
        'L_restwrd_c
        '
        Me.L_restwrd_c.AutoSize = True
        Me.L_restwrd_c.Location = New System.Drawing.Point(410, 263)
        Me.L_restwrd_c.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_restwrd_c.Name = "L_restwrd_c"
        Me.L_restwrd_c.Text = "Restwaarde com"
        '
        'T_restwrd_c
        '
        Me.T_restwrd_c.ForeColor = System.Drawing.Color.Navy
        Me.T_restwrd_c.Location = New System.Drawing.Point(560, 260)
        Me.T_restwrd_c.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_restwrd_c.Name = "T_restwrd_c"
        Me.T_restwrd_c.Size = New System.Drawing.Size(180, 22)
        Me.T_restwrd_c.TabIndex = 10
        '
        'L_wa
        '
        Me.L_wa.AutoSize = True
        Me.L_wa.Location = New System.Drawing.Point(16, 298)
        Me.L_wa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_wa.Name = "L_wa"
        Me.L_wa.Text = "Willekeurige afschrijving"
        '
        'CB_wa
        '
        Me.CB_wa.AutoSize = True
        Me.CB_wa.ForeColor = System.Drawing.Color.Navy
        Me.CB_wa.Location = New System.Drawing.Point(200, 299)
        Me.CB_wa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_wa.Name = "CB_wa"
        Me.CB_wa.Size = New System.Drawing.Size(15, 14)
        Me.ToolTip1.SetToolTip(Me.CB_wa, "Indien aangevinkt, dan kan jaarlijks een ander afschrijvingspercentage gekozen worden.")
        Me.CB_wa.UseVisualStyleBackColor = True
        Me.CB_wa.TabIndex = 11
        '
        'K_wa
        '
        Me.K_wa.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.K_wa.BackColor = System.Drawing.Color.White
        Me.K_wa.Location = New System.Drawing.Point(230, 292)
        Me.K_wa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.K_wa.Name = "K_wa"
        Me.K_wa.Size = New System.Drawing.Size(100, 28)
        Me.K_wa.Text = "Rekenhulp"
        Me.ToolTip1.SetToolTip(Me.K_wa, "Rekenhulp willekeurige afschrijving")
        Me.K_wa.UseVisualStyleBackColor = False
        Me.K_wa.TabIndex = 12
        '
        'L_fc
        '
        Me.L_fc.AutoSize = True
        Me.L_fc.Location = New System.Drawing.Point(410, 298)
        Me.L_fc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_fc.Name = "L_fc"
        Me.L_fc.Text = "Herwaardering *"
        '
        'CB_fc
        '
        Me.CB_fc.AutoSize = True
        Me.CB_fc.ForeColor = System.Drawing.Color.Navy
        Me.CB_fc.Location = New System.Drawing.Point(560, 299)
        Me.CB_fc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_fc.Name = "CB_fc"
        Me.CB_fc.Size = New System.Drawing.Size(15, 14)
        Me.ToolTip1.SetToolTip(Me.CB_fc, "Indien aangevinkt, dan komt het activum alleen voor op de commerciele activastaat.")
        Me.CB_fc.UseVisualStyleBackColor = True
        Me.CB_fc.TabIndex = 13
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(460, 14)
        Me.TB_toevoegen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(100, 28)
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.TB_toevoegen, "Wijzigen en afsluiten")
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        Me.TB_toevoegen.TabIndex = 14
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(570, 14)
        Me.TB_annuleer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(100, 28)
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.TB_annuleer, "Annuleren")
        Me.TB_annuleer.UseVisualStyleBackColor = False
        Me.TB_annuleer.TabIndex = 15
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(16, 17)
        Me.LL_help.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(65, 20)
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_toevoegen)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Location = New System.Drawing.Point(0, 340)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 55)
        '
        'F_Wijzig_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(760, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_gb_gw)
        Me.Controls.Add(Me.T_gb_gw)
        Me.Controls.Add(Me.T_gb_gw_omsch)
        Me.Controls.Add(Me.K_gb_gw)
        Me.Controls.Add(Me.L_groep)
        Me.Controls.Add(Me.T_groep)
        Me.Controls.Add(Me.K_groep)
        Me.Controls.Add(Me.L_dd_invest)
        Me.Controls.Add(Me.T_dd_invest)
        Me.Controls.Add(Me.L_dd_ingebr)
        Me.Controls.Add(Me.T_dd_ingebr)
        Me.Controls.Add(Me.L_dd_ingebr_c)
        Me.Controls.Add(Me.T_dd_ingebr_c)
        Me.Controls.Add(Me.L_bedr_invest)
        Me.Controls.Add(Me.T_bedr_invest)
        Me.Controls.Add(Me.L_hir)
        Me.Controls.Add(Me.T_hir)
        Me.Controls.Add(Me.L_perc_syrinex)
        Me.Controls.Add(Me.T_perc_syrinex)
        Me.Controls.Add(Me.L_perc_syrinex_c)
        Me.Controls.Add(Me.T_perc_syrinex_c)
        Me.Controls.Add(Me.L_restwrd)
        Me.Controls.Add(Me.T_restwrd)
        Me.Controls.Add(Me.L_restwrd_c)
        Me.Controls.Add(Me.T_restwrd_c)
        Me.Controls.Add(Me.L_wa)
        Me.Controls.Add(Me.CB_wa)
        Me.Controls.Add(Me.K_wa)
        Me.Controls.Add(Me.L_fc)
        Me.Controls.Add(Me.CB_fc)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Wijzig_item"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wijzigen activum"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L_gb_gw As System.Windows.Forms.Label
    Friend WithEvents T_gb_gw As System.Windows.Forms.TextBox
    Friend WithEvents T_gb_gw_omsch As System.Windows.Forms.TextBox
    Friend WithEvents K_gb_gw As System.Windows.Forms.Button
    Friend WithEvents L_groep As System.Windows.Forms.Label
    Friend WithEvents T_groep As System.Windows.Forms.TextBox
    Friend WithEvents K_groep As System.Windows.Forms.Button
    Friend WithEvents L_dd_invest As System.Windows.Forms.Label
    Friend WithEvents T_dd_invest As System.Windows.Forms.MaskedTextBox
    Friend WithEvents L_dd_ingebr As System.Windows.Forms.Label
    Friend WithEvents T_dd_ingebr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents L_dd_ingebr_c As System.Windows.Forms.Label
    Friend WithEvents T_dd_ingebr_c As System.Windows.Forms.MaskedTextBox
    Friend WithEvents L_bedr_invest As System.Windows.Forms.Label
    Friend WithEvents T_bedr_invest As System.Windows.Forms.TextBox
    Friend WithEvents L_hir As System.Windows.Forms.Label
    Friend WithEvents T_hir As System.Windows.Forms.TextBox
    Friend WithEvents L_perc_syrinex As System.Windows.Forms.Label
    Friend WithEvents T_perc_syrinex As System.Windows.Forms.TextBox
    Friend WithEvents L_perc_syrinex_c As System.Windows.Forms.Label
    Friend WithEvents T_perc_syrinex_c As System.Windows.Forms.TextBox
    Friend WithEvents L_restwrd As System.Windows.Forms.Label
    Friend WithEvents T_restwrd As System.Windows.Forms.TextBox
    Friend WithEvents L_restwrd_c As System.Windows.Forms.Label
    Friend WithEvents T_restwrd_c As System.Windows.Forms.TextBox
    Friend WithEvents L_wa As System.Windows.Forms.Label
    Friend WithEvents CB_wa As System.Windows.Forms.CheckBox
    Friend WithEvents K_wa As System.Windows.Forms.Button
    Friend WithEvents L_fc As System.Windows.Forms.Label
    Friend WithEvents CB_fc As System.Windows.Forms.CheckBox
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
