''' <summary>
''' Report data of Faltantes (ShortageForm), read by MissingProductsReport.
''' </summary>
Public Class MissingProductsDataSet
    Inherits DataSet

    Public Sub New()
        DataSetName = "cfp"
        Tables.Add("consulta")
        For Each columna As String In {"idprod", "descr", "exist", "exmin", "unidad"}
            Tables("consulta").Columns.Add(columna)
        Next
        Tables.Add("logotipo").Columns.Add("logo")
    End Sub
End Class
