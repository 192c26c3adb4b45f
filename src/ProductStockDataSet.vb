''' <summary>
''' Report data of Existencias (ProductStockForm), read by ProductStockReport.
''' </summary>
Public Class ProductStockDataSet
    Inherits DataSet

    Public Sub New()
        DataSetName = "dsep"
        Tables.Add("consulta")
        For Each columna As String In {"idprod", "descr", "exist", "unidad"}
            Tables("consulta").Columns.Add(columna)
        Next
        Tables.Add("logotipo").Columns.Add("logo")
    End Sub
End Class
