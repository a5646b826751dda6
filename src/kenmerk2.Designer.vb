<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kenmerk2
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label5 = New System.Windows.Forms.Label
        Me.TXTzoek = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.kdgv = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.KBS = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.kdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.KBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(425, 35)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXTzoek
        '
        Me.TXTzoek.ForeColor = System.Drawing.Color.Navy
        Me.TXTzoek.Location = New System.Drawing.Point(112, 60)
        Me.TXTzoek.MaxLength = 20
        Me.TXTzoek.Name = "TXTzoek"
        Me.TXTzoek.Size = New System.Drawing.Size(282, 20)
        Me.TXTzoek.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Zoek/nieuw"
        '
        'kdgv
        '
        Me.kdgv.AllowUserToAddRows = False
        Me.kdgv.AllowUserToDeleteRows = False
        Me.kdgv.AllowUserToResizeRows = False
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.kdgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle35
        Me.kdgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.kdgv.BackgroundColor = System.Drawing.Color.White
        Me.kdgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.kdgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.kdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.kdgv.ColumnHeadersHeight = 40
        Me.kdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.kdgv.DefaultCellStyle = DataGridViewCellStyle37
        Me.kdgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.kdgv.EnableHeadersVisualStyles = False
        Me.kdgv.GridColor = System.Drawing.Color.WhiteSmoke
        Me.kdgv.Location = New System.Drawing.Point(3, 106)
        Me.kdgv.Margin = New System.Windows.Forms.Padding(2)
        Me.kdgv.Name = "kdgv"
        Me.kdgv.ReadOnly = True
        Me.kdgv.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.kdgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.kdgv.RowHeadersVisible = False
        Me.kdgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.kdgv.RowTemplate.Height = 28
        Me.kdgv.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.kdgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.kdgv.ShowCellErrors = False
        Me.kdgv.ShowEditingIcon = False
        Me.kdgv.ShowRowErrors = False
        Me.kdgv.Size = New System.Drawing.Size(416, 380)
        Me.kdgv.TabIndex = 33
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Controls.Add(Me.TB_toevoegen)
        Me.Panel1.Location = New System.Drawing.Point(2, 510)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(417, 45)
        Me.Panel1.TabIndex = 34
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoEllipsis = True
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 15)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 7
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(339, 12)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 2
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSize = True
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(286, 12)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(47, 23)
        Me.TB_toevoegen.TabIndex = 1
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        '
        'kenmerk2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 556)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TXTzoek)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.kdgv)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kenmerk2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "kenmerk2"
        CType(Me.kdgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.KBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXTzoek As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents kdgv As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents KBS As System.Windows.Forms.BindingSource

End Class
