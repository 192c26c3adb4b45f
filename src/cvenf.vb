' Lists the sales recorded between two chosen dates and prints them as a report. The pickers keep
' each date in two forms: yyyy-MM-dd text for the SQL filter and short-date text shown on the
' report. Leaving the first picker unlocks the second, and leaving the second unlocks query and
' print. The query fills the grid and the three tables of a shared SalesDataSet, which the print
' step hands to a report viewer. Reset empties those tables and the grid so a new range can be
' run.
Imports System.Data.SQLite
Imports Microsoft.Reporting.WinForms
Public Class cvenf
    ''' <summary>
    ''' fechap and fechap2 hold the short-date text for the report's fechas table; mfecha and
    ''' mfecha2 hold the yyyy-MM-dd text passed as query parameters.
    ''' </summary>
    Dim fechap, fechap2, mfecha, mfecha2 As String
    ''' <summary>
    ''' Shared by query, print and reset: rows stay in its tables until Button3 clears them.
    ''' </summary>
    Dim ds As New SalesDataSet
    Dim fidv As Integer
    Dim mfechav, idemp As String
    Dim subt, iva, total As Decimal
    Private Sub cvenf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fechap = Date.Now.ToShortDateString
        DateTimePicker1.Value = fechap
        fechap2 = Date.Now.ToShortDateString
        DateTimePicker2.Value = fechap2
    End Sub
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' yyyy-MM-dd text sorts in calendar order, so the BETWEEN in Button1 acts as a date range
        ' only if venta.fecha is stored in that same format.
        mfecha = Format(CDate(DateTimePicker1.Value.ToShortDateString), "yyyy-MM-dd")
        fechap = DateTimePicker1.Value.ToShortDateString
    End Sub
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        mfecha2 = Format(CDate(DateTimePicker2.Value.ToShortDateString), "yyyy-MM-dd")
        fechap2 = DateTimePicker2.Value.ToShortDateString
    End Sub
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
        ' Query and print become clickable only after both dates have been chosen, first then
        ' second.
        Button1.Enabled = True
        Button2.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim comando As New SQLiteCommand
        Dim dr As SQLiteDataReader
        Dim da As New SQLiteDataAdapter
        Dim dataset As New DataSet
        Dim consulta As String
        Dim drx As DataRow


        consulta = "SELECT * FROM venta WHERE fecha BETWEEN @fecha1 AND @fecha2 ORDER BY fidv"
        comando = New SQLiteCommand(consulta, Form1.conexion)
        comando.Parameters.AddWithValue("@fecha1", mfecha)
        comando.Parameters.AddWithValue("@fecha2", mfecha2)
        ' This reader only tests whether any row matches. It is closed before the adapter runs the
        ' same query again, because the rows are then loaded through Fill.
        dr = comando.ExecuteReader()
        If dr.Read() Then
            dr.Close()
            dataset = New DataSet
            da = New SQLiteDataAdapter(consulta, Form1.conexion)
            da.SelectCommand.Parameters.AddWithValue("@fecha1", mfecha)
            da.SelectCommand.Parameters.AddWithValue("@fecha2", mfecha2)
            da.Fill(dataset, "venta")
            Dim mrf As Integer = 0
            For mrf = 0 To dataset.Tables("venta").Rows.Count - 1
                fidv = dataset.Tables("venta").Rows(mrf)("fidv")
                mfechav = dataset.Tables("venta").Rows(mrf)("fecha")
                idemp = dataset.Tables("venta").Rows(mrf)("idemp")
                subt = FormatCurrency(dataset.Tables("venta").Rows(mrf)("subtotal"))
                iva = FormatCurrency(dataset.Tables("venta").Rows(mrf)("iva"))
                total = FormatCurrency(dataset.Tables("venta").Rows(mrf)("total"))


                Dim drw As DataRow = ds.Tables("consulta").NewRow
                drw("fidv") = fidv
                drw("fecha") = mfechav
                drw("idemp") = idemp
                drw("subtotal") = FormatNumber(subt)
                drw("iva") = FormatNumber(iva)
                drw("total") = FormatNumber(total)
                ds.Tables("consulta").Rows.Add(drw)
                DataGridView1.Rows.Add(fidv, mfechav, idemp, subt, iva, total)
            Next


        Else
            dr.Close()
            MsgBox("no existe")
        End If
        ' The logo and date-range rows are added even when no sale matched, so the report still
        ' gets its header data.
        drx = ds.Tables("logotipo").NewRow
        drx("logo") = Form1.mlogo
        ds.Tables("logotipo").Rows.Add(drx)

        Dim drf As DataRow = ds.Tables("fechas").NewRow
        drf("fechai") = fechap
        drf("fechaf") = fechap2
        ds.Tables("fechas").Rows.Add(drf)
        ' Disabled so a second click cannot append the same sales again; another query needs
        ' Button3 and then leaving both pickers.
        Button1.Enabled = False

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The name given to each ReportDataSource must match the dataset name that the report
        ' definition expects.
        Dim reporte As New Microsoft.Reporting.WinForms.ReportDataSource("consulta", ds.Tables("consulta"))
        Dim reportl As New Microsoft.Reporting.WinForms.ReportDataSource("logotipo", ds.Tables("logotipo"))
        Dim reportf As New Microsoft.Reporting.WinForms.ReportDataSource("fechas", ds.Tables("fechas"))
        Dim mfecha, mtitulo As String
        Dim mf As New SalesByDateReportForm
        mfecha = Date.Now.ToShortDateString
        ' DisplayName is the default name for exported files, so the slashes in the date are
        ' replaced.
        mtitulo = "CONSULTA POR FECHA " & Replace(mfecha, "/", "_")

        mf.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        mf.ReportViewer1.LocalReport.EnableExternalImages = True
        mf.ReportViewer1.LocalReport.DataSources.Add(reporte)
        mf.ReportViewer1.LocalReport.DataSources.Add(reportl)
        mf.ReportViewer1.LocalReport.DataSources.Add(reportf)
        mf.ReportViewer1.LocalReport.DisplayName = mtitulo
        mf.ReportViewer1.Refresh()
        mf.ShowDialog()
        mf.Dispose()
        Button2.Enabled = False

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the shared tables and the grid, then restarts the picker sequence at the first date.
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

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
