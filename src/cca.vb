Imports System.Data.SQLite
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Corte por fecha: the caja rows (cash sessions) of a date range, and their report.
''' </summary>
Public Class cca
    ''' <summary>
    ''' fechap and fechap2 hold the short display dates for the report, while mfecha and mfecha2
    ''' hold the yyyy-MM-dd form that caja.fecha is stored in.
    ''' </summary>
    Dim fechap, fechap2, mfecha, mfecha2 As String
    Dim ds As New CashClosingDataSet
    Private Sub cca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fechap = Date.Now.ToShortDateString
        DateTimePicker1.Value = fechap
        fechap2 = Date.Now.ToShortDateString
        DateTimePicker2.Value = fechap2
    End Sub
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        mfecha = Format(DateTimePicker1.Value, "yyyy-MM-dd")
        fechap = DateTimePicker1.Value.ToShortDateString
    End Sub
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        mfecha2 = Format(DateTimePicker2.Value, "yyyy-MM-dd")
        fechap2 = DateTimePicker2.Value.ToShortDateString
    End Sub
    ''' <summary>
    ''' The range is entered in steps, as in cvenf: leaving the start picker opens the end picker,
    ''' and leaving the end picker turns on Consultar and Imprimir.
    ''' </summary>
    Private Sub DateTimePicker1_Leave(sender As Object, e As EventArgs) Handles DateTimePicker1.Leave
        ' Under Mono, showing or first clicking the form raises Leave while the picker is still the
        ' active control: only a move to another control counts.
        If ActiveControl Is DateTimePicker1 Then Exit Sub
        DateTimePicker2.Enabled = True
        DateTimePicker1.Enabled = False
    End Sub
    Private Sub DateTimePicker2_Leave(sender As Object, e As EventArgs) Handles DateTimePicker2.Leave
        If ActiveControl Is DateTimePicker2 Then Exit Sub
        DateTimePicker2.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' A session still Pendiente has no totalv or tscaja yet: they stay empty in the grid and the
    ''' report.
    ''' </summary>
    Private Function Moneda(valor As Object) As String
        If IsDBNull(valor) Then Return ""
        Return FormatCurrency(valor)
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim comando As New SQLiteCommand("SELECT * FROM caja WHERE fecha BETWEEN @fecha1 AND @fecha2 ORDER BY fidc", Form1.conexion)
        comando.Parameters.AddWithValue("@fecha1", mfecha)
        comando.Parameters.AddWithValue("@fecha2", mfecha2)
        Dim da As New SQLiteDataAdapter(comando)
        Dim dataset As New DataSet
        da.Fill(dataset, "caja")
        If dataset.Tables("caja").Rows.Count = 0 Then MsgBox("no existe")
        For Each fila As DataRow In dataset.Tables("caja").Rows
            Dim drw As DataRow = ds.Tables("consulta").NewRow
            drw("fidc") = fila("fidc")
            drw("fecha") = fila("fecha")
            drw("incaja") = fila("incaja")
            drw("tventa") = fila("totalv")
            drw("tscaja") = fila("tscaja")
            drw("fincaja") = fila("fincaja")
            drw("status") = fila("status")
            drw("idemp") = fila("idemp")
            ds.Tables("consulta").Rows.Add(drw)
            DataGridView1.Rows.Add(fila("fidc"), fila("fecha"), Moneda(fila("incaja")), Moneda(fila("totalv")), Moneda(fila("tscaja")), Moneda(fila("fincaja")), fila("status"), fila("idemp"))
        Next
        ' The logo and date rows are added even when nothing matches, so the report always has its
        ' header data.
        Dim drx As DataRow = ds.Tables("logotipo").NewRow
        drx("logo") = Form1.mlogo
        ds.Tables("logotipo").Rows.Add(drx)
        Dim drf As DataRow = ds.Tables("fechas").NewRow
        drf("fechai") = fechap
        drf("frchaf") = fechap2
        ds.Tables("fechas").Rows.Add(drf)
        Button1.Enabled = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' These source names must match the dataset names in repca.rdlc.
        Dim reporte As New ReportDataSource("consulta", ds.Tables("consulta"))
        Dim reportl As New ReportDataSource("logotipo", ds.Tables("logotipo"))
        Dim reportf As New ReportDataSource("fechas", ds.Tables("fechas"))
        Dim mf As New CashClosingReport
        Dim mtitulo As String = "CONSULTA DE CORTES DE CAJA " & Replace(Date.Now.ToShortDateString, "/", "_")
        mf.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        mf.ReportViewer1.LocalReport.EnableExternalImages = True
        mf.ReportViewer1.LocalReport.DataSources.Add(reporte)
        mf.ReportViewer1.LocalReport.DataSources.Add(reportl)
        mf.ReportViewer1.LocalReport.DataSources.Add(reportf)
        mf.ReportViewer1.LocalReport.DisplayName = mtitulo
        mf.ShowDialog()
        mf.Dispose()
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the report tables and the grid, resets both pickers to today, and reopens only the
    ''' start picker.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ds.Tables("consulta").Clear()
        ds.Tables("logotipo").Clear()
        ds.Tables("fechas").Clear()
        DateTimePicker1.Enabled = True
        fechap = Date.Now.ToShortDateString
        DateTimePicker1.Value = fechap
        fechap2 = Date.Now.ToShortDateString
        DateTimePicker2.Value = fechap2
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
