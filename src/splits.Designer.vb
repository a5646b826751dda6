<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class splits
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LL_help = New System.Windows.Forms.LinkLabel()
        Me.TB_annuleer = New System.Windows.Forms.Button()
        Me.BT_toevoegen = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_activum = New System.Windows.Forms.TextBox()
        Me.Tinvestering = New System.Windows.Forms.TextBox()
        Me.Tbedrag = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BTsplits = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXTsplits = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Tinvouddeel = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tbedragouddeel = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_actouddeel = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Tsplitsinv = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tsplitsbedrag = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tsplitsact = New System.Windows.Forms.TextBox()
        Me.LasDataSet = New mitaro.lasDataSet()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Activum"
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(8, 306)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 15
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
        Me.TB_annuleer.Location = New System.Drawing.Point(410, 303)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(74, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'BT_toevoegen
        '
        Me.BT_toevoegen.AutoSize = True
        Me.BT_toevoegen.BackColor = System.Drawing.Color.White
        Me.BT_toevoegen.Image = My.Resources.Resources.ok
        Me.BT_toevoegen.Location = New System.Drawing.Point(357, 303)
        Me.BT_toevoegen.Name = "BT_toevoegen"
        Me.BT_toevoegen.Size = New System.Drawing.Size(47, 23)
        Me.BT_toevoegen.TabIndex = 1
        Me.BT_toevoegen.Text = "Ok"
        Me.BT_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_toevoegen.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(265, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Datum investering"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(265, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Bedrag investering"
        '
        'T_activum
        '
        Me.T_activum.BackColor = System.Drawing.Color.White
        Me.T_activum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_activum.Cursor = System.Windows.Forms.Cursors.Default
        Me.T_activum.ForeColor = System.Drawing.Color.Navy
        Me.T_activum.Location = New System.Drawing.Point(60, 19)
        Me.T_activum.Name = "T_activum"
        Me.T_activum.ReadOnly = True
        Me.T_activum.Size = New System.Drawing.Size(189, 13)
        Me.T_activum.TabIndex = 27
        Me.T_activum.Text = "activum"
        '
        'Tinvestering
        '
        Me.Tinvestering.BackColor = System.Drawing.Color.White
        Me.Tinvestering.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tinvestering.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tinvestering.ForeColor = System.Drawing.Color.Navy
        Me.Tinvestering.Location = New System.Drawing.Point(378, 38)
        Me.Tinvestering.Name = "Tinvestering"
        Me.Tinvestering.ReadOnly = True
        Me.Tinvestering.Size = New System.Drawing.Size(84, 13)
        Me.Tinvestering.TabIndex = 28
        Me.Tinvestering.Text = "investering"
        Me.Tinvestering.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tbedrag
        '
        Me.Tbedrag.BackColor = System.Drawing.Color.White
        Me.Tbedrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tbedrag.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tbedrag.ForeColor = System.Drawing.Color.Navy
        Me.Tbedrag.Location = New System.Drawing.Point(366, 19)
        Me.Tbedrag.Name = "Tbedrag"
        Me.Tbedrag.ReadOnly = True
        Me.Tbedrag.Size = New System.Drawing.Size(96, 13)
        Me.Tbedrag.TabIndex = 29
        Me.Tbedrag.Text = "bedrag"
        Me.Tbedrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Tinvestering)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Tbedrag)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.T_activum)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 62)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Te splitsen activum"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.BTsplits)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TXTsplits)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(476, 56)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Splitsingspercentage"
        '
        'BTsplits
        '
        Me.BTsplits.Location = New System.Drawing.Point(268, 17)
        Me.BTsplits.Name = "BTsplits"
        Me.BTsplits.Size = New System.Drawing.Size(75, 23)
        Me.BTsplits.TabIndex = 1
        Me.BTsplits.Text = "Splits"
        Me.BTsplits.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(234, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "%"
        '
        'TXTsplits
        '
        Me.TXTsplits.ForeColor = System.Drawing.Color.Navy
        Me.TXTsplits.Location = New System.Drawing.Point(139, 19)
        Me.TXTsplits.Name = "TXTsplits"
        Me.TXTsplits.Size = New System.Drawing.Size(89, 20)
        Me.TXTsplits.TabIndex = 0
        Me.TXTsplits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Af te splitsen percentage"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Tinvouddeel)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Tbedragouddeel)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.T_actouddeel)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 161)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(476, 60)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Oorspronkelijk activum"
        '
        'Tinvouddeel
        '
        Me.Tinvouddeel.BackColor = System.Drawing.Color.White
        Me.Tinvouddeel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tinvouddeel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tinvouddeel.ForeColor = System.Drawing.Color.Navy
        Me.Tinvouddeel.Location = New System.Drawing.Point(375, 33)
        Me.Tinvouddeel.Name = "Tinvouddeel"
        Me.Tinvouddeel.ReadOnly = True
        Me.Tinvouddeel.Size = New System.Drawing.Size(84, 13)
        Me.Tinvouddeel.TabIndex = 34
        Me.Tinvouddeel.Text = "investering"
        Me.Tinvouddeel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Activum"
        '
        'Tbedragouddeel
        '
        Me.Tbedragouddeel.BackColor = System.Drawing.Color.White
        Me.Tbedragouddeel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tbedragouddeel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tbedragouddeel.ForeColor = System.Drawing.Color.Navy
        Me.Tbedragouddeel.Location = New System.Drawing.Point(363, 14)
        Me.Tbedragouddeel.Name = "Tbedragouddeel"
        Me.Tbedragouddeel.ReadOnly = True
        Me.Tbedragouddeel.Size = New System.Drawing.Size(96, 13)
        Me.Tbedragouddeel.TabIndex = 35
        Me.Tbedragouddeel.Text = "bedrag"
        Me.Tbedragouddeel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(262, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Datum investering"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(262, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Bedrag investering"
        '
        'T_actouddeel
        '
        Me.T_actouddeel.BackColor = System.Drawing.Color.White
        Me.T_actouddeel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_actouddeel.Cursor = System.Windows.Forms.Cursors.Default
        Me.T_actouddeel.ForeColor = System.Drawing.Color.Navy
        Me.T_actouddeel.Location = New System.Drawing.Point(57, 14)
        Me.T_actouddeel.Name = "T_actouddeel"
        Me.T_actouddeel.ReadOnly = True
        Me.T_actouddeel.Size = New System.Drawing.Size(189, 13)
        Me.T_actouddeel.TabIndex = 33
        Me.T_actouddeel.Text = "activum"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Tsplitsinv)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Tsplitsbedrag)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Tsplitsact)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 237)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(476, 60)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Afgesplitst activum"
        '
        'Tsplitsinv
        '
        Me.Tsplitsinv.BackColor = System.Drawing.Color.White
        Me.Tsplitsinv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tsplitsinv.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tsplitsinv.ForeColor = System.Drawing.Color.Navy
        Me.Tsplitsinv.Location = New System.Drawing.Point(375, 33)
        Me.Tsplitsinv.Name = "Tsplitsinv"
        Me.Tsplitsinv.ReadOnly = True
        Me.Tsplitsinv.Size = New System.Drawing.Size(84, 13)
        Me.Tsplitsinv.TabIndex = 34
        Me.Tsplitsinv.Text = "investering"
        Me.Tsplitsinv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Activum"
        '
        'Tsplitsbedrag
        '
        Me.Tsplitsbedrag.BackColor = System.Drawing.Color.White
        Me.Tsplitsbedrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tsplitsbedrag.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tsplitsbedrag.ForeColor = System.Drawing.Color.Navy
        Me.Tsplitsbedrag.Location = New System.Drawing.Point(363, 14)
        Me.Tsplitsbedrag.Name = "Tsplitsbedrag"
        Me.Tsplitsbedrag.ReadOnly = True
        Me.Tsplitsbedrag.Size = New System.Drawing.Size(96, 13)
        Me.Tsplitsbedrag.TabIndex = 35
        Me.Tsplitsbedrag.Text = "bedrag"
        Me.Tsplitsbedrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(262, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Datum investering"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(262, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Bedrag investering"
        '
        'Tsplitsact
        '
        Me.Tsplitsact.BackColor = System.Drawing.Color.White
        Me.Tsplitsact.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tsplitsact.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tsplitsact.ForeColor = System.Drawing.Color.Navy
        Me.Tsplitsact.Location = New System.Drawing.Point(57, 14)
        Me.Tsplitsact.Name = "Tsplitsact"
        Me.Tsplitsact.ReadOnly = True
        Me.Tsplitsact.Size = New System.Drawing.Size(189, 13)
        Me.Tsplitsact.TabIndex = 33
        Me.Tsplitsact.Text = "activum"
        '
        'LasDataSet
        '
        Me.LasDataSet.DataSetName = "lasDataSet"
        Me.LasDataSet.Locale = New System.Globalization.CultureInfo("en-US")
        Me.LasDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'splits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(496, 330)
        Me.ControlBox = False
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TB_annuleer)
        Me.Controls.Add(Me.BT_toevoegen)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "splits"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Splitsen activum"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents BT_toevoegen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_activum As System.Windows.Forms.TextBox
    Friend WithEvents Tinvestering As System.Windows.Forms.TextBox
    Friend WithEvents Tbedrag As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTsplits As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tinvouddeel As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tbedragouddeel As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T_actouddeel As System.Windows.Forms.TextBox
    Friend WithEvents Tsplitsinv As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tsplitsbedrag As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Tsplitsact As System.Windows.Forms.TextBox
    Friend WithEvents BTsplits As System.Windows.Forms.Button
    Friend WithEvents LasDataSet As mitaro.lasDataSet
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
End Class
