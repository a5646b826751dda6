<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_w_groep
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
        Me.K_groep = New System.Windows.Forms.Button()
        Me.T_groep = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LL_help = New System.Windows.Forms.LinkLabel()
        Me.TB_annuleer = New System.Windows.Forms.Button()
        Me.TB_ok = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'K_groep
        '
        Me.K_groep.BackgroundImage = My.Resources.Resources.BINOCULR
        Me.K_groep.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.K_groep.Location = New System.Drawing.Point(344, 52)
        Me.K_groep.Name = "K_groep"
        Me.K_groep.Size = New System.Drawing.Size(21, 20)
        Me.K_groep.TabIndex = 1
        Me.K_groep.UseVisualStyleBackColor = True
        '
        'T_groep
        '
        Me.T_groep.BackColor = System.Drawing.Color.White
        Me.T_groep.ForeColor = System.Drawing.Color.Navy
        Me.T_groep.Location = New System.Drawing.Point(29, 52)
        Me.T_groep.Name = "T_groep"
        Me.T_groep.Size = New System.Drawing.Size(309, 20)
        Me.T_groep.TabIndex = 0
        Me.T_groep.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 35)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.LL_help.VisitedLinkColor = System.Drawing.Color.Navy
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(304, 8)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_ok
        '
        Me.TB_ok.AutoSize = True
        Me.TB_ok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_ok.BackColor = System.Drawing.Color.White
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(251, 8)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(47, 23)
        Me.TB_ok.TabIndex = 1
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_ok.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Controls.Add(Me.TB_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(391, 40)
        Me.Panel1.TabIndex = 5
        '
        'F_w_groep
        '
        Me.AcceptButton = Me.TB_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(391, 131)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.K_groep)
        Me.Controls.Add(Me.T_groep)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_w_groep"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wijzig groepsnaam"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents K_groep As System.Windows.Forms.Button
    Friend WithEvents T_groep As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
