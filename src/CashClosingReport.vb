''' <summary>
''' When the form loads, it refreshes its report viewer so the report renders.
''' </summary>
Public Class CashClosingReport
    Private Sub rcca_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
