<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_zoeken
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
        Me.Bt_zoek = New System.Windows.Forms.Button
        Me.BT_annuleer = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_zoek = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bt_zoek
        '
        Me.Bt_zoek.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Bt_zoek.ForeColor = System.Drawing.Color.Navy
        Me.Bt_zoek.Location = New System.Drawing.Point(191, 113)
        Me.Bt_zoek.Name = "Bt_zoek"
        Me.Bt_zoek.Size = New System.Drawing.Size(79, 23)
        Me.Bt_zoek.TabIndex = 1
        Me.Bt_zoek.Text = "Zoeken"
        Me.Bt_zoek.UseVisualStyleBackColor = False
        '
        'BT_annuleer
        '
        Me.BT_annuleer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BT_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BT_annuleer.ForeColor = System.Drawing.Color.Navy
        Me.BT_annuleer.Location = New System.Drawing.Point(276, 113)
        Me.BT_annuleer.Name = "BT_annuleer"
        Me.BT_annuleer.Size = New System.Drawing.Size(79, 23)
        Me.BT_annuleer.TabIndex = 2
        Me.BT_annuleer.Text = "Annuleren"
        Me.BT_annuleer.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Zoeken naar"
        '
        'Txt_zoek
        '
        Me.Txt_zoek.ForeColor = System.Drawing.Color.Navy
        Me.Txt_zoek.Location = New System.Drawing.Point(82, 49)
        Me.Txt_zoek.Name = "Txt_zoek"
        Me.Txt_zoek.Size = New System.Drawing.Size(246, 20)
        Me.Txt_zoek.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(305, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "De kolommen Groep t/m Bedrag investering worden doorzocht."
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Txt_zoek)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(-1, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 95)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 116)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 4
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'F_zoeken
        '
        Me.AcceptButton = Me.Bt_zoek
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CancelButton = Me.BT_annuleer
        Me.ClientSize = New System.Drawing.Size(368, 142)
        Me.ControlBox = False
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.Bt_zoek)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BT_annuleer)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Name = "F_zoeken"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zoeken"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT_annuleer As System.Windows.Forms.Button
    Friend WithEvents Bt_zoek As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_zoek As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
End Class
