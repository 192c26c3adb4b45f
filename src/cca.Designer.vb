<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cca
    Inherits System.Windows.Forms.Form
End Class
