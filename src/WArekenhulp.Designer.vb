<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WArekenhulp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BTbereken = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.TXTwa = New System.Windows.Forms.TextBox
        Me.TXTafs = New System.Windows.Forms.TextBox
        Me.TXTingebruik = New System.Windows.Forms.TextBox
        Me.TXTinvestering = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TXThir = New System.Windows.Forms.TextBox
        Me.TXTrw = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TXTberekendperc = New System.Windows.Forms.TextBox
        Me.TXTtotaal = New System.Windows.Forms.TextBox
        Me.TXTwabedrag = New System.Windows.Forms.TextBox
        Me.TXTafsbedrag = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.BTbereken)
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Controls.Add(Me.TB_toevoegen)
        Me.Panel1.Location = New System.Drawing.Point(0, 433)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(545, 45)
        Me.Panel1.TabIndex = 1
        '
        'BTbereken
        '
        Me.BTbereken.AutoSize = True
        Me.BTbereken.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTbereken.BackColor = System.Drawing.Color.White
        Me.BTbereken.Image = My.Resources.Resources.CalculatorHS
        Me.BTbereken.Location = New System.Drawing.Point(263, 12)
        Me.BTbereken.Name = "BTbereken"
        Me.BTbereken.Size = New System.Drawing.Size(73, 23)
        Me.BTbereken.TabIndex = 0
        Me.BTbereken.Text = "Bereken"
        Me.BTbereken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTbereken.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoEllipsis = True
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 15)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(456, 12)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSize = True
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(403, 12)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(47, 23)
        Me.TB_toevoegen.TabIndex = 1
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        '
        'TXTwa
        '
        Me.TXTwa.ForeColor = System.Drawing.Color.Navy
        Me.TXTwa.Location = New System.Drawing.Point(262, 149)
        Me.TXTwa.MaxLength = 100
        Me.TXTwa.Name = "TXTwa"
        Me.TXTwa.Size = New System.Drawing.Size(244, 20)
        Me.TXTwa.TabIndex = 1
        '
        'TXTafs
        '
        Me.TXTafs.ForeColor = System.Drawing.Color.Navy
        Me.TXTafs.Location = New System.Drawing.Point(262, 117)
        Me.TXTafs.MaxLength = 20
        Me.TXTafs.Name = "TXTafs"
        Me.TXTafs.Size = New System.Drawing.Size(244, 20)
        Me.TXTafs.TabIndex = 0
        '
        'TXTingebruik
        '
        Me.TXTingebruik.Enabled = False
        Me.TXTingebruik.ForeColor = System.Drawing.Color.Navy
        Me.TXTingebruik.Location = New System.Drawing.Point(262, 85)
        Me.TXTingebruik.MaxLength = 100
        Me.TXTingebruik.Name = "TXTingebruik"
        Me.TXTingebruik.Size = New System.Drawing.Size(244, 20)
        Me.TXTingebruik.TabIndex = 1
        Me.TXTingebruik.TabStop = False
        '
        'TXTinvestering
        '
        Me.TXTinvestering.Enabled = False
        Me.TXTinvestering.ForeColor = System.Drawing.Color.Navy
        Me.TXTinvestering.Location = New System.Drawing.Point(262, 53)
        Me.TXTinvestering.MaxLength = 20
        Me.TXTinvestering.Name = "TXTinvestering"
        Me.TXTinvestering.Size = New System.Drawing.Size(244, 20)
        Me.TXTinvestering.TabIndex = 0
        Me.TXTinvestering.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 15)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Willekeurige afschrijving 2013"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 15)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Afschrijving normaal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Ingebruik datum"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 15)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Investering"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(545, 35)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXThir
        '
        Me.TXThir.Enabled = False
        Me.TXThir.ForeColor = System.Drawing.Color.Navy
        Me.TXThir.Location = New System.Drawing.Point(262, 213)
        Me.TXThir.MaxLength = 100
        Me.TXThir.Name = "TXThir"
        Me.TXThir.Size = New System.Drawing.Size(244, 20)
        Me.TXThir.TabIndex = 5
        Me.TXThir.TabStop = False
        '
        'TXTrw
        '
        Me.TXTrw.Enabled = False
        Me.TXTrw.ForeColor = System.Drawing.Color.Navy
        Me.TXTrw.Location = New System.Drawing.Point(262, 181)
        Me.TXTrw.MaxLength = 20
        Me.TXTrw.Name = "TXTrw"
        Me.TXTrw.Size = New System.Drawing.Size(244, 20)
        Me.TXTrw.TabIndex = 4
        Me.TXTrw.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(28, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "H.I.R."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(28, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 15)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Restwaarde"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Controls.Add(Me.TXTberekendperc)
        Me.Panel2.Controls.Add(Me.TXTtotaal)
        Me.Panel2.Controls.Add(Me.TXTwabedrag)
        Me.Panel2.Controls.Add(Me.TXTafsbedrag)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(12, 259)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 153)
        Me.Panel2.TabIndex = 35
        '
        'TXTberekendperc
        '
        Me.TXTberekendperc.Enabled = False
        Me.TXTberekendperc.ForeColor = System.Drawing.Color.Black
        Me.TXTberekendperc.Location = New System.Drawing.Point(251, 116)
        Me.TXTberekendperc.MaxLength = 100
        Me.TXTberekendperc.Name = "TXTberekendperc"
        Me.TXTberekendperc.Size = New System.Drawing.Size(244, 20)
        Me.TXTberekendperc.TabIndex = 41
        Me.TXTberekendperc.TabStop = False
        '
        'TXTtotaal
        '
        Me.TXTtotaal.Enabled = False
        Me.TXTtotaal.ForeColor = System.Drawing.Color.Black
        Me.TXTtotaal.Location = New System.Drawing.Point(251, 84)
        Me.TXTtotaal.MaxLength = 20
        Me.TXTtotaal.Name = "TXTtotaal"
        Me.TXTtotaal.Size = New System.Drawing.Size(244, 20)
        Me.TXTtotaal.TabIndex = 40
        Me.TXTtotaal.TabStop = False
        '
        'TXTwabedrag
        '
        Me.TXTwabedrag.Enabled = False
        Me.TXTwabedrag.ForeColor = System.Drawing.Color.Black
        Me.TXTwabedrag.Location = New System.Drawing.Point(251, 52)
        Me.TXTwabedrag.MaxLength = 100
        Me.TXTwabedrag.Name = "TXTwabedrag"
        Me.TXTwabedrag.Size = New System.Drawing.Size(244, 20)
        Me.TXTwabedrag.TabIndex = 38
        Me.TXTwabedrag.TabStop = False
        '
        'TXTafsbedrag
        '
        Me.TXTafsbedrag.Enabled = False
        Me.TXTafsbedrag.ForeColor = System.Drawing.Color.Black
        Me.TXTafsbedrag.Location = New System.Drawing.Point(251, 20)
        Me.TXTafsbedrag.MaxLength = 20
        Me.TXTafsbedrag.Name = "TXTafsbedrag"
        Me.TXTafsbedrag.Size = New System.Drawing.Size(244, 20)
        Me.TXTafsbedrag.TabIndex = 36
        Me.TXTafsbedrag.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(18, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 15)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Berekend percentage  W.A."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(18, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 15)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Totaal afschrijving"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(18, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 15)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "Bedrag willekeurige afschrijving"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(18, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 15)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Bedrag afschrijving"
        '
        'WArekenhulp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(546, 478)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TXThir)
        Me.Controls.Add(Me.TXTrw)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TXTwa)
        Me.Controls.Add(Me.TXTafs)
        Me.Controls.Add(Me.TXTingebruik)
        Me.Controls.Add(Me.TXTinvestering)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WArekenhulp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rekenhulp willekeurige afschrijvingen 2013"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents TXTwa As System.Windows.Forms.TextBox
    Friend WithEvents TXTafs As System.Windows.Forms.TextBox
    Friend WithEvents TXTingebruik As System.Windows.Forms.TextBox
    Friend WithEvents TXTinvestering As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BTbereken As System.Windows.Forms.Button
    Friend WithEvents TXThir As System.Windows.Forms.TextBox
    Friend WithEvents TXTrw As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TXTberekendperc As System.Windows.Forms.TextBox
    Friend WithEvents TXTtotaal As System.Windows.Forms.TextBox
    Friend WithEvents TXTwabedrag As System.Windows.Forms.TextBox
    Friend WithEvents TXTafsbedrag As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
