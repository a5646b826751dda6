<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_cum_syrinex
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
        Me.TxtTitel = New System.Windows.Forms.TextBox
        Me.TxtKiesjaar = New System.Windows.Forms.TextBox
        Me.TxtKeuze = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_bijwerken = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtTitel
        '
        Me.TxtTitel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTitel.BackColor = System.Drawing.Color.White
        Me.TxtTitel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitel.ForeColor = System.Drawing.Color.Navy
        Me.TxtTitel.Location = New System.Drawing.Point(6, 19)
        Me.TxtTitel.Multiline = True
        Me.TxtTitel.Name = "TxtTitel"
        Me.TxtTitel.ReadOnly = True
        Me.TxtTitel.Size = New System.Drawing.Size(446, 39)
        Me.TxtTitel.TabIndex = 0
        Me.TxtTitel.TabStop = False
        Me.TxtTitel.Text = "Cumulatieve afschrijvingen berekenen tot en met 2006 of eerder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eventuele bestaande cumulatieven wo" & _
            "rden vervangen !!"
        Me.TxtTitel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKiesjaar
        '
        Me.TxtKiesjaar.BackColor = System.Drawing.Color.White
        Me.TxtKiesjaar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKiesjaar.ForeColor = System.Drawing.Color.Navy
        Me.TxtKiesjaar.Location = New System.Drawing.Point(52, 68)
        Me.TxtKiesjaar.Name = "TxtKiesjaar"
        Me.TxtKiesjaar.ReadOnly = True
        Me.TxtKiesjaar.Size = New System.Drawing.Size(180, 13)
        Me.TxtKiesjaar.TabIndex = 2
        Me.TxtKiesjaar.TabStop = False
        Me.TxtKiesjaar.Text = "Kies een jaar tussen 1900 en 2006"
        '
        'TxtKeuze
        '
        Me.TxtKeuze.ForeColor = System.Drawing.Color.Navy
        Me.TxtKeuze.Location = New System.Drawing.Point(245, 65)
        Me.TxtKeuze.Name = "TxtKeuze"
        Me.TxtKeuze.Size = New System.Drawing.Size(77, 20)
        Me.TxtKeuze.TabIndex = 0
        Me.TxtKeuze.Text = "2006"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RB2)
        Me.GroupBox1.Controls.Add(Me.RB1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(9, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(457, 93)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grondslag fiscale afschrijvingen vanaf 1-1-2007"
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.Location = New System.Drawing.Point(15, 52)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(232, 17)
        Me.RB2.TabIndex = 1
        Me.RB2.TabStop = True
        Me.RB2.Text = "2. Aanschafwaarde - herinvesteringsreserve" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.AutoSize = True
        Me.RB1.Location = New System.Drawing.Point(15, 29)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(293, 17)
        Me.RB1.TabIndex = 0
        Me.RB1.TabStop = True
        Me.RB1.Text = "1. Aanschafwaarde - herinvesteringsreserve - restwaarde"
        Me.RB1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TxtKeuze)
        Me.GroupBox2.Controls.Add(Me.TxtTitel)
        Me.GroupBox2.Controls.Add(Me.TxtKiesjaar)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(457, 98)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(392, 223)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 55
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_bijwerken
        '
        Me.TB_bijwerken.AutoSize = True
        Me.TB_bijwerken.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_bijwerken.BackColor = System.Drawing.Color.White
        Me.TB_bijwerken.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TB_bijwerken.Image = My.Resources.Resources.ok
        Me.TB_bijwerken.Location = New System.Drawing.Point(339, 223)
        Me.TB_bijwerken.Name = "TB_bijwerken"
        Me.TB_bijwerken.Size = New System.Drawing.Size(47, 23)
        Me.TB_bijwerken.TabIndex = 54
        Me.TB_bijwerken.Text = "Ok"
        Me.TB_bijwerken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_bijwerken.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(9, 226)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 4
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'F_cum_syrinex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(477, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.TB_annuleer)
        Me.Controls.Add(Me.TB_bijwerken)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_cum_syrinex"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bereken cumulatieve afschrijvingen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtTitel As System.Windows.Forms.TextBox
    Friend WithEvents TxtKiesjaar As System.Windows.Forms.TextBox
    Friend WithEvents TxtKeuze As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_bijwerken As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
