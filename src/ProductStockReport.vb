''' <summary>
''' On load, the form asks its report viewer to process and show the report.
''' </summary>
Public Class ProductStockReport
    Private Sub rcep_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
