' Stand-in for Microsoft Excel, which does not run here. importa reaches it late bound through
' CreateObject("Excel.Application") to export the products grid; only the members importa calls are
' here, with Excel's behaviour where importa relies on it: a new workbook has one sheet, Hoja1; a
' text written into a cell that is not formatted as text ("@") and reads as a number is stored as a
' number (so codes with leading zeros lose them); SaveAs writes a real .xls or .xlsx, chosen by the
' file's extension, through NPOI.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.SS.UserModel

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>
        ''' Quit does nothing in this stub, unlike Excel, where it closes the application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly hojas As New List(Of Worksheet) From {New Worksheet With {.Name = "Hoja1"}}

        ''' <summary>A sheet by its position (from 1) or by its name.</summary>
        Public Function Worksheets(indice As Object) As Worksheet
            If TypeOf indice Is String Then Return hojas.Single(Function(h) String.Equals(h.Name, indice, StringComparison.OrdinalIgnoreCase))
            Return hojas(CInt(indice) - 1)
        End Function

        Public Function Sheets(indice As Object) As Worksheet
            Return Worksheets(indice)
        End Function

        Public Sub SaveAs(Filename As Object)
            Dim libro As IWorkbook
            If Path.GetExtension(CStr(Filename)).ToLowerInvariant() = ".xls" Then
                libro = New NPOI.HSSF.UserModel.HSSFWorkbook()
            Else
                libro = New NPOI.XSSF.UserModel.XSSFWorkbook()
            End If
            Dim estilos As New Dictionary(Of String, ICellStyle)
            For Each hoja In hojas
                Dim destino = libro.CreateSheet(hoja.Name)
                For Each lugar In hoja.Valores.Keys.Union(hoja.Formatos.Keys).OrderBy(Function(l) l.Item1).ThenBy(Function(l) l.Item2)
                    Dim fila = If(destino.GetRow(lugar.Item1 - 1), destino.CreateRow(lugar.Item1 - 1))
                    Dim celda = fila.CreateCell(lugar.Item2 - 1)
                    Dim valor = hoja.Valor(lugar)
                    If TypeOf valor Is Double Then celda.SetCellValue(CDbl(valor))
                    If TypeOf valor Is Boolean Then celda.SetCellValue(CBool(valor))
                    If TypeOf valor Is String Then celda.SetCellValue(CStr(valor))
                    If hoja.Formatos.ContainsKey(lugar) Then
                        Dim formato = hoja.Formatos(lugar)
                        If Not estilos.ContainsKey(formato) Then
                            estilos(formato) = libro.CreateCellStyle()
                            estilos(formato).DataFormat = libro.CreateDataFormat().GetFormat(formato)
                        End If
                        celda.CellStyle = estilos(formato)
                    End If
                Next
            Next
            ' FileMode.Create overwrites an existing file without asking. Excel, with alerts on,
            ' asks before replacing a file.
            Using archivo As New FileStream(CStr(Filename), FileMode.Create, FileAccess.Write)
                libro.Write(archivo)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Public Property Name As String
        Friend ReadOnly Valores As New Dictionary(Of (Integer, Integer), Object)
        Friend ReadOnly Formatos As New Dictionary(Of (Integer, Integer), String)

        Public Function Cells(RowIndex As Object, ColumnIndex As Object) As Range
            Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
        End Function

        ''' <summary>A range in A1 notation, such as "a2:a51".</summary>
        Public Function Range(Cell1 As Object) As Range
            Dim esquinas = CStr(Cell1).ToUpperInvariant().Split(":"c).Select(AddressOf Posicion).ToList()
            Dim primera = esquinas.First(), ultima = esquinas.Last()
            Return New Range(Me, Math.Min(primera.Item1, ultima.Item1), Math.Min(primera.Item2, ultima.Item2),
                             Math.Max(primera.Item1, ultima.Item1), Math.Max(primera.Item2, ultima.Item2))
        End Function

        ''' <summary>"B12" is (12, 2): row, then column.</summary>
        Private Shared Function Posicion(direccion As String) As (Integer, Integer)
            Dim letras = direccion.TakeWhile(AddressOf Char.IsLetter).ToArray()
            Return (CInt(direccion.Substring(letras.Length)), letras.Aggregate(0, Function(n, letra) n * 26 + AscW(letra) - AscW("A"c) + 1))
        End Function

        Friend Function Valor(lugar As (Integer, Integer)) As Object
            Return If(Valores.ContainsKey(lugar), Valores(lugar), Nothing)
        End Function
    End Class

    Public Class Range
        Private ReadOnly hoja As Worksheet
        Private ReadOnly lugares As New List(Of (Integer, Integer))

        Friend Sub New(hoja As Worksheet, fila1 As Integer, columna1 As Integer, fila2 As Integer, columna2 As Integer)
            Me.hoja = hoja
            For fila = fila1 To fila2
                For columna = columna1 To columna2
                    lugares.Add((fila, columna))
                Next
            Next
        End Sub

        Public Property Value As Object
            Get
                ' Only the first cell's value is returned, even for a range of several cells.
                ' Excel returns a two-dimensional array for such a range.
                Return hoja.Valor(lugares(0))
            End Get
            Set(valor As Object)
                For Each lugar In lugares
                    Dim guardado As Object = Nothing
                    Select Case Convert.GetTypeCode(valor)
                        Case TypeCode.String
                            Dim numero As Double
                            Dim texto = hoja.Formatos.ContainsKey(lugar) AndAlso hoja.Formatos(lugar) = "@"
                            If Not texto AndAlso Double.TryParse(CStr(valor), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, numero) Then
                                guardado = numero
                            ElseIf CStr(valor) <> "" Then
                                guardado = valor
                            End If
                        Case TypeCode.Boolean
                            guardado = valor
                        Case TypeCode.SByte To TypeCode.Decimal
                            guardado = CDbl(valor)
                        Case TypeCode.Empty, TypeCode.DBNull
                        Case Else
                            ' Dates fall here and are stored as text. Excel stores a date as a
                            ' date serial number, so it stays a date in the saved sheet.
                            guardado = CStr(valor)
                    End Select
                    If guardado Is Nothing Then hoja.Valores.Remove(lugar) Else hoja.Valores(lugar) = guardado
                Next
            End Set
        End Property

        Public Property NumberFormat As Object
            Get
                Return If(hoja.Formatos.ContainsKey(lugares(0)), hoja.Formatos(lugares(0)), "General")
            End Get
            Set(formato As Object)
                For Each lugar In lugares
                    hoja.Formatos(lugar) = CStr(formato)
                Next
            End Set
        End Property
    End Class

End Namespace
