' Stand-in for Microsoft.Reporting.WinForms (the report viewer is not served as a package).
Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean
        Public Property DisplayName As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
        End Sub
    End Class
End Namespace
