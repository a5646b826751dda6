<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ovz_invest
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox
        Me.txt_tm = New System.Windows.Forms.MaskedTextBox
        Me.txt_vanaf = New System.Windows.Forms.MaskedTextBox
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.BTstart = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CrViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RB5 = New System.Windows.Forms.RadioButton
        Me.RB4 = New System.Windows.Forms.RadioButton
        Me.RB3 = New System.Windows.Forms.RadioButton
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(323, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "geen selectie =  alle jaren"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox2)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox1)
        Me.GroupBox1.Controls.Add(Me.txt_tm)
        Me.GroupBox1.Controls.Add(Me.txt_vanaf)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LL_help)
        Me.GroupBox1.Controls.Add(Me.BTstart)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1042, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(214, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "tot en met jaar"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(101, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "vanaf jaar"
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox2.ForeColor = System.Drawing.Color.Navy
        Me.MaskedTextBox2.Location = New System.Drawing.Point(217, 40)
        Me.MaskedTextBox2.Mask = "0000"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(71, 20)
        Me.MaskedTextBox2.TabIndex = 33
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox1.ForeColor = System.Drawing.Color.Navy
        Me.MaskedTextBox1.Location = New System.Drawing.Point(104, 40)
        Me.MaskedTextBox1.Mask = "0000"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(71, 20)
        Me.MaskedTextBox1.TabIndex = 32
        '
        'txt_tm
        '
        Me.txt_tm.ForeColor = System.Drawing.Color.Navy
        Me.txt_tm.HidePromptOnLeave = True
        Me.txt_tm.Location = New System.Drawing.Point(216, 40)
        Me.txt_tm.Mask = "00-00-0000"
        Me.txt_tm.Name = "txt_tm"
        Me.txt_tm.Size = New System.Drawing.Size(72, 20)
        Me.txt_tm.TabIndex = 31
        '
        'txt_vanaf
        '
        Me.txt_vanaf.ForeColor = System.Drawing.Color.Navy
        Me.txt_vanaf.HidePromptOnLeave = True
        Me.txt_vanaf.Location = New System.Drawing.Point(104, 40)
        Me.txt_vanaf.Mask = "00-00-0000"
        Me.txt_vanaf.Name = "txt_vanaf"
        Me.txt_vanaf.Size = New System.Drawing.Size(72, 20)
        Me.txt_vanaf.TabIndex = 30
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
        Me.LL_help.Location = New System.Drawing.Point(973, 15)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'BTstart
        '
        Me.BTstart.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BTstart.Location = New System.Drawing.Point(326, 40)
        Me.BTstart.Name = "BTstart"
        Me.BTstart.Size = New System.Drawing.Size(75, 21)
        Me.BTstart.TabIndex = 2
        Me.BTstart.Text = "Start"
        Me.BTstart.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(213, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "tot en met datum"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(101, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "vanaf datum"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.valviria
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(27, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 42)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'CrViewer
        '
        Me.CrViewer.ActiveViewIndex = -1
        Me.CrViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CrViewer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CrViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrViewer.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrViewer.Location = New System.Drawing.Point(194, 90)
        Me.CrViewer.Name = "CrViewer"
        Me.CrViewer.SelectionFormula = ""
        Me.CrViewer.Size = New System.Drawing.Size(860, 506)
        Me.CrViewer.TabIndex = 2
        Me.CrViewer.ViewTimeSelectionFormula = ""
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RB5)
        Me.Panel1.Controls.Add(Me.RB4)
        Me.Panel1.Controls.Add(Me.RB3)
        Me.Panel1.Controls.Add(Me.RB2)
        Me.Panel1.Controls.Add(Me.RB1)
        Me.Panel1.Location = New System.Drawing.Point(12, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(176, 506)
        Me.Panel1.TabIndex = 3
        '
        'RB5
        '
        Me.RB5.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB5.ForeColor = System.Drawing.Color.Navy
        Me.RB5.Image = My.Resources.Resources.crystal
        Me.RB5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB5.Location = New System.Drawing.Point(4, 331)
        Me.RB5.Name = "RB5"
        Me.RB5.Size = New System.Drawing.Size(164, 68)
        Me.RB5.TabIndex = 46
        Me.RB5.TabStop = True
        Me.RB5.Text = "Overzicht aantekeningen"
        Me.RB5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB5.UseVisualStyleBackColor = True
        '
        'RB4
        '
        Me.RB4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB4.ForeColor = System.Drawing.Color.Navy
        Me.RB4.Image = My.Resources.Resources.crystal
        Me.RB4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB4.Location = New System.Drawing.Point(2, 249)
        Me.RB4.Name = "RB4"
        Me.RB4.Size = New System.Drawing.Size(164, 68)
        Me.RB4.TabIndex = 45
        Me.RB4.TabStop = True
        Me.RB4.Text = "Overzicht WOZ gegevens"
        Me.RB4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB4.UseVisualStyleBackColor = True
        '
        'RB3
        '
        Me.RB3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB3.ForeColor = System.Drawing.Color.Navy
        Me.RB3.Image = My.Resources.Resources.crystal
        Me.RB3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB3.Location = New System.Drawing.Point(4, 167)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(164, 68)
        Me.RB3.TabIndex = 44
        Me.RB3.TabStop = True
        Me.RB3.Text = "Samenvatting investeringen"
        Me.RB3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB3.UseVisualStyleBackColor = True
        '
        'RB2
        '
        Me.RB2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB2.ForeColor = System.Drawing.Color.Navy
        Me.RB2.Image = My.Resources.Resources.crystal
        Me.RB2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB2.Location = New System.Drawing.Point(4, 85)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(164, 68)
        Me.RB2.TabIndex = 43
        Me.RB2.TabStop = True
        Me.RB2.Text = "Overzicht desinvesteringen"
        Me.RB2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RB1.ForeColor = System.Drawing.Color.Navy
        Me.RB1.Image = My.Resources.Resources.crystal
        Me.RB1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RB1.Location = New System.Drawing.Point(4, 3)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(164, 68)
        Me.RB1.TabIndex = 42
        Me.RB1.TabStop = True
        Me.RB1.Text = "Overzicht investeringen"
        Me.RB1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RB1.UseVisualStyleBackColor = False
        '
        'ovz_invest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1065, 604)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CrViewer)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Name = "ovz_invest"
        Me.Text = "ovz_invest"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents BTstart As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CrViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents txt_tm As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt_vanaf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB5 As System.Windows.Forms.RadioButton
    Friend WithEvents RB4 As System.Windows.Forms.RadioButton
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
