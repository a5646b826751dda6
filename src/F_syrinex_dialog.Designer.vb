<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_syrinex_dialog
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
        Me.label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS_annuleren = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.White
        Me.label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Navy
        Me.label1.Name = "label1"
        Me.label1.Padding = New System.Windows.Forms.Padding(10)
        Me.label1.TabIndex = 0
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_annuleren, Me.TS_ok})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 1
        '
        'TS_ok
        '
        Me.TS_ok.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_ok.Image = My.Resources.Resources.ok
        Me.TS_ok.Name = "TS_ok"
        Me.TS_ok.Text = "Ok"
        Me.TS_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TS_annuleren
        '
        Me.TS_annuleren.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_annuleren.Image = My.Resources.Resources.verwijder16
        Me.TS_annuleren.Name = "TS_annuleren"
        Me.TS_annuleren.Text = "Annuleren"
        Me.TS_annuleren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'F_syrinex_dialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(380, 150)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_syrinex_dialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_annuleren As System.Windows.Forms.ToolStripButton
End Class
