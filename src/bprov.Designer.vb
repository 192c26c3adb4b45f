<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bprov
    Inherits System.Windows.Forms.Form
End Class
