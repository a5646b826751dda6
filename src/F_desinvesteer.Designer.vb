<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_desinvesteer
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_dd_desinv = New System.Windows.Forms.Label
        Me.T_dd_desinv = New System.Windows.Forms.MaskedTextBox
        Me.L_bedr_desinv = New System.Windows.Forms.Label
        Me.T_bedr_desinv = New System.Windows.Forms.TextBox
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 35)
        Me.Label1.Text = "Desinvesteren"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_dd_desinv
        '
        Me.L_dd_desinv.AutoSize = True
        Me.L_dd_desinv.Location = New System.Drawing.Point(16, 63)
        Me.L_dd_desinv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_dd_desinv.Name = "L_dd_desinv"
        Me.L_dd_desinv.Text = "Datum desinvestering"
        '
        'T_dd_desinv
        '
        Me.T_dd_desinv.ForeColor = System.Drawing.Color.Navy
        Me.T_dd_desinv.HidePromptOnLeave = True
        Me.T_dd_desinv.Location = New System.Drawing.Point(240, 60)
        Me.T_dd_desinv.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_dd_desinv.Name = "T_dd_desinv"
        Me.T_dd_desinv.Size = New System.Drawing.Size(180, 22)
        Me.T_dd_desinv.TabIndex = 0
        '
        'L_bedr_desinv
        '
        Me.L_bedr_desinv.AutoSize = True
        Me.L_bedr_desinv.Location = New System.Drawing.Point(16, 98)
        Me.L_bedr_desinv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_bedr_desinv.Name = "L_bedr_desinv"
        Me.L_bedr_desinv.Text = "Bedrag desinvestering"
        '
        'T_bedr_desinv
        '
        Me.T_bedr_desinv.ForeColor = System.Drawing.Color.Navy
        Me.T_bedr_desinv.Location = New System.Drawing.Point(240, 95)
        Me.T_bedr_desinv.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_bedr_desinv.Name = "T_bedr_desinv"
        Me.T_bedr_desinv.Size = New System.Drawing.Size(180, 22)
        Me.T_bedr_desinv.TabIndex = 1
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(16, 17)
        Me.LL_help.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(65, 20)
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        Me.LL_help.TabIndex = 4
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(290, 14)
        Me.TB_toevoegen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(100, 28)
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        Me.TB_toevoegen.TabIndex = 2
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(400, 14)
        Me.TB_annuleer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(100, 28)
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        Me.TB_annuleer.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_toevoegen)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Location = New System.Drawing.Point(0, 140)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 55)
        '
        'F_desinvesteer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(520, 195)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_dd_desinv)
        Me.Controls.Add(Me.T_dd_desinv)
        Me.Controls.Add(Me.L_bedr_desinv)
        Me.Controls.Add(Me.T_bedr_desinv)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_desinvesteer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Desinvesteren activum"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L_dd_desinv As System.Windows.Forms.Label
    Friend WithEvents T_dd_desinv As System.Windows.Forms.MaskedTextBox
    Friend WithEvents L_bedr_desinv As System.Windows.Forms.Label
    Friend WithEvents T_bedr_desinv As System.Windows.Forms.TextBox
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
