''' <summary>
''' The program's own text box, used by editactiva for two amount fields. It adds nothing to
''' TextBox.
''' </summary>
Public Class mytextbox
    Inherits System.Windows.Forms.TextBox

End Class
