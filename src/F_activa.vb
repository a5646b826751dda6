' Declares a Windows Forms form class that holds the form's grid columns, text boxes, labels and
' menu items, plus string fields for selection and filter state. The controls are declared
' WithEvents so event handlers can attach to them through Handles clauses. The constructor runs
' InitializeComponent. Dispose releases the components container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these members; reassigning a field moves those
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents wozwaarde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ondergrond As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents belegging As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ingebruik_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Middelah As System.Windows.Forms.TextBox
    Friend WithEvents ME_hisafs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents groepah As System.Windows.Forms.TextBox
    Friend WithEvents invesah As System.Windows.Forms.TextBox
    Friend WithEvents HistafsWijzigenTSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMsleutel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ME_kenmerk1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kenmerk1TSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_kenmerk2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kenmerk2TSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_RaadpleegVorigBoekjaar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TXTvpb As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These three fields have no As clause, so they are typed Object and start out holding an
    ''' empty string.
    ''' </summary>
    Friend By_id = ""
    Friend titel = ""
    Friend add_volgende = ""
    Friend overzicht As String = ""
    ''' <summary>
    ''' Fields without an initializer start as Nothing rather than an empty string, so code reading
    ''' them must allow for Nothing.
    ''' </summary>
    Friend naam_org As String
    Friend selectiejaar As String = ""
    Friend groepfilter As String
    Friend middelfilter As String
    Friend jaarfilter As String
    Friend boekjaar1 As String
    ''' <summary>
    ''' These columns are created when the instance initializes, before the constructor body runs;
    ''' nothing here adds them to a grid.
    ''' </summary>
    Friend colaantekening As New DataGridViewTextBoxColumn
    Friend colfactuur As New DataGridViewTextBoxColumn
    Friend colkenmerk1 As New DataGridViewTextBoxColumn
    Friend colkenmerk2 As New DataGridViewTextBoxColumn

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call, and only when it
        ' was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub
End Class
