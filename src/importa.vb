' Shows the prod table of the SQLite database on Form1.conexion in DataGridView1, writes that grid
' to a new Excel workbook, and loads the sheet Hoja1 of a chosen workbook into DataGridView2 to
' update or add products. The Load handler sets r, which the export then uses as the last sheet
' row given text format. The import reads ten columns by position, in the same order the export
' writes them, so an exported file can be read back in. Each imported row is matched on idprod: a
' match is updated, otherwise a row is inserted with the next nprod.
Imports System.Data.SQLite
Public Class importa
    Dim conbpd As String
    Dim combpd As New SQLiteCommand
    Dim adapbpd As New SQLiteDataAdapter
    Dim regbpd As New DataSet
    ''' <summary>
    ''' Last sheet row given text format on export: grid rows plus one, because data starts on sheet
    ''' row 2; set once when the form loads.
    ''' </summary>
    Dim r As Integer
    ''' <summary>
    ''' Writes DataGridView1's header texts into row 1 and its cells from row 2 of a new workbook
    ''' through late-bound Excel automation, then saves the workbook at pth.
    ''' </summary>
    Sub exportaraexcel(ByVal bdgv As DataGridView, ByVal pth As String)
        Dim oexcel, obook, osheet As Object
        oexcel = CreateObject("Excel.Application") 'creando la instnacia para exportar los datos hacia excel
        obook = oexcel.Workbooks.Add 'agrega un libro
        osheet = obook.Worksheets(1) ' inserta una hoja nueva
        'se le da formato de texto a la columna del codigo, si no toma como numero
        'convirtiendon los ceros a la izquierda en doble 00
        obook.Sheets("Hoja1").range("a2:a" & r).numberformat = "@"
        ' ingresando los encabezados
        For i As Integer = 0 To DataGridView1.Columns.Count - 1
            ' Excel cells are 1-based, so grid column i goes to sheet column i + 1.
            osheet.Cells(1, i + 1).value = DataGridView1.Columns(i).HeaderText
        Next
        For i As Integer = 0 To DataGridView1.RowCount - 1 'numero de filas
            For j As Integer = 0 To DataGridView1.Columns.Count - 1 'numero de columnas
                ' Grid row i lands on sheet row i + 2, under the header row; for example the first
                ' grid row (i = 0) fills row 2, and the text format set above covers rows 2 to r.
                osheet.Cells(i + 2, j + 1).value = DataGridView1(j, i).Value 'Los datos
            Next
        Next
        ' Excel is quit even when saving fails.
        Try
            ' If SaveAs throws, the Finally block still runs, and the exception then leaves this
            ' method, so the caller's success message is not shown.
            obook.SaveAs(pth) 'Guarda el libro en la ruta seleccionada
        Finally
            osheet = Nothing 'borrar el objeto de la hoja
            obook = Nothing ' borrar el objeto del libro
            oexcel.Quit() 'salir
            oexcel = Nothing 'borrar el objeto
        End Try
    End Sub

    Private Sub importa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The column order here fixes the positions used by the header renaming below and by the
        ' import loop's Celda(I, 0) to Celda(I, 9).
        conbpd = "SELECT idProd,descr,clase,precio,eximinim,existencia,eximaxim,unidad,imp,civa FROM prod"
        combpd = New SQLiteCommand(conbpd, Form1.conexion)
        combpd.CommandType = CommandType.Text
        combpd.ExecuteNonQuery()
        adapbpd = New SQLiteDataAdapter(combpd)
        regbpd = New DataSet
        ' The rows go into a table named prod inside the DataSet, which DataMember then selects
        ' for binding.
        adapbpd.Fill(regbpd, "prod")
        DataGridView1.DataSource = regbpd
        DataGridView1.DataMember = "prod"
        ' Headers are renamed by index, so they depend on the column order of the SELECT above.
        DataGridView1.Columns(0).HeaderText = "Id Producto"
        DataGridView1.Columns(1).HeaderText = "Descripcion"
        DataGridView1.Columns(2).HeaderText = "Clase"
        DataGridView1.Columns(3).HeaderText = "Precio"
        DataGridView1.Columns(4).HeaderText = "Existmin"
        DataGridView1.Columns(5).HeaderText = "Existencia"
        DataGridView1.Columns(6).HeaderText = "Exismaxima"
        DataGridView1.Columns(7).HeaderText = "Unidad"
        DataGridView1.Columns(8).HeaderText = "Impuesto"
        DataGridView1.Columns(9).HeaderText = "Aplica I.V.A"
        ' Example: 12 grid rows give r = 13, so the export formats A2:A13, the rows the data
        ' occupies.
        r = DataGridView1.Rows.Count + 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim save As New SaveFileDialog
        ' The filter only suggests an extension; the chosen FileName is passed unchanged to
        ' SaveAs.
        save.Filter = "Excel 03 (*.xls)| *.xls|Excel 07 a 13 (*.xlsx)|*.xlsx"
        If save.ShowDialog = Windows.Forms.DialogResult.OK Then
            exportaraexcel(Me.DataGridView1, save.FileName)
            ' Reached only when the export returns without throwing.
            MsgBox("Operacion Exitosa", MsgBoxStyle.Information, "Informacion Del Sistema")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Per-row values of the import, kept at class level and overwritten for each sheet row before
    ''' the database is touched.
    ''' </summary>
    Dim midprod As String
    Dim mdescr As String
    Dim mclase As String
    Dim mprecio As Decimal
    Dim exmin As Decimal
    Dim mexist As Decimal
    Dim exmax As Decimal
    Dim munidad As String
    Dim mimp As Integer
    Dim mciva As String
    ''' <summary>
    ''' The value of a cell of DataGridView2; Nothing for a cell the sheet leaves empty (DBNull), so
    ''' an empty number is taken as 0.
    ''' </summary>
    Private Function Celda(fila As Integer, columna As Integer) As Object
        Dim valor As Object = Me.DataGridView2.Rows(fila).Cells(columna).Value
        Return If(IsDBNull(valor), Nothing, valor)
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim archivo As String = ""
        Dim dialogs As New Windows.Forms.OpenFileDialog
        dialogs.Title = "Seleccionar archivos"
        dialogs.Filter = "Excel 03 (*.xls)| *.xls|Excel 07 a 13 (*.xlsx)|*.xlsx"
        dialogs.Multiselect = False
        dialogs.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        If dialogs.ShowDialog = DialogResult.OK Then
            archivo = dialogs.FileName
        Else
            ' Cancelling the dialog leaves DataGridView2 and the database untouched.
            Exit Sub
        End If
        Try
            ' An .xls workbook is read as Excel 8.0; Excel 12.0 Xml reads only the newer .xlsx.
            Dim formato As String = If(LCase(IO.Path.GetExtension(archivo)) = ".xls", "Excel 8.0", "Excel 12.0;Xml")
            ' HDR=YES makes the sheet's first row the column names, so the header row written by
            ' the export is not read as a product.
            Dim cadena As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + archivo + ";Extended Properties=""" + formato + ";HDR=YES;IMEX=2"";"
            '    //Conexión con el libro de Excel
            Dim cn As New System.Data.OleDb.OleDbConnection(cadena)
            '       //Recordset para tomar los datos de las filas de la primera hoja de Excel
            Dim cmd As New OleDb.OleDbCommand("Select * From [Hoja1$]")
            Dim ds As New DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim dt As New DataTable
            cn.Open()
            cmd.Connection = cn
            da.SelectCommand = cmd
            da.Fill(ds)
            dt = ds.Tables(0)
            ' Clearing the columns first drops those left by a previous import before the new
            ' table is bound.
            Me.DataGridView2.Columns.Clear()
            Me.DataGridView2.DataSource = dt
            cn.Close()
        Catch ex As Exception
            ' Any failure opening or reading the workbook ends the handler here, before any
            ' product is written.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            Exit Sub
        End Try
        ' Each row is applied on its own; a failing UPDATE or INSERT shows a message and the loop
        ' goes on with the next row.
        For I As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Positions 0 to 9 follow the export's column order: idProd, descr, clase, precio,
            ' eximinim, existencia, eximaxim, unidad, imp, civa.
            midprod = Celda(I, 0)
            mdescr = Celda(I, 1)
            mclase = Celda(I, 2)
            mprecio = Celda(I, 3)
            exmin = Celda(I, 4)
            mexist = Celda(I, 5)
            exmax = Celda(I, 6)
            munidad = Celda(I, 7)
            mimp = Celda(I, 8)
            mciva = Celda(I, 9)
            'Prueba si existe 
            Dim strsql1 As String
            Dim comandosqlite1 As New SQLiteCommand
            strsql1 = "SELECT * FROM prod WHERE idprod = @idprod"
            comandosqlite1 = New SQLiteCommand(strsql1, Form1.conexion)
            comandosqlite1.Parameters.AddWithValue("@idprod", midprod)
            ' A row returned for this idprod means the product exists and is updated; otherwise it
            ' is inserted.
            Dim dr As SQLiteDataReader = comandosqlite1.ExecuteReader()
            If dr.Read() Then
                ' The reader is closed before the next command runs on the shared Form1.conexion.
                dr.Close()
                Try
                    ' Every column except nprod is replaced by the sheet's values; nprod keeps its
                    ' stored number.
                    Dim comando As New SQLiteCommand("UPDATE prod Set descr = @descr,clase = @clase,existencia = @existencia,eximinim = @eximinim,eximaxim = @eximaxim,precio = @precio,unidad = @unidad,civa = @civa,imp = @imp WHERE idprod = @idprod", Form1.conexion)
                    comando.Parameters.AddWithValue("@descr", mdescr)
                    comando.Parameters.AddWithValue("@clase", mclase)
                    comando.Parameters.AddWithValue("@existencia", mexist)
                    comando.Parameters.AddWithValue("@eximinim", exmin)
                    comando.Parameters.AddWithValue("@eximaxim", exmax)
                    comando.Parameters.AddWithValue("@precio", mprecio)
                    comando.Parameters.AddWithValue("@unidad", munidad)
                    comando.Parameters.AddWithValue("@civa", mciva)
                    comando.Parameters.AddWithValue("@imp", mimp)
                    comando.Parameters.AddWithValue("@idprod", midprod)
                    comando.ExecuteNonQuery()
                Catch ex As Exception
                    ' Update errors are reported without detail, and the loop continues.
                    MsgBox("ERROR 002")
                End Try
            Else
                'sentencia insert
                dr.Close()
                Dim strsql As String
                Dim adapterartic As New SQLiteDataAdapter
                Dim ds1 As New DataSet
                Dim numprod As Integer
                Dim num1 As Integer
                Dim regcount1 As Integer
                ' The whole table is read only to take nprod from the last row returned.
                strsql = "select * from prod"
                adapterartic = New SQLiteDataAdapter(strsql, Form1.conexion)
                ds1 = New System.Data.DataSet
                adapterartic.Fill(ds1, "prod")
                regcount1 = ds1.Tables("prod").Rows.Count
                ' Example: if the last row returned has nprod 7, the new product gets 8; an empty
                ' table starts at 1. The table is reread for each insert, so rows added earlier in
                ' this import are included.
                If regcount1 <> 0 Then
                    num1 = ds1.Tables("prod").Rows.Count - 1
                    numprod = ds1.Tables("prod").Rows(num1)("nprod")
                    numprod = numprod + 1
                Else
                    numprod = 1
                End If
                Try
                    Dim cmdcve1 As New SQLiteCommand("INSERT INTO prod (nprod,idprod,descr,clase,precio,existencia,eximinim,eximaxim,unidad,imp,civa)VALUES(@nprod,@idprod,@descr,@clase,@precio,@existencia,@eximinim,@eximaxim,@unidad,@imp,@civa)", Form1.conexion)
                    cmdcve1.Parameters.AddWithValue("@nprod", numprod)
                    cmdcve1.Parameters.AddWithValue("@idprod", midprod)
                    cmdcve1.Parameters.AddWithValue("@descr", mdescr)
                    cmdcve1.Parameters.AddWithValue("@clase", mclase)
                    cmdcve1.Parameters.AddWithValue("@precio", mprecio)
                    cmdcve1.Parameters.AddWithValue("@existencia", mexist)
                    cmdcve1.Parameters.AddWithValue("@eximinim", exmin)
                    cmdcve1.Parameters.AddWithValue("@eximaxim", exmax)
                    cmdcve1.Parameters.AddWithValue("@unidad", munidad)
                    cmdcve1.Parameters.AddWithValue("@imp", mimp)
                    cmdcve1.Parameters.AddWithValue("@civa", mciva)
                    cmdcve1.CommandType = CommandType.Text
                    cmdcve1.ExecuteNonQuery()
                Catch ex As Exception
                    ' The message carries the exception text for the failing row, and the import
                    ' continues with the next row.
                    MsgBox("No se guardo" & ex.Message, MsgBoxStyle.Information, "Mensaje del Sistema")
                End Try
            End If
        Next
        ' Shown after the loop, even when some rows failed.
        MsgBox("Operacion Exitosa", MsgBoxStyle.Information, "Informacion Del Sistema")
    End Sub
End Class
