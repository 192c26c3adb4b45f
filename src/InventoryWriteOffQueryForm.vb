''' <summary>
''' Lets the user choose a date range, lists inventory write-offs from the binv table within it, and
''' prints them as a local report. The pickers are used in order: leaving the first enables the
''' second, and leaving the second enables the query and report buttons. Button1 appends to the
''' form-level dataset ds one row per write-off with its product description, plus one logo row and
''' one date-range row, and mirrors the write-offs in the grid. Button2 passes those three tables to
''' the report viewer, and Button3 empties them and resets the pickers. Queries run on
''' Form1.conexion, which must already be open.
''' </summary>
Public Class InventoryWriteOffQueryForm
    ''' <summary>
    ''' fechap and fechap2 hold the chosen dates in short date form for the report header; mfecha
    ''' and mfecha2 hold the same dates as yyyy-MM-dd for the SQL filter.
    ''' </summary>
    Private fechap As String
    Private fechap2 As String
    Private mfecha As String
    Private mfecha2 As String
    ''' <summary>
    ''' ds outlives each click, so every query appends to its tables until Button3 clears them, and
    ''' Button2 reports whatever has built up.
    ''' </summary>
    Dim ds As New InventoryWriteOffDataSet
    ''' <summary>
    ''' Scratch fields, overwritten on each loop pass in Button1_Click.
    ''' </summary>
    Private fidbi As Integer
    Private fecha As String
    Private idprod As String
    Private descr As String
    Private cant As Decimal
    Private motivo As String
    Private idemp As String

    Private Sub InventoryWriteOffQueryForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        fechap = DateTime.Now.ToShortDateString()
        DateTimePicker1.Value = CDate(fechap)

        fechap2 = DateTime.Now.ToShortDateString()
        DateTimePicker2.Value = CDate(fechap2)
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' yyyy-MM-dd sorts as text in date order, so BETWEEN compares correctly against fecha
        ' values stored in that same form.
        mfecha = Format(CDate(Me.DateTimePicker1.Value.ToShortDateString), "yyyy-MM-dd")
        fechap = DateTimePicker1.Value.ToShortDateString()
    End Sub
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        mfecha2 = Format(CDate(Me.DateTimePicker2.Value.ToShortDateString), "yyyy-MM-dd")
        fechap2 = DateTimePicker2.Value.ToShortDateString()
    End Sub

    Private Sub DateTimePicker1_Leave(sender As Object, e As EventArgs) Handles DateTimePicker1.Leave
        ' Under Mono, showing or first clicking the form raises Leave while the picker is still the
        ' active control: only a move to another control counts.
        If ActiveControl Is DateTimePicker1 Then Exit Sub
        ' Locks the start date once the user moves on and opens the end date.
        DateTimePicker2.Enabled = True
        DateTimePicker1.Enabled = False
    End Sub

    Private Sub DateTimePicker2_Leave(sender As Object, e As EventArgs) Handles DateTimePicker2.Leave
        If ActiveControl Is DateTimePicker2 Then Exit Sub
        DateTimePicker2.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = True
    End Sub

    'CONSULTAR
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sql As String
        Dim comando As SQLite.SQLiteCommand
        Dim da As SQLite.SQLiteDataAdapter
        Dim ds2 As DataSet

        sql = "SELECT * FROM binv WHERE fecha BETWEEN @fechai AND @fechaf ORDER BY fidbi"

        comando = New SQLite.SQLiteCommand(sql, Form1.conexion)
        comando.Parameters.AddWithValue("@fechai", mfecha)
        comando.Parameters.AddWithValue("@fechaf", mfecha2)
        ' This reader only tests for at least one match; it is closed before the adapter runs the
        ' same command again to load every row.
        Dim dato = comando.ExecuteReader()

        If dato.Read() Then
            dato.Close()

            ds2 = New DataSet
            da = New SQLite.SQLiteDataAdapter(comando)
            da.Fill(ds2, "binv")

            ' Each binv row, in fidbi order, causes one prod lookup, one consulta row and one grid
            ' row.
            For a As Integer = 0 To ds2.Tables("binv").Rows.Count - 1

                fidbi = CInt(ds2.Tables("binv").Rows(a).Item("fidbi"))
                fecha = CStr(ds2.Tables("binv").Rows(a).Item("fecha"))
                idprod = CStr(ds2.Tables("binv").Rows(a).Item("idprod"))
                cant = CDec(ds2.Tables("binv").Rows(a).Item("cant"))
                motivo = CStr(ds2.Tables("binv").Rows(a).Item("motivo"))
                idemp = CStr(ds2.Tables("binv").Rows(a).Item("idemp"))

                Dim sql2 As String
                Dim comando2 As SQLite.SQLiteCommand
                Dim da2 As SQLite.SQLiteDataAdapter
                Dim ds3 As DataSet

                sql2 = "SELECT * FROM prod WHERE idprod = @idprod"

                comando2 = New SQLite.SQLiteCommand(sql2, Form1.conexion)
                comando2.Parameters.AddWithValue("@idprod", idprod)
                Dim dato2 = comando2.ExecuteReader()

                ' When no product matches, the row gets an empty descr.
                If dato2.Read() Then
                    dato2.Close()

                    da2 = New SQLite.SQLiteDataAdapter(comando2)
                    ds3 = New DataSet
                    da2.Fill(ds3, "prod")

                    ' If several prod rows share the idprod, the last wins: with two matches,
                    ' consulta2 is 1.
                    Dim consulta2 As Integer = ds3.Tables("prod").Rows.Count - 1
                    descr = CStr(ds3.Tables("prod").Rows(consulta2).Item("descr"))
                Else
                    dato2.Close()
                    descr = ""
                End If

                Dim registrosprod As DataRow
                ' The table and column names must match the dataset and the names passed to the
                ' report in Button2_Click.
                registrosprod = ds.Tables("consulta").NewRow
                registrosprod("fidbi") = fidbi
                registrosprod("fecha") = fecha
                registrosprod("idprod") = idprod
                registrosprod("descr") = descr
                registrosprod("cant") = cant
                registrosprod("motivo") = motivo
                registrosprod("idemp") = idemp

                ds.Tables("consulta").Rows.Add(registrosprod)

                ' The arguments must follow the grid's column order.
                DataGridView1.Rows.Add(fidbi, fecha, idprod, descr, cant, motivo, idemp)

            Next

        Else
            dato.Close()
            MsgBox("no existe")

        End If

        ' These rows are added even when nothing matched, so each click adds exactly one logo row
        ' and one date-range row.
        Dim registroslogo As DataRow
        registroslogo = ds.Tables("logotipo").NewRow
        registroslogo("logo") = Form1.mlogo
        ds.Tables("logotipo").Rows.Add(registroslogo)

        Dim registrosfechas As DataRow
        registrosfechas = ds.Tables("fechas").NewRow
        registrosfechas("fechai") = fechap
        registrosfechas("fechaf") = fechap2
        ds.Tables("fechas").Rows.Add(registrosfechas)

        ' Button1 is enabled again only when DateTimePicker2 next loses focus.
        Button1.Enabled = False

    End Sub


    'REPORTE
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Each first argument must match a dataset name in the report definition, or the report
        ' finds no data.
        Dim mreport As New Microsoft.Reporting.WinForms.ReportDataSource("consulta", ds.Tables("consulta"))
        Dim mreportlogo As New Microsoft.Reporting.WinForms.ReportDataSource("logotipo", ds.Tables("logotipo"))
        Dim mreportfechas As New Microsoft.Reporting.WinForms.ReportDataSource("fechas", ds.Tables("fechas"))
        Dim mreportes As New InventoryWriteOffReport

        Dim fechahoy As String = DateTime.Now.ToShortDateString
        ' The short date follows the current culture; every "/" in it becomes "_" in the display
        ' name.
        Dim fechanombre As String = Replace(fechahoy, "/", "_")

        Dim nombre As String = "CONSULTA BAJAS DE INVENTARIO " & fechanombre

        mreportes.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        mreportes.ReportViewer1.LocalReport.EnableExternalImages = True
        mreportes.ReportViewer1.LocalReport.DataSources.Add(mreport)
        mreportes.ReportViewer1.LocalReport.DataSources.Add(mreportlogo)
        mreportes.ReportViewer1.LocalReport.DataSources.Add(mreportfechas)
        mreportes.ReportViewer1.LocalReport.DisplayName = nombre


        mreportes.ReportViewer1.Refresh()
        ' ShowDialog blocks until the viewer closes, and only then is it disposed.
        mreportes.ShowDialog()
        mreportes.Dispose()

        Button2.Enabled = False

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Emptying ds here stops the next query from stacking onto earlier results.
        ds.Tables("consulta").Clear()
        ds.Tables("logotipo").Clear()
        ds.Tables("fechas").Clear()

        ' Only the start picker is re-enabled, restarting the picker sequence; assigning new
        ' values below raises ValueChanged when they differ, refreshing mfecha and mfecha2.
        DateTimePicker1.Enabled = True


        fechap = DateTime.Now.ToShortDateString()
        DateTimePicker1.Value = CDate(fechap)


        fechap2 = DateTime.Now.ToShortDateString()
        DateTimePicker2.Value = CDate(fechap2)


        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

End Class
