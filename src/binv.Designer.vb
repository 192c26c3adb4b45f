<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class binv
    Inherits System.Windows.Forms.Form
End Class
