<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_kolom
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
        Me.woz_cor = New System.Windows.Forms.CheckBox
        Me.afsperc_nw = New System.Windows.Forms.CheckBox
        Me.bw31122006 = New System.Windows.Forms.CheckBox
        Me.Berekening_gebouw = New System.Windows.Forms.CheckBox
        Me.L_mailserver = New System.Windows.Forms.Label
        Me.L_mailadres = New System.Windows.Forms.Label
        Me.Txt_mailserver = New System.Windows.Forms.TextBox
        Me.Txt_mailadres = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CBkenmerk2 = New System.Windows.Forms.CheckBox
        Me.CBkenmerk1 = New System.Windows.Forms.CheckBox
        Me.cbaantekenig = New System.Windows.Forms.CheckBox
        Me.CBdocumenten = New System.Windows.Forms.CheckBox
        Me.fc_kolom = New System.Windows.Forms.CheckBox
        Me.com_syrinex_vj = New System.Windows.Forms.CheckBox
        Me.fisc_syrinex_lj = New System.Windows.Forms.CheckBox
        Me.com_syrinex_lj = New System.Windows.Forms.CheckBox
        Me.Fisc_syrinex_vj = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Lomsimport = New System.Windows.Forms.Label
        Me.L_import = New System.Windows.Forms.Label
        Me.BT_ok = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.RBvpbNEE = New System.Windows.Forms.RadioButton
        Me.RBvpbJA = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'woz_cor
        '
        Me.woz_cor.AutoSize = True
        Me.woz_cor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.woz_cor.ForeColor = System.Drawing.Color.Navy
        Me.woz_cor.Location = New System.Drawing.Point(16, 26)
        Me.woz_cor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.woz_cor.Name = "woz_cor"
        Me.woz_cor.Size = New System.Drawing.Size(194, 21)
        Me.woz_cor.TabIndex = 0
        Me.woz_cor.Text = "Woz beperking gebouwen"
        Me.woz_cor.UseVisualStyleBackColor = True
        '
        'afsperc_nw
        '
        Me.afsperc_nw.AutoSize = True
        Me.afsperc_nw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.afsperc_nw.ForeColor = System.Drawing.Color.Navy
        Me.afsperc_nw.Location = New System.Drawing.Point(16, 48)
        Me.afsperc_nw.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.afsperc_nw.Name = "afsperc_nw"
        Me.afsperc_nw.Size = New System.Drawing.Size(256, 21)
        Me.afsperc_nw.TabIndex = 2
        Me.afsperc_nw.Text = "Aangepast afschrijvings percentage"
        Me.afsperc_nw.UseVisualStyleBackColor = True
        '
        'bw31122006
        '
        Me.bw31122006.AutoSize = True
        Me.bw31122006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bw31122006.ForeColor = System.Drawing.Color.Navy
        Me.bw31122006.Location = New System.Drawing.Point(16, 70)
        Me.bw31122006.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bw31122006.Name = "bw31122006"
        Me.bw31122006.Size = New System.Drawing.Size(186, 21)
        Me.bw31122006.TabIndex = 4
        Me.bw31122006.Text = "Boekwaarde 31-12-2006"
        Me.bw31122006.UseVisualStyleBackColor = True
        '
        'Berekening_gebouw
        '
        Me.Berekening_gebouw.AutoSize = True
        Me.Berekening_gebouw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Berekening_gebouw.ForeColor = System.Drawing.Color.Navy
        Me.Berekening_gebouw.Location = New System.Drawing.Point(16, 116)
        Me.Berekening_gebouw.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Berekening_gebouw.Name = "Berekening_gebouw"
        Me.Berekening_gebouw.Size = New System.Drawing.Size(286, 21)
        Me.Berekening_gebouw.TabIndex = 7
        Me.Berekening_gebouw.Text = "Toon tussenberekening onroerend goed"
        Me.Berekening_gebouw.UseVisualStyleBackColor = True
        '
        'L_mailserver
        '
        Me.L_mailserver.AutoSize = True
        Me.L_mailserver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_mailserver.ForeColor = System.Drawing.Color.Navy
        Me.L_mailserver.Location = New System.Drawing.Point(12, 32)
        Me.L_mailserver.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_mailserver.Name = "L_mailserver"
        Me.L_mailserver.Size = New System.Drawing.Size(73, 17)
        Me.L_mailserver.TabIndex = 12
        Me.L_mailserver.Text = "Mailserver"
        '
        'L_mailadres
        '
        Me.L_mailadres.AutoSize = True
        Me.L_mailadres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_mailadres.ForeColor = System.Drawing.Color.Navy
        Me.L_mailadres.Location = New System.Drawing.Point(12, 65)
        Me.L_mailadres.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_mailadres.Name = "L_mailadres"
        Me.L_mailadres.Size = New System.Drawing.Size(100, 17)
        Me.L_mailadres.TabIndex = 13
        Me.L_mailadres.Text = "Uw emailadres"
        '
        'Txt_mailserver
        '
        Me.Txt_mailserver.ForeColor = System.Drawing.Color.Navy
        Me.Txt_mailserver.Location = New System.Drawing.Point(133, 26)
        Me.Txt_mailserver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_mailserver.Name = "Txt_mailserver"
        Me.Txt_mailserver.Size = New System.Drawing.Size(312, 26)
        Me.Txt_mailserver.TabIndex = 14
        '
        'Txt_mailadres
        '
        Me.Txt_mailadres.ForeColor = System.Drawing.Color.Navy
        Me.Txt_mailadres.Location = New System.Drawing.Point(133, 59)
        Me.Txt_mailadres.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt_mailadres.Name = "Txt_mailadres"
        Me.Txt_mailadres.Size = New System.Drawing.Size(312, 26)
        Me.Txt_mailadres.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.CBkenmerk2)
        Me.GroupBox1.Controls.Add(Me.CBkenmerk1)
        Me.GroupBox1.Controls.Add(Me.cbaantekenig)
        Me.GroupBox1.Controls.Add(Me.CBdocumenten)
        Me.GroupBox1.Controls.Add(Me.fc_kolom)
        Me.GroupBox1.Controls.Add(Me.com_syrinex_vj)
        Me.GroupBox1.Controls.Add(Me.fisc_syrinex_lj)
        Me.GroupBox1.Controls.Add(Me.com_syrinex_lj)
        Me.GroupBox1.Controls.Add(Me.Fisc_syrinex_vj)
        Me.GroupBox1.Controls.Add(Me.woz_cor)
        Me.GroupBox1.Controls.Add(Me.afsperc_nw)
        Me.GroupBox1.Controls.Add(Me.bw31122006)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(461, 299)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toon extra Kolommen"
        '
        'CBkenmerk2
        '
        Me.CBkenmerk2.AutoSize = True
        Me.CBkenmerk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBkenmerk2.ForeColor = System.Drawing.Color.Navy
        Me.CBkenmerk2.Location = New System.Drawing.Point(16, 271)
        Me.CBkenmerk2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBkenmerk2.Name = "CBkenmerk2"
        Me.CBkenmerk2.Size = New System.Drawing.Size(94, 21)
        Me.CBkenmerk2.TabIndex = 16
        Me.CBkenmerk2.Text = "Kenmerk2"
        Me.CBkenmerk2.UseVisualStyleBackColor = True
        '
        'CBkenmerk1
        '
        Me.CBkenmerk1.AutoSize = True
        Me.CBkenmerk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBkenmerk1.ForeColor = System.Drawing.Color.Navy
        Me.CBkenmerk1.Location = New System.Drawing.Point(16, 247)
        Me.CBkenmerk1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBkenmerk1.Name = "CBkenmerk1"
        Me.CBkenmerk1.Size = New System.Drawing.Size(94, 21)
        Me.CBkenmerk1.TabIndex = 15
        Me.CBkenmerk1.Text = "Kenmerk1"
        Me.CBkenmerk1.UseVisualStyleBackColor = True
        '
        'cbaantekenig
        '
        Me.cbaantekenig.AutoSize = True
        Me.cbaantekenig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbaantekenig.ForeColor = System.Drawing.Color.Navy
        Me.cbaantekenig.Location = New System.Drawing.Point(16, 203)
        Me.cbaantekenig.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbaantekenig.Name = "cbaantekenig"
        Me.cbaantekenig.Size = New System.Drawing.Size(125, 21)
        Me.cbaantekenig.TabIndex = 13
        Me.cbaantekenig.Text = "Aantekeningen"
        Me.cbaantekenig.UseVisualStyleBackColor = True
        '
        'CBdocumenten
        '
        Me.CBdocumenten.AutoSize = True
        Me.CBdocumenten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBdocumenten.ForeColor = System.Drawing.Color.Navy
        Me.CBdocumenten.Location = New System.Drawing.Point(16, 225)
        Me.CBdocumenten.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBdocumenten.Name = "CBdocumenten"
        Me.CBdocumenten.Size = New System.Drawing.Size(122, 21)
        Me.CBdocumenten.TabIndex = 14
        Me.CBdocumenten.Text = "E-documenten"
        Me.CBdocumenten.UseVisualStyleBackColor = True
        '
        'fc_kolom
        '
        Me.fc_kolom.AutoSize = True
        Me.fc_kolom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fc_kolom.ForeColor = System.Drawing.Color.Navy
        Me.fc_kolom.Location = New System.Drawing.Point(16, 92)
        Me.fc_kolom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fc_kolom.Name = "fc_kolom"
        Me.fc_kolom.Size = New System.Drawing.Size(90, 21)
        Me.fc_kolom.TabIndex = 12
        Me.fc_kolom.Text = "Kolom FC"
        Me.fc_kolom.UseVisualStyleBackColor = True
        '
        'com_syrinex_vj
        '
        Me.com_syrinex_vj.AutoSize = True
        Me.com_syrinex_vj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.com_syrinex_vj.ForeColor = System.Drawing.Color.Navy
        Me.com_syrinex_vj.Location = New System.Drawing.Point(16, 181)
        Me.com_syrinex_vj.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.com_syrinex_vj.Name = "com_syrinex_vj"
        Me.com_syrinex_vj.Size = New System.Drawing.Size(280, 21)
        Me.com_syrinex_vj.TabIndex = 11
        Me.com_syrinex_vj.Text = "Commerciële afschrijving vorig boekjaar"
        Me.com_syrinex_vj.UseVisualStyleBackColor = True
        '
        'fisc_syrinex_lj
        '
        Me.fisc_syrinex_lj.AutoSize = True
        Me.fisc_syrinex_lj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fisc_syrinex_lj.ForeColor = System.Drawing.Color.Navy
        Me.fisc_syrinex_lj.Location = New System.Drawing.Point(16, 114)
        Me.fisc_syrinex_lj.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fisc_syrinex_lj.Name = "fisc_syrinex_lj"
        Me.fisc_syrinex_lj.Size = New System.Drawing.Size(254, 21)
        Me.fisc_syrinex_lj.TabIndex = 8
        Me.fisc_syrinex_lj.Text = "Fiscale afschrijving  huidig boekjaar"
        Me.fisc_syrinex_lj.UseVisualStyleBackColor = True
        '
        'com_syrinex_lj
        '
        Me.com_syrinex_lj.AutoSize = True
        Me.com_syrinex_lj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.com_syrinex_lj.ForeColor = System.Drawing.Color.Navy
        Me.com_syrinex_lj.Location = New System.Drawing.Point(16, 137)
        Me.com_syrinex_lj.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.com_syrinex_lj.Name = "com_syrinex_lj"
        Me.com_syrinex_lj.Size = New System.Drawing.Size(287, 21)
        Me.com_syrinex_lj.TabIndex = 9
        Me.com_syrinex_lj.Text = "Commerciële afschrijving huidig boekjaar"
        Me.com_syrinex_lj.UseVisualStyleBackColor = True
        '
        'Fisc_syrinex_vj
        '
        Me.Fisc_syrinex_vj.AutoSize = True
        Me.Fisc_syrinex_vj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fisc_syrinex_vj.ForeColor = System.Drawing.Color.Navy
        Me.Fisc_syrinex_vj.Location = New System.Drawing.Point(16, 159)
        Me.Fisc_syrinex_vj.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Fisc_syrinex_vj.Name = "Fisc_syrinex_vj"
        Me.Fisc_syrinex_vj.Size = New System.Drawing.Size(243, 21)
        Me.Fisc_syrinex_vj.TabIndex = 10
        Me.Fisc_syrinex_vj.Text = "Fiscale afschrijving vorig boekjaar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Fisc_syrinex_vj.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.RBvpbNEE)
        Me.GroupBox2.Controls.Add(Me.RBvpbJA)
        Me.GroupBox2.Controls.Add(Me.Lomsimport)
        Me.GroupBox2.Controls.Add(Me.L_import)
        Me.GroupBox2.Controls.Add(Me.Txt_mailserver)
        Me.GroupBox2.Controls.Add(Me.L_mailserver)
        Me.GroupBox2.Controls.Add(Me.Txt_mailadres)
        Me.GroupBox2.Controls.Add(Me.Berekening_gebouw)
        Me.GroupBox2.Controls.Add(Me.L_mailadres)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(16, 332)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(461, 286)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Overigen"
        '
        'Lomsimport
        '
        Me.Lomsimport.AutoSize = True
        Me.Lomsimport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lomsimport.ForeColor = System.Drawing.Color.Navy
        Me.Lomsimport.Location = New System.Drawing.Point(12, 156)
        Me.Lomsimport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lomsimport.Name = "Lomsimport"
        Me.Lomsimport.Size = New System.Drawing.Size(226, 20)
        Me.Lomsimport.TabIndex = 17
        Me.Lomsimport.Text = "Activastaat geïmporteerd:"
        '
        'L_import
        '
        Me.L_import.AutoSize = True
        Me.L_import.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_import.ForeColor = System.Drawing.Color.Navy
        Me.L_import.Location = New System.Drawing.Point(14, 185)
        Me.L_import.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_import.Name = "L_import"
        Me.L_import.Size = New System.Drawing.Size(71, 17)
        Me.L_import.TabIndex = 16
        Me.L_import.Text = "importjaar"
        '
        'BT_ok
        '
        Me.BT_ok.BackColor = System.Drawing.Color.White
        Me.BT_ok.ForeColor = System.Drawing.Color.Navy
        Me.BT_ok.Location = New System.Drawing.Point(371, 640)
        Me.BT_ok.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT_ok.Name = "BT_ok"
        Me.BT_ok.Size = New System.Drawing.Size(105, 28)
        Me.BT_ok.TabIndex = 21
        Me.BT_ok.Text = "Sluiten"
        Me.BT_ok.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(16, 643)
        Me.LL_help.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(65, 20)
        Me.LL_help.TabIndex = 20
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'RBvpbNEE
        '
        Me.RBvpbNEE.AutoSize = True
        Me.RBvpbNEE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBvpbNEE.Location = New System.Drawing.Point(15, 245)
        Me.RBvpbNEE.Margin = New System.Windows.Forms.Padding(4)
        Me.RBvpbNEE.Name = "RBvpbNEE"
        Me.RBvpbNEE.Size = New System.Drawing.Size(142, 22)
        Me.RBvpbNEE.TabIndex = 19
        Me.RBvpbNEE.TabStop = True
        Me.RBvpbNEE.Text = "VPB plichtig NEE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RBvpbNEE.UseVisualStyleBackColor = True
        '
        'RBvpbJA
        '
        Me.RBvpbJA.AutoSize = True
        Me.RBvpbJA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBvpbJA.Location = New System.Drawing.Point(15, 217)
        Me.RBvpbJA.Margin = New System.Windows.Forms.Padding(4)
        Me.RBvpbJA.Name = "RBvpbJA"
        Me.RBvpbJA.Size = New System.Drawing.Size(128, 22)
        Me.RBvpbJA.TabIndex = 18
        Me.RBvpbJA.TabStop = True
        Me.RBvpbJA.Text = "VPB plichtig JA"
        Me.RBvpbJA.UseVisualStyleBackColor = True
        '
        'F_kolom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(492, 676)
        Me.Controls.Add(Me.BT_ok)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_kolom"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Instellingen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents woz_cor As System.Windows.Forms.CheckBox
    Friend WithEvents afsperc_nw As System.Windows.Forms.CheckBox
    Friend WithEvents bw31122006 As System.Windows.Forms.CheckBox
    Friend WithEvents Berekening_gebouw As System.Windows.Forms.CheckBox
    Friend WithEvents L_mailserver As System.Windows.Forms.Label
    Friend WithEvents L_mailadres As System.Windows.Forms.Label
    Friend WithEvents Txt_mailserver As System.Windows.Forms.TextBox
    Friend WithEvents Txt_mailadres As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents BT_ok As System.Windows.Forms.Button
    Friend WithEvents L_import As System.Windows.Forms.Label
    Friend WithEvents Lomsimport As System.Windows.Forms.Label
    Friend WithEvents com_syrinex_vj As System.Windows.Forms.CheckBox
    Friend WithEvents fisc_syrinex_lj As System.Windows.Forms.CheckBox
    Friend WithEvents com_syrinex_lj As System.Windows.Forms.CheckBox
    Friend WithEvents Fisc_syrinex_vj As System.Windows.Forms.CheckBox
    Friend WithEvents fc_kolom As System.Windows.Forms.CheckBox
    Friend WithEvents CBkenmerk1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbaantekenig As System.Windows.Forms.CheckBox
    Friend WithEvents CBdocumenten As System.Windows.Forms.CheckBox
    Friend WithEvents CBkenmerk2 As System.Windows.Forms.CheckBox
    Friend WithEvents RBvpbNEE As System.Windows.Forms.RadioButton
    Friend WithEvents RBvpbJA As System.Windows.Forms.RadioButton
End Class
