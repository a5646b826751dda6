<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_las_syrinex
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
        Me.CRviewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB3 = New System.Windows.Forms.RadioButton
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.RB_fa = New System.Windows.Forms.RadioButton
        Me.RB_ca = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BTtest = New System.Windows.Forms.Button
        Me.BT_pdf = New System.Windows.Forms.Button
        Me.BT_excel = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CRviewer
        '
        Me.CRviewer.ActiveViewIndex = -1
        Me.CRviewer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CRviewer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CRviewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRviewer.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRviewer.ForeColor = System.Drawing.Color.Black
        Me.CRviewer.Location = New System.Drawing.Point(171, 3)
        Me.CRviewer.Name = "CRviewer"
        Me.CRviewer.SelectionFormula = ""
        Me.CRviewer.Size = New System.Drawing.Size(939, 618)
        Me.CRviewer.TabIndex = 0
        Me.CRviewer.ViewTimeSelectionFormula = ""
        '
        'RB1
        '
        Me.RB1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB1.ForeColor = System.Drawing.Color.Navy
        Me.RB1.Image = My.Resources.crystal
        Me.RB1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB1.Location = New System.Drawing.Point(13, 36)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(153, 68)
        Me.RB1.TabIndex = 41
        Me.RB1.TabStop = True
        Me.RB1.Text = "Fiscale activastaat"
        Me.RB1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB1.UseVisualStyleBackColor = True
        '
        'RB2
        '
        Me.RB2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.RB2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.RB2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.RB2.ForeColor = System.Drawing.Color.Navy
        Me.RB2.Image = My.Resources.crystal
        Me.RB2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB2.Location = New System.Drawing.Point(13, 110)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(153, 67)
        Me.RB2.TabIndex = 42
        Me.RB2.TabStop = True
        Me.RB2.Text = "Commerciele activastaat"
        Me.RB2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB3
        '
        Me.RB3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB3.ForeColor = System.Drawing.Color.Navy
        Me.RB3.Image = My.Resources.crystal
        Me.RB3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB3.Location = New System.Drawing.Point(13, 183)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(153, 81)
        Me.RB3.TabIndex = 43
        Me.RB3.TabStop = True
        Me.RB3.Text = "Fiscaal samenvatting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "onroerend goed"
        Me.RB3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB3.UseVisualStyleBackColor = True
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LL_help.AutoSize = True
        Me.LL_help.BackColor = System.Drawing.Color.Transparent
        Me.LL_help.ForeColor = System.Drawing.Color.Navy
        Me.LL_help.Image = My.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(13, 552)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 40
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'RB_fa
        '
        Me.RB_fa.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB_fa.ForeColor = System.Drawing.Color.Navy
        Me.RB_fa.Image = My.Resources.crystal
        Me.RB_fa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB_fa.Location = New System.Drawing.Point(13, 270)
        Me.RB_fa.Name = "RB_fa"
        Me.RB_fa.Size = New System.Drawing.Size(153, 67)
        Me.RB_fa.TabIndex = 44
        Me.RB_fa.TabStop = True
        Me.RB_fa.Text = "Fiscaal afgeschreven"
        Me.RB_fa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB_fa.UseVisualStyleBackColor = True
        '
        'RB_ca
        '
        Me.RB_ca.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB_ca.ForeColor = System.Drawing.Color.Navy
        Me.RB_ca.Image = My.Resources.crystal
        Me.RB_ca.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB_ca.Location = New System.Drawing.Point(13, 343)
        Me.RB_ca.Name = "RB_ca"
        Me.RB_ca.Size = New System.Drawing.Size(153, 67)
        Me.RB_ca.TabIndex = 45
        Me.RB_ca.TabStop = True
        Me.RB_ca.Text = "Commerciëel afgeschreven"
        Me.RB_ca.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB_ca.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.BTtest)
        Me.Panel1.Controls.Add(Me.BT_pdf)
        Me.Panel1.Controls.Add(Me.BT_excel)
        Me.Panel1.Controls.Add(Me.RB1)
        Me.Panel1.Controls.Add(Me.RB2)
        Me.Panel1.Controls.Add(Me.RB3)
        Me.Panel1.Controls.Add(Me.RB_fa)
        Me.Panel1.Controls.Add(Me.RB_ca)
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(169, 620)
        Me.Panel1.TabIndex = 46
        '
        'BTtest
        '
        Me.BTtest.Location = New System.Drawing.Point(13, 430)
        Me.BTtest.Name = "BTtest"
        Me.BTtest.Size = New System.Drawing.Size(32, 22)
        Me.BTtest.TabIndex = 47
        Me.BTtest.Text = "test"
        Me.BTtest.UseVisualStyleBackColor = True
        Me.BTtest.Visible = False
        '
        'BT_pdf
        '
        Me.BT_pdf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BT_pdf.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BT_pdf.Image = My.Resources.pdf16
        Me.BT_pdf.Location = New System.Drawing.Point(13, 517)
        Me.BT_pdf.Name = "BT_pdf"
        Me.BT_pdf.Size = New System.Drawing.Size(151, 25)
        Me.BT_pdf.TabIndex = 48
        Me.BT_pdf.Text = "PDF naar Mailbox"
        Me.BT_pdf.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_pdf.UseVisualStyleBackColor = True
        '
        'BT_excel
        '
        Me.BT_excel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BT_excel.Image = My.Resources.excel16
        Me.BT_excel.Location = New System.Drawing.Point(13, 486)
        Me.BT_excel.Name = "BT_excel"
        Me.BT_excel.Size = New System.Drawing.Size(151, 25)
        Me.BT_excel.TabIndex = 47
        Me.BT_excel.Text = "Export naar Excel"
        Me.BT_excel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_excel.UseVisualStyleBackColor = True
        '
        'F_las_syrinex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1107, 621)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CRviewer)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_las_syrinex"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Overzicht afschrijvingen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRviewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_fa As System.Windows.Forms.RadioButton
    Friend WithEvents RB_ca As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BT_excel As System.Windows.Forms.Button
    Friend WithEvents BT_pdf As System.Windows.Forms.Button
    Friend WithEvents BTtest As System.Windows.Forms.Button
End Class
