<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrl_woz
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.BTsluit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.BTwoz = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.WhiteSmoke
        Me.DGV.Location = New System.Drawing.Point(15, 45)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(483, 394)
        Me.DGV.TabIndex = 0
        '
        'BTsluit
        '
        Me.BTsluit.BackColor = System.Drawing.Color.White
        Me.BTsluit.Location = New System.Drawing.Point(426, 10)
        Me.BTsluit.Name = "BTsluit"
        Me.BTsluit.Size = New System.Drawing.Size(75, 23)
        Me.BTsluit.TabIndex = 3
        Me.BTsluit.Text = "Sluiten"
        Me.BTsluit.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(513, 35)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dubbelklik of enter een regel om WOZ gegevens in te voeren"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTwoz
        '
        Me.BTwoz.BackColor = System.Drawing.Color.White
        Me.BTwoz.Location = New System.Drawing.Point(345, 10)
        Me.BTwoz.Name = "BTwoz"
        Me.BTwoz.Size = New System.Drawing.Size(75, 23)
        Me.BTwoz.TabIndex = 5
        Me.BTwoz.Text = "WOZ"
        Me.BTwoz.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help16
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(15, 13)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 16
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.BTsluit)
        Me.Panel1.Controls.Add(Me.BTwoz)
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Location = New System.Drawing.Point(0, 446)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 40)
        Me.Panel1.TabIndex = 17
        '
        'ctrl_woz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(513, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Name = "ctrl_woz"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ctrl_woz"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BTsluit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTwoz As System.Windows.Forms.Button
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
