' Lists products whose stock has fallen to or below their minimum and prints that list as a
' report. The query runs once when the form loads and fills the grid; Button1 copies the five grid
' columns into the typed dataset's "consulta" table, adds a logo row from Form1.mlogo, and shows
' MissingProductsReport modally. Button2 empties the loaded table before closing the form.
Imports Microsoft.Reporting.WinForms
Imports System.Data.SQLite

Public Class ShortageForm
    Dim regbpd As New DataSet
    Dim ds As New MissingProductsDataSet
    Private Sub ShortageForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conbpd As String
        Dim combpd As New SQLiteCommand
        Dim adapbpd As New SQLiteDataAdapter
        ' The comparison uses <=, so a product with stock 5 and minimum 5 is listed as short.
        conbpd = "SELECT idProd,descr,existencia,eximinim,unidad FROM prod WHERE existencia <= eximinim "
        combpd = New SQLiteCommand(conbpd, Form1.conexion)
        combpd.CommandType = CommandType.Text
        combpd.ExecuteNonQuery()
        ' The adapter is built from the SQL text and connection rather than from combpd, so Fill
        ' runs the query itself.
        adapbpd = New SQLiteDataAdapter(conbpd, Form1.conexion)
        regbpd = New DataSet
        adapbpd.Fill(regbpd, "prod")
        DataGridView1.DataSource = regbpd
        DataGridView1.DataMember = "prod"
        ' Headers follow the SELECT column order, with the minimum-stock column at index 3.
        DataGridView1.Columns(0).HeaderText = "Id Producto"
        DataGridView1.Columns(1).HeaderText = "Descripcion"
        DataGridView1.Columns(2).HeaderText = "Existencia"
        DataGridView1.Columns(3).HeaderText = "Existencia min"
        DataGridView1.Columns(4).HeaderText = "Unidad"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        regbpd.Tables("prod").Clear()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim registro As DataRow = ds.Tables("consulta").NewRow()
            registro("idprod") = DataGridView1.Rows(i).Cells(0).Value
            registro("descr") = DataGridView1.Rows(i).Cells(1).Value
            registro("exist") = DataGridView1.Rows(i).Cells(2).Value
            ' Index 3 is the minimum stock, so the unit moves to index 4 compared with the stock
            ' report.
            registro("exmin") = DataGridView1.Rows(i).Cells(3).Value
            registro("unidad") = DataGridView1.Rows(i).Cells(4).Value
            ds.Tables("consulta").Rows.Add(registro)
        Next
        Dim rowlogotipo As DataRow
        rowlogotipo = ds.Tables("logotipo").NewRow()
        rowlogotipo("logo") = Form1.mlogo
        ds.Tables("logotipo").Rows.Add(rowlogotipo)
        Dim sd As ReportDataSource = New ReportDataSource("consulta", ds.Tables("consulta"))
        Dim sd1 As ReportDataSource = New ReportDataSource("logotipo", ds.Tables("logotipo"))
        Dim reporte As New MissingProductsReport()
        Dim timbre As String
        Dim fechahoy As String
        fechahoy = System.DateTime.Now.ToShortDateString
        timbre = "CONSULTA DE FALTANTES " + Replace(fechahoy, "/", "_")
        reporte.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        reporte.ReportViewer1.LocalReport.EnableExternalImages = True
        reporte.ReportViewer1.LocalReport.DataSources.Add(sd)
        reporte.ReportViewer1.LocalReport.DataSources.Add(sd1)
        reporte.ReportViewer1.LocalReport.DisplayName = timbre
        reporte.ReportViewer1.Refresh()
        reporte.ShowDialog()
        reporte.Dispose()
        ' ds keeps its rows between clicks, so disabling the button stops a second print from
        ' duplicating them.
        Button1.Enabled = False
    End Sub
End Class
