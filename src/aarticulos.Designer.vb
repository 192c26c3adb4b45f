<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aarticulos
    Inherits System.Windows.Forms.Form
End Class
