<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_inifile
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
        Me.components = New System.ComponentModel.Container
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.Bt_blader = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.B_opslag = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_ok = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.FolderBrowserDialog.SelectedPath = "C:\"
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 12)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 6
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'Bt_blader
        '
        Me.Bt_blader.Location = New System.Drawing.Point(391, 33)
        Me.Bt_blader.Name = "Bt_blader"
        Me.Bt_blader.Size = New System.Drawing.Size(75, 23)
        Me.Bt_blader.TabIndex = 4
        Me.Bt_blader.TabStop = False
        Me.Bt_blader.Text = "Bladeren"
        Me.ToolTip1.SetToolTip(Me.Bt_blader, "Kies, eenmalig, de standaard folder voor de activastaten.")
        Me.Bt_blader.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Navy
        Me.ToolTip1.IsBalloon = True
        '
        'B_opslag
        '
        Me.B_opslag.BackColor = System.Drawing.SystemColors.Window
        Me.B_opslag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.B_opslag.Location = New System.Drawing.Point(26, 34)
        Me.B_opslag.Name = "B_opslag"
        Me.B_opslag.Size = New System.Drawing.Size(359, 20)
        Me.B_opslag.TabIndex = 8
        Me.B_opslag.Text = "B_opslag"
        Me.B_opslag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.B_opslag, "Blader, eenmalig, naar de standaard folder voor de activastaten.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 26)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Blader naar de folder waar de activastaten opgeslagen moeten worden," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dit is een eenmalige instelli" & _
            "ng."
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.ForeColor = System.Drawing.Color.Navy
        Me.TB_annuleer.Image = Global.mitaro.My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(404, 9)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(81, 23)
        Me.TB_annuleer.TabIndex = 17
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_ok
        '
        Me.TB_ok.AutoSize = True
        Me.TB_ok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_ok.BackColor = System.Drawing.Color.White
        Me.TB_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.TB_ok.ForeColor = System.Drawing.Color.Navy
        Me.TB_ok.Image = Global.mitaro.My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(348, 9)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(47, 23)
        Me.TB_ok.TabIndex = 16
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_ok.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_ok)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Location = New System.Drawing.Point(0, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(498, 42)
        Me.Panel1.TabIndex = 18
        '
        'F_inifile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(497, 161)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Bt_blader)
        Me.Controls.Add(Me.B_opslag)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "F_inifile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Standaardbestandslokatie"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Bt_blader As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents B_opslag As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
