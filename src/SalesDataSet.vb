''' <summary>
''' Report data of Ventas por Fecha (cvenf), read by SalesByDateReportForm.
''' </summary>
Public Class SalesDataSet
    Inherits DataSet

    Public Sub New()
        DataSetName = "dsvf"
        Tables.Add("consulta")
        For Each columna As String In {"fidv", "fecha", "idemp", "subtotal", "iva", "total"}
            Tables("consulta").Columns.Add(columna)
        Next
        Tables.Add("logotipo").Columns.Add("logo")
        Tables.Add("fechas").Columns.Add("fechai")
        Tables("fechas").Columns.Add("fechaf")
    End Sub
End Class
