<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nw_activa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(nw_activa))
        Me.LL_help = New System.Windows.Forms.LinkLabel()
        Me.TB_aanmaken = New System.Windows.Forms.Button()
        Me.TB_annuleren = New System.Windows.Forms.Button()
        Me.GBclient = New System.Windows.Forms.GroupBox()
        Me.TXTnr = New System.Windows.Forms.TextBox()
        Me.TXTwpl = New System.Windows.Forms.TextBox()
        Me.TXTpc = New System.Windows.Forms.TextBox()
        Me.TXTadres = New System.Windows.Forms.TextBox()
        Me.TXTnaam = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXTboekjaar = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TXTbestand = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB2 = New System.Windows.Forms.RadioButton()
        Me.RB1 = New System.Windows.Forms.RadioButton()
        Me.GBclient.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.LL_help.Location = New System.Drawing.Point(12, 356)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 5
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'TB_aanmaken
        '
        Me.TB_aanmaken.AutoSize = True
        Me.TB_aanmaken.BackColor = System.Drawing.Color.White
        Me.TB_aanmaken.Image = My.Resources.Resources.ok
        Me.TB_aanmaken.Location = New System.Drawing.Point(375, 353)
        Me.TB_aanmaken.Name = "TB_aanmaken"
        Me.TB_aanmaken.Size = New System.Drawing.Size(84, 23)
        Me.TB_aanmaken.TabIndex = 3
        Me.TB_aanmaken.Text = "Aanmaken"
        Me.TB_aanmaken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_aanmaken.UseVisualStyleBackColor = False
        '
        'TB_annuleren
        '
        Me.TB_annuleren.AutoSize = True
        Me.TB_annuleren.BackColor = System.Drawing.Color.White
        Me.TB_annuleren.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleren.Location = New System.Drawing.Point(289, 353)
        Me.TB_annuleren.Name = "TB_annuleren"
        Me.TB_annuleren.Size = New System.Drawing.Size(81, 23)
        Me.TB_annuleren.TabIndex = 4
        Me.TB_annuleren.Text = "Annuleren"
        Me.TB_annuleren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleren.UseVisualStyleBackColor = False
        '
        'GBclient
        '
        Me.GBclient.BackColor = System.Drawing.Color.White
        Me.GBclient.Controls.Add(Me.TXTnr)
        Me.GBclient.Controls.Add(Me.TXTwpl)
        Me.GBclient.Controls.Add(Me.TXTpc)
        Me.GBclient.Controls.Add(Me.TXTadres)
        Me.GBclient.Controls.Add(Me.TXTnaam)
        Me.GBclient.Controls.Add(Me.Label7)
        Me.GBclient.Controls.Add(Me.Label6)
        Me.GBclient.Controls.Add(Me.Label5)
        Me.GBclient.Controls.Add(Me.Label4)
        Me.GBclient.Controls.Add(Me.Label3)
        Me.GBclient.Location = New System.Drawing.Point(12, 12)
        Me.GBclient.Name = "GBclient"
        Me.GBclient.Size = New System.Drawing.Size(447, 171)
        Me.GBclient.TabIndex = 0
        Me.GBclient.TabStop = False
        Me.GBclient.Text = "Cliënt gegevens"
        '
        'TXTnr
        '
        Me.TXTnr.BackColor = System.Drawing.Color.White
        Me.TXTnr.ForeColor = System.Drawing.Color.Navy
        Me.TXTnr.Location = New System.Drawing.Point(103, 139)
        Me.TXTnr.Name = "TXTnr"
        Me.TXTnr.Size = New System.Drawing.Size(133, 20)
        Me.TXTnr.TabIndex = 4
        '
        'TXTwpl
        '
        Me.TXTwpl.BackColor = System.Drawing.Color.White
        Me.TXTwpl.ForeColor = System.Drawing.Color.Navy
        Me.TXTwpl.Location = New System.Drawing.Point(103, 112)
        Me.TXTwpl.Name = "TXTwpl"
        Me.TXTwpl.Size = New System.Drawing.Size(330, 20)
        Me.TXTwpl.TabIndex = 3
        '
        'TXTpc
        '
        Me.TXTpc.BackColor = System.Drawing.Color.White
        Me.TXTpc.ForeColor = System.Drawing.Color.Navy
        Me.TXTpc.Location = New System.Drawing.Point(103, 85)
        Me.TXTpc.Name = "TXTpc"
        Me.TXTpc.Size = New System.Drawing.Size(133, 20)
        Me.TXTpc.TabIndex = 2
        '
        'TXTadres
        '
        Me.TXTadres.BackColor = System.Drawing.Color.White
        Me.TXTadres.ForeColor = System.Drawing.Color.Navy
        Me.TXTadres.Location = New System.Drawing.Point(103, 58)
        Me.TXTadres.Name = "TXTadres"
        Me.TXTadres.Size = New System.Drawing.Size(330, 20)
        Me.TXTadres.TabIndex = 1
        '
        'TXTnaam
        '
        Me.TXTnaam.BackColor = System.Drawing.Color.White
        Me.TXTnaam.ForeColor = System.Drawing.Color.Navy
        Me.TXTnaam.Location = New System.Drawing.Point(103, 31)
        Me.TXTnaam.Name = "TXTnaam"
        Me.TXTnaam.Size = New System.Drawing.Size(330, 20)
        Me.TXTnaam.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(13, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Cliëntnummer"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(13, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Woonplaats"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(13, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Postcode"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(13, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Adres"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(13, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Naam *"
        '
        'TXTboekjaar
        '
        Me.TXTboekjaar.BackColor = System.Drawing.Color.White
        Me.TXTboekjaar.ForeColor = System.Drawing.Color.Navy
        Me.TXTboekjaar.Location = New System.Drawing.Point(103, 49)
        Me.TXTboekjaar.Name = "TXTboekjaar"
        Me.TXTboekjaar.Size = New System.Drawing.Size(126, 20)
        Me.TXTboekjaar.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Eerste boekjaar *"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(11, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Bestandsnaam *"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TXTbestand)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TXTboekjaar)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 263)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(447, 84)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bestandsnaam"
        '
        'TXTbestand
        '
        Me.TXTbestand.BackColor = System.Drawing.Color.White
        Me.TXTbestand.ForeColor = System.Drawing.Color.Navy
        Me.TXTbestand.Location = New System.Drawing.Point(103, 21)
        Me.TXTbestand.Name = "TXTbestand"
        Me.TXTbestand.Size = New System.Drawing.Size(330, 20)
        Me.TXTbestand.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(254, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "1900 - 2099"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RB2)
        Me.GroupBox1.Controls.Add(Me.RB1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(12, 189)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grondslag fiscale afschrijvingen."
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.ForeColor = System.Drawing.Color.Navy
        Me.RB2.Location = New System.Drawing.Point(14, 43)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(232, 17)
        Me.RB2.TabIndex = 1
        Me.RB2.TabStop = True
        Me.RB2.Text = "2. Aanschafwaarde - herinvesteringsreserve" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.AutoSize = True
        Me.RB1.ForeColor = System.Drawing.Color.Navy
        Me.RB1.Location = New System.Drawing.Point(14, 20)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(293, 17)
        Me.RB1.TabIndex = 0
        Me.RB1.TabStop = True
        Me.RB1.Text = "1. Aanschafwaarde - herinvesteringsreserve - restwaarde"
        Me.RB1.UseVisualStyleBackColor = True
        '
        'nw_activa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(471, 381)
        Me.Controls.Add(Me.TB_aanmaken)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TB_annuleren)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GBclient)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "nw_activa"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nieuwe activastaat                  *verplichte ingave"
        Me.GBclient.ResumeLayout(False)
        Me.GBclient.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents TB_aanmaken As System.Windows.Forms.Button
    Friend WithEvents TB_annuleren As System.Windows.Forms.Button
    Friend WithEvents GBclient As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TXTnr As System.Windows.Forms.TextBox
    Friend WithEvents TXTwpl As System.Windows.Forms.TextBox
    Friend WithEvents TXTpc As System.Windows.Forms.TextBox
    Friend WithEvents TXTadres As System.Windows.Forms.TextBox
    Friend WithEvents TXTnaam As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXTboekjaar As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXTbestand As System.Windows.Forms.TextBox
End Class
