' Looks up products by stock as the user types and prints the current result as a report. Each
' change to TextBox1 wraps the text in "%" wildcards and reruns a LIKE query on Form1.conexion,
' then rebinds the grid to a fresh DataSet. Button1 copies whatever rows the grid holds into the
' typed dataset's "consulta" table, adds one logo row from Form1.mlogo, and shows
' ProductStockReport modally with both tables as data sources.
Imports Microsoft.Reporting.WinForms
Imports System.Data.SQLite

Public Class ProductStockForm
    'variables consulta avanzada
    Dim conbpd As String 'buscar
    Dim seleccionpd As String 'buscar
    Dim combpd As New SQLiteCommand
    Dim adapbpd As New SQLiteDataAdapter
    Dim regbpd As New DataSet
    Dim ds As New ProductStockDataSet
    Sub busquedatr()
        ' One parameter matches both description and id, so "%ab%" returns products whose
        ' description or id contains "ab".
        conbpd = "SELECT idProd,descr,existencia,unidad FROM prod WHERE descr LIKE @seleccion OR idprod LIKE @seleccion"
        combpd = New SQLiteCommand(conbpd, Form1.conexion)
        combpd.CommandType = CommandType.Text
        combpd.Parameters.AddWithValue("@seleccion", seleccionpd)
        combpd.ExecuteNonQuery()
        adapbpd = New SQLiteDataAdapter(combpd)
        regbpd = New DataSet
        adapbpd.Fill(regbpd, "prod")
        ' Unbound first: Mono throws when the grid is rebound straight to a new DataSet (2nd keystroke).
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = regbpd
        DataGridView1.DataMember = "prod"
        ' Header texts are set by position and rely on the column order of the SELECT above.
        DataGridView1.Columns(0).HeaderText = "Id Producto"
        DataGridView1.Columns(1).HeaderText = "Descripcion"
        DataGridView1.Columns(2).HeaderText = "Existencia"
        DataGridView1.Columns(3).HeaderText = "Unidad"
    End Sub
    Private Sub ProductStockForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        seleccionpd = TextBox1.Text
        ' Typing "tor" searches "%tor%"; clearing the box searches "%%", which matches every row
        ' with a non-null description or id.
        seleccionpd = "%" + seleccionpd + "%"
        busquedatr()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Cells are read by position in SELECT order, so the report gets exactly the rows the
        ' latest filter left in the grid.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim registro As DataRow = ds.Tables("consulta").NewRow()
            registro("idprod") = DataGridView1.Rows(i).Cells(0).Value
            registro("descr") = DataGridView1.Rows(i).Cells(1).Value
            registro("exist") = DataGridView1.Rows(i).Cells(2).Value
            registro("unidad") = DataGridView1.Rows(i).Cells(3).Value
            ds.Tables("consulta").Rows.Add(registro)
        Next
        Dim rowlogotipo As DataRow
        ' The logo table receives a single row holding Form1.mlogo on each click.
        rowlogotipo = ds.Tables("logotipo").NewRow()
        rowlogotipo("logo") = Form1.mlogo
        ds.Tables("logotipo").Rows.Add(rowlogotipo)
        ' The names given to ReportDataSource are the names the local report uses to find its
        ' data.
        Dim sd As ReportDataSource = New ReportDataSource("consulta", ds.Tables("consulta"))
        Dim sd1 As ReportDataSource = New ReportDataSource("logotipo", ds.Tables("logotipo"))
        Dim reporte As New ProductStockReport()
        Dim timbre As String
        Dim fechahoy As String
        fechahoy = System.DateTime.Now.ToShortDateString
        ' Every slash in the short date becomes an underscore, so the display name, which the
        ' viewer also uses as the default export file name, holds no path separators.
        timbre = "CONSULTA DE EXISTENCIAS " + Replace(fechahoy, "/", "_")
        reporte.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        reporte.ReportViewer1.LocalReport.EnableExternalImages = True
        reporte.ReportViewer1.LocalReport.DataSources.Add(sd)
        reporte.ReportViewer1.LocalReport.DataSources.Add(sd1)
        reporte.ReportViewer1.LocalReport.DisplayName = timbre
        reporte.ReportViewer1.Refresh()
        ' ShowDialog blocks until the report window closes, and only then is it disposed.
        reporte.ShowDialog()
        reporte.Dispose()
        ' ds is never cleared, so a second click would append the same rows again; disabling the
        ' button keeps one print per form instance.
        Button1.Enabled = False
    End Sub
End Class
