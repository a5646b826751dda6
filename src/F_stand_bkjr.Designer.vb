<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_stand_bkjr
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
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_opslaan = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.L_boekjaar = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txtboekjaar = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(267, 134)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 3
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_opslaan
        '
        Me.TB_opslaan.AutoSize = True
        Me.TB_opslaan.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_opslaan.BackColor = System.Drawing.Color.White
        Me.TB_opslaan.Image = My.Resources.Resources.ok
        Me.TB_opslaan.Location = New System.Drawing.Point(214, 134)
        Me.TB_opslaan.Name = "TB_opslaan"
        Me.TB_opslaan.Size = New System.Drawing.Size(47, 23)
        Me.TB_opslaan.TabIndex = 2
        Me.TB_opslaan.Text = "Ok"
        Me.TB_opslaan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_opslaan.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 137)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 4
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'L_boekjaar
        '
        Me.L_boekjaar.AutoSize = True
        Me.L_boekjaar.ForeColor = System.Drawing.Color.Navy
        Me.L_boekjaar.Location = New System.Drawing.Point(27, 9)
        Me.L_boekjaar.Name = "L_boekjaar"
        Me.L_boekjaar.Size = New System.Drawing.Size(130, 13)
        Me.L_boekjaar.TabIndex = 5
        Me.L_boekjaar.Text = "Eerste (laagste)  boekjaar:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(224, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "1900 - 2099"
        '
        'Txtboekjaar
        '
        Me.Txtboekjaar.ForeColor = System.Drawing.Color.Navy
        Me.Txtboekjaar.Location = New System.Drawing.Point(163, 6)
        Me.Txtboekjaar.MaxLength = 4
        Me.Txtboekjaar.Name = "Txtboekjaar"
        Me.Txtboekjaar.Size = New System.Drawing.Size(58, 20)
        Me.Txtboekjaar.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RB2)
        Me.GroupBox1.Controls.Add(Me.RB1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(-3, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 96)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grondslag fiscale afschrijvingen."
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.ForeColor = System.Drawing.Color.Navy
        Me.RB2.Location = New System.Drawing.Point(15, 56)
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
        Me.RB1.ForeColor = System.Drawing.Color.Navy
        Me.RB1.Location = New System.Drawing.Point(15, 33)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(293, 17)
        Me.RB1.TabIndex = 0
        Me.RB1.TabStop = True
        Me.RB1.Text = "1. Aanschafwaarde - herinvesteringsreserve - restwaarde"
        Me.RB1.UseVisualStyleBackColor = True
        '
        'F_stand_bkjr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(355, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.TB_annuleer)
        Me.Controls.Add(Me.TB_opslaan)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.Txtboekjaar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L_boekjaar)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "F_stand_bkjr"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eerste boekjaar invoeren"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_boekjaar As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txtboekjaar As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_opslaan As System.Windows.Forms.Button
End Class
