''' <summary>
''' Handling the form's Load event, it calls RefreshReport so the viewer renders.
''' </summary>
Public Class MissingProductsReport
    Private Sub rcfp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
