<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class periodeafs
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.DGV1 = New System.Windows.Forms.DataGridView
        Me.BTberekening = New System.Windows.Forms.Button
        Me.CBperiode = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DTPv = New System.Windows.Forms.DateTimePicker
        Me.DTPt = New System.Windows.Forms.DateTimePicker
        Me.BTunit4 = New System.Windows.Forms.Button
        Me.BTexcel = New System.Windows.Forms.Button
        Me.RBcom = New System.Windows.Forms.RadioButton
        Me.RBfiscaal = New System.Windows.Forms.RadioButton
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.PGB = New System.Windows.Forms.ProgressBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CRViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgv.EnableHeadersVisualStyles = False
        Me.dgv.GridColor = System.Drawing.Color.White
        Me.dgv.Location = New System.Drawing.Point(10, 121)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(437, 278)
        Me.dgv.TabIndex = 4
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV1.GridColor = System.Drawing.Color.White
        Me.DGV1.Location = New System.Drawing.Point(460, 121)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.Size = New System.Drawing.Size(396, 278)
        Me.DGV1.TabIndex = 5
        '
        'BTberekening
        '
        Me.BTberekening.BackColor = System.Drawing.Color.White
        Me.BTberekening.Location = New System.Drawing.Point(483, 41)
        Me.BTberekening.Name = "BTberekening"
        Me.BTberekening.Size = New System.Drawing.Size(75, 21)
        Me.BTberekening.TabIndex = 3
        Me.BTberekening.Text = "Start"
        Me.BTberekening.UseVisualStyleBackColor = False
        '
        'CBperiode
        '
        Me.CBperiode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CBperiode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CBperiode.ForeColor = System.Drawing.Color.Navy
        Me.CBperiode.FormattingEnabled = True
        Me.CBperiode.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December", "Q1", "Q2", "Q3", "Q4"})
        Me.CBperiode.Location = New System.Drawing.Point(76, 42)
        Me.CBperiode.MaxDropDownItems = 16
        Me.CBperiode.Name = "CBperiode"
        Me.CBperiode.Size = New System.Drawing.Size(92, 21)
        Me.CBperiode.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.DTPv)
        Me.GroupBox1.Controls.Add(Me.DTPt)
        Me.GroupBox1.Controls.Add(Me.BTunit4)
        Me.GroupBox1.Controls.Add(Me.BTexcel)
        Me.GroupBox1.Controls.Add(Me.RBcom)
        Me.GroupBox1.Controls.Add(Me.RBfiscaal)
        Me.GroupBox1.Controls.Add(Me.LL_help)
        Me.GroupBox1.Controls.Add(Me.PGB)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CBperiode)
        Me.GroupBox1.Controls.Add(Me.BTberekening)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(868, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selecteer periode afschrijvingen"
        '
        'DTPv
        '
        Me.DTPv.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTPv.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPv.Location = New System.Drawing.Point(177, 42)
        Me.DTPv.Name = "DTPv"
        Me.DTPv.Size = New System.Drawing.Size(95, 20)
        Me.DTPv.TabIndex = 57
        '
        'DTPt
        '
        Me.DTPt.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTPt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPt.Location = New System.Drawing.Point(278, 42)
        Me.DTPt.Name = "DTPt"
        Me.DTPt.Size = New System.Drawing.Size(95, 20)
        Me.DTPt.TabIndex = 56
        '
        'BTunit4
        '
        Me.BTunit4.BackColor = System.Drawing.Color.White
        Me.BTunit4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTunit4.Image = My.Resources.Resources.u4agresso_16x16
        Me.BTunit4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTunit4.Location = New System.Drawing.Point(645, 41)
        Me.BTunit4.Name = "BTunit4"
        Me.BTunit4.Size = New System.Drawing.Size(75, 21)
        Me.BTunit4.TabIndex = 55
        Me.BTunit4.Text = "Unit4"
        Me.BTunit4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTunit4.UseVisualStyleBackColor = False
        '
        'BTexcel
        '
        Me.BTexcel.BackColor = System.Drawing.Color.White
        Me.BTexcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTexcel.Image = My.Resources.Resources.excel16
        Me.BTexcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTexcel.Location = New System.Drawing.Point(564, 41)
        Me.BTexcel.Name = "BTexcel"
        Me.BTexcel.Size = New System.Drawing.Size(75, 21)
        Me.BTexcel.TabIndex = 54
        Me.BTexcel.Text = "Excel"
        Me.BTexcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTexcel.UseVisualStyleBackColor = False
        '
        'RBcom
        '
        Me.RBcom.AutoSize = True
        Me.RBcom.ForeColor = System.Drawing.Color.Navy
        Me.RBcom.Location = New System.Drawing.Point(386, 43)
        Me.RBcom.Name = "RBcom"
        Me.RBcom.Size = New System.Drawing.Size(85, 17)
        Me.RBcom.TabIndex = 53
        Me.RBcom.TabStop = True
        Me.RBcom.Text = "Commerciëel"
        Me.RBcom.UseVisualStyleBackColor = True
        '
        'RBfiscaal
        '
        Me.RBfiscaal.AutoSize = True
        Me.RBfiscaal.ForeColor = System.Drawing.Color.Navy
        Me.RBfiscaal.Location = New System.Drawing.Point(386, 18)
        Me.RBfiscaal.Name = "RBfiscaal"
        Me.RBfiscaal.Size = New System.Drawing.Size(58, 17)
        Me.RBfiscaal.TabIndex = 52
        Me.RBfiscaal.TabStop = True
        Me.RBfiscaal.Text = "Fiscaal"
        Me.RBfiscaal.UseVisualStyleBackColor = True
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(806, 19)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 51
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'PGB
        '
        Me.PGB.Location = New System.Drawing.Point(483, 20)
        Me.PGB.Name = "PGB"
        Me.PGB.Size = New System.Drawing.Size(316, 13)
        Me.PGB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PGB.TabIndex = 13
        Me.PGB.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.valviria
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(28, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 42)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Maand"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(275, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Tot en met"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(174, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Vanaf"
        '
        'CRViewer
        '
        Me.CRViewer.ActiveViewIndex = -1
        Me.CRViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CRViewer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CRViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRViewer.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRViewer.Location = New System.Drawing.Point(10, 95)
        Me.CRViewer.Name = "CRViewer"
        Me.CRViewer.SelectionFormula = ""
        Me.CRViewer.Size = New System.Drawing.Size(868, 361)
        Me.CRViewer.TabIndex = 16
        Me.CRViewer.ViewTimeSelectionFormula = ""
        '
        'periodeafs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(890, 468)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.CRViewer)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "periodeafs"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "test"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents BTberekening As System.Windows.Forms.Button
    Friend WithEvents CBperiode As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CRViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents PGB As System.Windows.Forms.ProgressBar
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents RBcom As System.Windows.Forms.RadioButton
    Friend WithEvents RBfiscaal As System.Windows.Forms.RadioButton
    Friend WithEvents BTexcel As System.Windows.Forms.Button
    Friend WithEvents BTunit4 As System.Windows.Forms.Button
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DTPt As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPv As System.Windows.Forms.DateTimePicker
End Class
