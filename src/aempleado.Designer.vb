<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aempleado
    Inherits System.Windows.Forms.Form
End Class
