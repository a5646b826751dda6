<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class amenu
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TB_openen = New System.Windows.Forms.ToolStripButton
        Me.TB_nieuw = New System.Windows.Forms.ToolStripButton
        Me.TB_import = New System.Windows.Forms.ToolStripButton
        Me.TB_prognose = New System.Windows.Forms.ToolStripButton
        Me.TB_verwijder = New System.Windows.Forms.ToolStripButton
        Me.TB_datalokatie = New System.Windows.Forms.ToolStripButton
        Me.TB_methode = New System.Windows.Forms.ToolStripButton
        Me.L_datalokatie = New System.Windows.Forms.Label
        Me.LB_activastaten = New System.Windows.Forms.ListBox
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB_openen, Me.TB_nieuw, Me.TB_import, Me.TB_prognose, Me.TB_verwijder, Me.TB_datalokatie, Me.TB_methode})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 0
        '
        'TB_openen
        '
        Me.TB_openen.Image = My.Resources.Resources.ok
        Me.TB_openen.Name = "TB_openen"
        Me.TB_openen.Text = "Openen"
        '
        'TB_nieuw
        '
        Me.TB_nieuw.Image = My.Resources.Resources.Add16
        Me.TB_nieuw.Name = "TB_nieuw"
        Me.TB_nieuw.Text = "Nieuwe activastaat"
        '
        'TB_import
        '
        Me.TB_import.Image = My.Resources.Resources.excel16
        Me.TB_import.Name = "TB_import"
        Me.TB_import.Text = "Importeren uit Excel"
        '
        'TB_prognose
        '
        Me.TB_prognose.Image = My.Resources.Resources.CalculatorHS
        Me.TB_prognose.Name = "TB_prognose"
        Me.TB_prognose.Text = "Prognose"
        '
        'TB_verwijder
        '
        Me.TB_verwijder.Image = My.Resources.Resources.verwijder16
        Me.TB_verwijder.Name = "TB_verwijder"
        Me.TB_verwijder.Text = "Verwijderen"
        '
        'TB_datalokatie
        '
        Me.TB_datalokatie.Name = "TB_datalokatie"
        Me.TB_datalokatie.Text = "Datalokatie"
        '
        'TB_methode
        '
        Me.TB_methode.Name = "TB_methode"
        Me.TB_methode.Text = "Afschrijvingsmethode"
        '
        'L_datalokatie
        '
        Me.L_datalokatie.Dock = System.Windows.Forms.DockStyle.Top
        Me.L_datalokatie.Name = "L_datalokatie"
        Me.L_datalokatie.Padding = New System.Windows.Forms.Padding(4)
        Me.L_datalokatie.Size = New System.Drawing.Size(840, 24)
        Me.L_datalokatie.TabIndex = 1
        '
        'LB_activastaten
        '
        Me.LB_activastaten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LB_activastaten.ForeColor = System.Drawing.Color.Navy
        Me.LB_activastaten.Name = "LB_activastaten"
        Me.LB_activastaten.Sorted = True
        Me.LB_activastaten.TabIndex = 2
        '
        'amenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(840, 400)
        Me.Controls.Add(Me.LB_activastaten)
        Me.Controls.Add(Me.L_datalokatie)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "amenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "mitaro"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TB_openen As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_nieuw As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_import As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_prognose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_verwijder As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_datalokatie As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_methode As System.Windows.Forms.ToolStripButton
    Friend WithEvents L_datalokatie As System.Windows.Forms.Label
    Friend WithEvents LB_activastaten As System.Windows.Forms.ListBox
End Class
