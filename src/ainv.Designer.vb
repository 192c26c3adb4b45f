<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ainv
    Inherits System.Windows.Forms.Form
End Class
