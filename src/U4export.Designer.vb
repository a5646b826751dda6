<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class U4export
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RB_com = New System.Windows.Forms.RadioButton
        Me.RB_fisc = New System.Windows.Forms.RadioButton
        Me.Txt_periode = New System.Windows.Forms.TextBox
        Me.Txt_dagboek = New System.Windows.Forms.TextBox
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.L_w_boekjaar = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RB_com)
        Me.GroupBox1.Controls.Add(Me.RB_fisc)
        Me.GroupBox1.Controls.Add(Me.Txt_periode)
        Me.GroupBox1.Controls.Add(Me.Txt_dagboek)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.L_w_boekjaar)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(314, 247)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        '
        'RB_com
        '
        Me.RB_com.AutoSize = True
        Me.RB_com.Location = New System.Drawing.Point(19, 213)
        Me.RB_com.Name = "RB_com"
        Me.RB_com.Size = New System.Drawing.Size(85, 17)
        Me.RB_com.TabIndex = 10
        Me.RB_com.TabStop = True
        Me.RB_com.Text = "Commerciëel"
        Me.RB_com.UseVisualStyleBackColor = True
        '
        'RB_fisc
        '
        Me.RB_fisc.AutoSize = True
        Me.RB_fisc.Location = New System.Drawing.Point(19, 179)
        Me.RB_fisc.Name = "RB_fisc"
        Me.RB_fisc.Size = New System.Drawing.Size(58, 17)
        Me.RB_fisc.TabIndex = 9
        Me.RB_fisc.TabStop = True
        Me.RB_fisc.Text = "Fiscaal"
        Me.RB_fisc.UseVisualStyleBackColor = True
        '
        'Txt_periode
        '
        Me.Txt_periode.ForeColor = System.Drawing.Color.Navy
        Me.Txt_periode.Location = New System.Drawing.Point(124, 70)
        Me.Txt_periode.Name = "Txt_periode"
        Me.Txt_periode.Size = New System.Drawing.Size(97, 20)
        Me.Txt_periode.TabIndex = 8
        '
        'Txt_dagboek
        '
        Me.Txt_dagboek.ForeColor = System.Drawing.Color.Navy
        Me.Txt_dagboek.Location = New System.Drawing.Point(124, 138)
        Me.Txt_dagboek.Name = "Txt_dagboek"
        Me.Txt_dagboek.Size = New System.Drawing.Size(97, 20)
        Me.Txt_dagboek.TabIndex = 7
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(124, 99)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(97, 20)
        Me.DTP1.TabIndex = 6
        Me.DTP1.Value = New Date(2011, 10, 21, 15, 2, 52, 0)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.mitaro.My.Resources.Resources.u4knop_32x32
        Me.PictureBox1.Location = New System.Drawing.Point(269, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'L_w_boekjaar
        '
        Me.L_w_boekjaar.AutoSize = True
        Me.L_w_boekjaar.Location = New System.Drawing.Point(121, 46)
        Me.L_w_boekjaar.Name = "L_w_boekjaar"
        Me.L_w_boekjaar.Size = New System.Drawing.Size(39, 13)
        Me.L_w_boekjaar.TabIndex = 4
        Me.L_w_boekjaar.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "dagboek"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Boekingsdatum"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Periode"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Boekjaar"
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.ForeColor = System.Drawing.Color.Navy
        Me.TB_annuleer.Image = Global.mitaro.My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(182, 265)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 67
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSize = True
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.ForeColor = System.Drawing.Color.Navy
        Me.TB_toevoegen.Image = Global.mitaro.My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(263, 265)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(63, 23)
        Me.TB_toevoegen.TabIndex = 66
        Me.TB_toevoegen.Text = "Export"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 268)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 65
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'U4export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 292)
        Me.Controls.Add(Me.TB_annuleer)
        Me.Controls.Add(Me.TB_toevoegen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LL_help)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "U4export"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "U4export instellingen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents L_w_boekjaar As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_periode As System.Windows.Forms.TextBox
    Friend WithEvents Txt_dagboek As System.Windows.Forms.TextBox
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RB_com As System.Windows.Forms.RadioButton
    Friend WithEvents RB_fisc As System.Windows.Forms.RadioButton
End Class
