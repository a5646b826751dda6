<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class vpb_plichtig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(vpb_plichtig))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBvpbNEE = New System.Windows.Forms.RadioButton
        Me.RBvpbJA = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.bt_ok = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RBvpbNEE)
        Me.GroupBox1.Controls.Add(Me.RBvpbJA)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(7, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(454, 59)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'RBvpbNEE
        '
        Me.RBvpbNEE.AutoSize = True
        Me.RBvpbNEE.Location = New System.Drawing.Point(15, 36)
        Me.RBvpbNEE.Name = "RBvpbNEE"
        Me.RBvpbNEE.Size = New System.Drawing.Size(107, 17)
        Me.RBvpbNEE.TabIndex = 1
        Me.RBvpbNEE.TabStop = True
        Me.RBvpbNEE.Text = "VPB plichtig NEE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RBvpbNEE.UseVisualStyleBackColor = True
        '
        'RBvpbJA
        '
        Me.RBvpbJA.AutoSize = True
        Me.RBvpbJA.Location = New System.Drawing.Point(15, 13)
        Me.RBvpbJA.Name = "RBvpbJA"
        Me.RBvpbJA.Size = New System.Drawing.Size(97, 17)
        Me.RBvpbJA.TabIndex = 0
        Me.RBvpbJA.TabStop = True
        Me.RBvpbJA.Text = "VPB plichtig JA"
        Me.RBvpbJA.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(469, 35)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Is dit bedrijf VPB plichtig ?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(455, 52)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(7, 10)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 3
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'bt_ok
        '
        Me.bt_ok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bt_ok.BackColor = System.Drawing.Color.White
        Me.bt_ok.Image = My.Resources.Resources.ok
        Me.bt_ok.Location = New System.Drawing.Point(386, 6)
        Me.bt_ok.Name = "bt_ok"
        Me.bt_ok.Size = New System.Drawing.Size(75, 23)
        Me.bt_ok.TabIndex = 4
        Me.bt_ok.Text = "Ok"
        Me.bt_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_ok.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.bt_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 168)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 40)
        Me.Panel1.TabIndex = 5
        '
        'vpb_plichtig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(469, 210)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "vpb_plichtig"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VPB plichtig"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBvpbNEE As System.Windows.Forms.RadioButton
    Friend WithEvents RBvpbJA As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents bt_ok As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
