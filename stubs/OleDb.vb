' Stand-in for the ACE OLE DB driver (Provider=Microsoft.ACE.OLEDB.12.0), which does not exist here;
' Mono's own System.Data.OleDb throws, and these classes of the same names take its place. importa
' reads a workbook through it; only the members importa calls are here. Fill reads, through NPOI,
' the sheet named in "Select * From [Hoja1$]" of the workbook given by "Data Source=", as HDR=YES
' reads it: the first row gives the column names (F1, F2, ... where blank), the rows below are the
' data. A column whose cells are all numbers is Double, any other String (a number in it as its
' text); a blank cell is DBNull, a blank row is left out. As with the driver, Open refuses a workbook
' whose format the Extended Properties don't name: "Excel 12.0 Xml" opens only .xlsx (a zip),
' "Excel 8.0" only the older .xls.
Imports System.IO
Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Public Property State As ConnectionState = ConnectionState.Closed

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property DataSource As String
            Get
                Return Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            End Get
        End Property

        Public Sub Open()
            If Not File.Exists(DataSource) Then Throw New FileNotFoundException("No se puede encontrar el archivo '" & DataSource & "'.", DataSource)
            Dim cabecera(1) As Byte
            Using archivo = File.OpenRead(DataSource)
                archivo.Read(cabecera, 0, 2)
            End Using
            Dim zip = cabecera(0) = AscW("P"c) AndAlso cabecera(1) = AscW("K"c)
            If zip <> (ConnectionString.IndexOf("Xml", StringComparison.OrdinalIgnoreCase) >= 0) Then Throw New InvalidOperationException("La tabla externa no tiene el formato esperado.")
            State = ConnectionState.Open
        End Sub

        Public Sub Close()
            State = ConnectionState.Closed
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(dataSet As DataSet) As Integer
            Dim nombre = Regex.Match(SelectCommand.CommandText, "\[(.*)\$\]").Groups(1).Value
            Dim libro As IWorkbook
            Using archivo As New FileStream(SelectCommand.Connection.DataSource, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                libro = WorkbookFactory.Create(archivo)
            End Using
            Dim hoja = libro.GetSheet(nombre)
            If hoja Is Nothing Then Throw New InvalidOperationException("El motor de base de datos Microsoft Access no pudo encontrar el objeto '" & nombre & "$'.")
            Dim filas = Enumerable.Range(hoja.FirstRowNum, hoja.LastRowNum - hoja.FirstRowNum + 1).Select(Function(n) hoja.GetRow(n)).ToList()
            Dim columnas = filas.Max(Function(f) If(f Is Nothing, 0, CInt(f.LastCellNum)))
            Dim valores = filas.Skip(1).Select(Function(f) Enumerable.Range(0, columnas).Select(Function(c) Valor(f?.GetCell(c))).ToArray()) _
                .Where(Function(v) v.Any(Function(x) x IsNot DBNull.Value)).ToList()
            Dim tabla = dataSet.Tables.Add("Table")
            For c = 0 To columnas - 1
                Dim columna = c
                Dim encabezado = Valor(filas(0)?.GetCell(c))
                Dim numerica = valores.All(Function(v) v(columna) Is DBNull.Value OrElse TypeOf v(columna) Is Double)
                tabla.Columns.Add(If(encabezado Is DBNull.Value, "F" & (c + 1), CStr(encabezado)), If(numerica, GetType(Double), GetType(String)))
            Next
            For Each v In valores
                tabla.Rows.Add(v)
            Next
            Return valores.Count
        End Function

        Private Shared Function Valor(celda As ICell) As Object
            If celda Is Nothing Then Return DBNull.Value
            Dim tipo = If(celda.CellType = CellType.Formula, celda.CachedFormulaResultType, celda.CellType)
            If tipo = CellType.Numeric Then Return celda.NumericCellValue
            If tipo = CellType.String AndAlso celda.StringCellValue <> "" Then Return celda.StringCellValue
            Return DBNull.Value
        End Function
    End Class

End Namespace
