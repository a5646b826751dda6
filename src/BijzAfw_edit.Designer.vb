<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BijzAfw_edit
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
        Me.T_dd_ingebr = New System.Windows.Forms.MaskedTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lnummer = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TXT_com = New System.Windows.Forms.TextBox
        Me.TXT_fiscaal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.LasDataSet = New mitaro.lasDataSet
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.L_middel = New System.Windows.Forms.Label
        Me.L_DD_invest = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_dd_ingebr
        '
        Me.T_dd_ingebr.ForeColor = System.Drawing.Color.Navy
        Me.T_dd_ingebr.HidePromptOnLeave = True
        Me.T_dd_ingebr.Location = New System.Drawing.Point(260, 204)
        Me.T_dd_ingebr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_dd_ingebr.Name = "T_dd_ingebr"
        Me.T_dd_ingebr.Size = New System.Drawing.Size(132, 22)
        Me.T_dd_ingebr.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(595, 43)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Bijzondere waardevermindering"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lnummer
        '
        Me.Lnummer.AutoSize = True
        Me.Lnummer.Location = New System.Drawing.Point(256, 70)
        Me.Lnummer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lnummer.Name = "Lnummer"
        Me.Lnummer.Size = New System.Drawing.Size(21, 17)
        Me.Lnummer.TabIndex = 87
        Me.Lnummer.Text = "nr"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(44, 139)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 17)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Afwaardering fiscaal"
        '
        'TXT_com
        '
        Me.TXT_com.BackColor = System.Drawing.Color.White
        Me.TXT_com.ForeColor = System.Drawing.Color.Navy
        Me.TXT_com.Location = New System.Drawing.Point(260, 170)
        Me.TXT_com.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TXT_com.Name = "TXT_com"
        Me.TXT_com.Size = New System.Drawing.Size(132, 22)
        Me.TXT_com.TabIndex = 85
        '
        'TXT_fiscaal
        '
        Me.TXT_fiscaal.BackColor = System.Drawing.Color.White
        Me.TXT_fiscaal.ForeColor = System.Drawing.Color.Navy
        Me.TXT_fiscaal.Location = New System.Drawing.Point(260, 135)
        Me.TXT_fiscaal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TXT_fiscaal.Name = "TXT_fiscaal"
        Me.TXT_fiscaal.Size = New System.Drawing.Size(132, 22)
        Me.TXT_fiscaal.TabIndex = 84
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(44, 174)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(174, 17)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Afwaardering commerciëel"
        '
        'TB_annuleer
        '
        Me.TB_annuleer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = Global.mitaro.My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(479, 14)
        Me.TB_annuleer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(103, 28)
        Me.TB_annuleer.TabIndex = 3
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(297, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Bijz. wvm."
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = Global.mitaro.My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(368, 14)
        Me.TB_toevoegen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(103, 28)
        Me.TB_toevoegen.TabIndex = 2
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        '
        'LasDataSet
        '
        Me.LasDataSet.DataSetName = "lasDataSet"
        Me.LasDataSet.Locale = New System.Globalization.CultureInfo("en-US")
        Me.LasDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(16, 17)
        Me.LL_help.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(65, 20)
        Me.LL_help.TabIndex = 4
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'L_middel
        '
        Me.L_middel.AutoSize = True
        Me.L_middel.ForeColor = System.Drawing.Color.Navy
        Me.L_middel.Location = New System.Drawing.Point(44, 70)
        Me.L_middel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_middel.Name = "L_middel"
        Me.L_middel.Size = New System.Drawing.Size(49, 17)
        Me.L_middel.TabIndex = 79
        Me.L_middel.Text = "Middel"
        '
        'L_DD_invest
        '
        Me.L_DD_invest.AutoSize = True
        Me.L_DD_invest.ForeColor = System.Drawing.Color.Navy
        Me.L_DD_invest.Location = New System.Drawing.Point(44, 208)
        Me.L_DD_invest.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_DD_invest.Name = "L_DD_invest"
        Me.L_DD_invest.Size = New System.Drawing.Size(135, 17)
        Me.L_DD_invest.TabIndex = 80
        Me.L_DD_invest.Text = "Datum afwaardering"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.TB_annuleer)
        Me.Panel1.Controls.Add(Me.TB_toevoegen)
        Me.Panel1.Controls.Add(Me.LL_help)
        Me.Panel1.Location = New System.Drawing.Point(1, 263)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 55)
        Me.Panel1.TabIndex = 77
        '
        'BijzAfw_edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(595, 320)
        Me.Controls.Add(Me.T_dd_ingebr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lnummer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TXT_com)
        Me.Controls.Add(Me.TXT_fiscaal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_middel)
        Me.Controls.Add(Me.L_DD_invest)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BijzAfw_edit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_dd_ingebr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lnummer As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TXT_com As System.Windows.Forms.TextBox
    Friend WithEvents TXT_fiscaal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents LasDataSet As mitaro.lasDataSet
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents L_middel As System.Windows.Forms.Label
    Friend WithEvents L_DD_invest As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
