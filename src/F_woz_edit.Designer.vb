<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_woz_edit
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
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Txt_woz = New System.Windows.Forms.TextBox
        Me.L_titel = New System.Windows.Forms.Label
        Me.L_eigengebruik = New System.Windows.Forms.Label
        Me.L_woz = New System.Windows.Forms.Label
        Me.L_jaar = New System.Windows.Forms.Label
        Me.Txt_jaar = New System.Windows.Forms.Label
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 11)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"J", "N"})
        Me.ComboBox1.Location = New System.Drawing.Point(192, 101)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Txt_woz
        '
        Me.Txt_woz.ForeColor = System.Drawing.Color.Navy
        Me.Txt_woz.Location = New System.Drawing.Point(192, 75)
        Me.Txt_woz.Name = "Txt_woz"
        Me.Txt_woz.Size = New System.Drawing.Size(100, 20)
        Me.Txt_woz.TabIndex = 0
        '
        'L_titel
        '
        Me.L_titel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.L_titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_titel.Location = New System.Drawing.Point(0, 0)
        Me.L_titel.Name = "L_titel"
        Me.L_titel.Size = New System.Drawing.Size(323, 35)
        Me.L_titel.TabIndex = 13
        Me.L_titel.Text = "Titel"
        Me.L_titel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_eigengebruik
        '
        Me.L_eigengebruik.AutoSize = True
        Me.L_eigengebruik.Location = New System.Drawing.Point(23, 104)
        Me.L_eigengebruik.Name = "L_eigengebruik"
        Me.L_eigengebruik.Size = New System.Drawing.Size(90, 13)
        Me.L_eigengebruik.TabIndex = 12
        Me.L_eigengebruik.Text = "Eigengebruik J/N"
        '
        'L_woz
        '
        Me.L_woz.AutoSize = True
        Me.L_woz.Location = New System.Drawing.Point(23, 78)
        Me.L_woz.Name = "L_woz"
        Me.L_woz.Size = New System.Drawing.Size(69, 13)
        Me.L_woz.TabIndex = 11
        Me.L_woz.Text = "WOZ bedrag"
        '
        'L_jaar
        '
        Me.L_jaar.AutoSize = True
        Me.L_jaar.Location = New System.Drawing.Point(23, 52)
        Me.L_jaar.Name = "L_jaar"
        Me.L_jaar.Size = New System.Drawing.Size(27, 13)
        Me.L_jaar.TabIndex = 10
        Me.L_jaar.Text = "Jaar"
        '
        'Txt_jaar
        '
        Me.Txt_jaar.AutoSize = True
        Me.Txt_jaar.Location = New System.Drawing.Point(189, 52)
        Me.Txt_jaar.Name = "Txt_jaar"
        Me.Txt_jaar.Size = New System.Drawing.Size(39, 13)
        Me.Txt_jaar.TabIndex = 17
        Me.Txt_jaar.Text = "Label1"
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.ForeColor = System.Drawing.Color.Navy
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(230, 8)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(81, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSize = True
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.ForeColor = System.Drawing.Color.Navy
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(177, 8)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(47, 23)
        Me.TB_toevoegen.TabIndex = 1
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_toevoegen)
        Me.Panel1.Location = New System.Drawing.Point(0, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(323, 40)
        Me.Panel1.TabIndex = 18
        '
        'F_woz_edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(323, 172)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Txt_jaar)
        Me.Controls.Add(Me.L_jaar)
        Me.Controls.Add(Me.L_woz)
        Me.Controls.Add(Me.Txt_woz)
        Me.Controls.Add(Me.L_eigengebruik)
        Me.Controls.Add(Me.L_titel)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_editwoz"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "F_editwoz"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_woz As System.Windows.Forms.TextBox
    Friend WithEvents L_titel As System.Windows.Forms.Label
    Friend WithEvents L_eigengebruik As System.Windows.Forms.Label
    Friend WithEvents L_woz As System.Windows.Forms.Label
    Friend WithEvents L_jaar As System.Windows.Forms.Label
    Friend WithEvents Txt_jaar As System.Windows.Forms.Label
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
