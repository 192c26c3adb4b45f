''' <summary>
''' Refreshes the embedded report viewer once the form has loaded.
''' </summary>
Public Class SalesByDateReportForm

    Private Sub rcvf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
