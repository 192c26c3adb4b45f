Imports System.Reflection
Imports NPOI.SS.UserModel

Public Class ImportaTests
    Inherits PruebaBase

    ''' <summary>
    ''' This list is shared by the seed insert and by Productos, so both read the prod columns in
    ''' the same order, with nprod first.
    ''' </summary>
    Private Const Columnas = "nprod,idprod,descr,clase,precio,existencia,eximinim,eximaxim,unidad,imp,civa"

    Private Sub Articulos()
        ' 00123 has a leading zero, which must survive export as text. The second row has 0 tax
        ' and civa NO.
        Ejecutar("INSERT INTO prod (" & Columnas & ") VALUES (1,'00123','Refresco 600 ml','Bebidas',12.5,30,5,50,'PZA',16,'SI')," &
                 "(2,'750100','Pan blanco','Panaderia',38,10,2,20,'PZA',0,'NO')")
    End Sub

    ''' <summary>
    ''' In the file dialog that the program opens, the user goes to the file's folder, types its name and
    ''' clicks Abrir/Guardar (Mono's dialog starts in the last folder used, which may be gone).
    ''' </summary>
    Private Sub ElegirArchivo(ruta As String)
        ' AlDialogo receives the dialog's form. Its private owner field holds the FileDialog, and
        ' the file view, name box and open/save button are read from FileDialog's private fields
        ' by reflection.
        AlDialogo = Sub(forma)
                        Dim privado = BindingFlags.Instance Or BindingFlags.NonPublic
                        Dim dialogo = forma.GetType().GetField("owner", privado).GetValue(forma)
                        Dim campo = Function(nombre As String) GetType(FileDialog).GetField(nombre, privado).GetValue(dialogo)
                        ' The view is moved to the file's folder first, so the bare file name
                        ' typed next resolves there.
                        campo("mwfFileView").ChangeDirectory(Nothing, Path.GetDirectoryName(ruta))
                        CType(campo("fileNameComboBox"), ComboBox).Text = Path.GetFileName(ruta)
                        CType(campo("openSaveButton"), Button).PerformClick()
                    End Sub
    End Sub

    ''' <summary>
    ''' Each row becomes its values joined by |, in nprod order, so whole tables compare as string
    ''' arrays.
    ''' </summary>
    Private Function Productos() As String()
        Return Consultar("SELECT " & Columnas & " FROM prod ORDER BY nprod").Rows.Cast(Of DataRow)().
            Select(Function(f) String.Join("|", f.ItemArray)).ToArray()
    End Function

    <Test>
    Public Sub ExportaEncabezadosYCadaArticuloConSuCodigoComoTexto()
        Articulos()
        Dim ruta = Path.Combine(Carpeta, "articulos.xlsx")
        Formas.importa.Show()
        ElegirArchivo(ruta)
        ' Button1 exports, and the handler set by ElegirArchivo answers its dialog with ruta.
        Formas.importa.Button1.PerformClick()
        Assert.That(Mensajes, [Is].EqualTo({"Operacion Exitosa"}))
        Dim hoja = WorkbookFactory.Create(ruta).GetSheet("Hoja1")
        ' There are ten headers because nprod is not exported, so column 0 holds idprod.
        Assert.That(hoja.GetRow(0).Cells.Select(Function(c) c.StringCellValue),
                    [Is].EqualTo({"Id Producto", "Descripcion", "Clase", "Precio", "Existmin", "Existencia", "Exismaxima", "Unidad", "Impuesto", "Aplica I.V.A"}))
        Assert.That(hoja.LastRowNum, [Is].EqualTo(2))
        ' A String cell type shows the code was written as text, which keeps the leading zero of
        ' 00123.
        Assert.That(hoja.GetRow(1).GetCell(0).CellType, [Is].EqualTo(CellType.String))
        Assert.That(hoja.GetRow(1).GetCell(0).StringCellValue, [Is].EqualTo("00123"))
        Assert.That(hoja.GetRow(1).GetCell(1).StringCellValue, [Is].EqualTo("Refresco 600 ml"))
        Assert.That(hoja.GetRow(1).GetCell(3).NumericCellValue, [Is].EqualTo(12.5))
        Assert.That(hoja.GetRow(2).GetCell(0).StringCellValue, [Is].EqualTo("750100"))
        ' Only ten columns are written, so index 10 has no cell.
        Assert.That(hoja.GetRow(2).GetCell(10), [Is].Null)
    End Sub

    <Test>
    Public Sub ImportaActualizaElConocidoEInsertaElNuevoConElSiguienteNprod()
        Articulos()
        Dim ruta = Path.Combine(Carpeta, "cambios.xls")
        ' An .xls (HSSF) workbook is used, so the older format is read as well as the .xlsx that
        ' export writes.
        Dim libro As IWorkbook = New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim hoja = libro.CreateSheet("Hoja1")
        ' The sheet order is Precio, Existmin, Existencia, so 18.5, 4, 25 are stored as precio
        ' 18.5, eximinim 4 and existencia 25. Row 1 updates 00123, and rows 2 and 3 are new codes.
        Dim filas = {New Object() {"Id Producto", "Descripcion", "Clase", "Precio", "Existmin", "Existencia", "Exismaxima", "Unidad", "Impuesto", "Aplica I.V.A"},
                     New Object() {"00123", "Refresco 1 l", "Bebidas", 18.5, 4, 25, 60, "PZA", 16, "SI"},
                     New Object() {"0042", "Galletas", "Abarrotes", 9, 1, 12, 30, "PAQ", 16, "SI"},
                     New Object() {"0077", "Sal", Nothing, Nothing, Nothing, Nothing, Nothing, "PZA", Nothing, "NO"}}
        For f = 0 To 3
            Dim fila = hoja.CreateRow(f)
            For c = 0 To 9
                ' Nothing entries get no cell at all, which is how empty cells reach the import.
                If TypeOf filas(f)(c) Is String Then
                    fila.CreateCell(c).SetCellValue(CStr(filas(f)(c)))
                ElseIf filas(f)(c) IsNot Nothing Then
                    fila.CreateCell(c).SetCellValue(CDbl(filas(f)(c)))
                End If
            Next
        Next
        Using archivo = File.Create(ruta)
            libro.Write(archivo)
        End Using
        Formas.importa.Show()
        ' Tab 1 holds the import grid and Button2.
        Formas.importa.TabControl1.SelectedIndex = 1
        ElegirArchivo(ruta)
        ' Known code 00123 keeps nprod 1. The new codes 0042 and 0077 get 3 and 4, following the
        ' highest existing number, 2.
        Formas.importa.Button2.PerformClick()
        Assert.That(Mensajes, [Is].EqualTo({"Operacion Exitosa"}))
        ' The grid shows the file's three data rows, not the whole table.
        Assert.That(Formas.importa.DataGridView2.Rows.Count, [Is].EqualTo(3))
        ' Empty cells: an empty number is 0, an empty text stays empty.
        Assert.That(Productos(), [Is].EqualTo({"1|00123|Refresco 1 l|Bebidas|18.5|25|4|60|PZA|16|SI",
                                               "2|750100|Pan blanco|Panaderia|38|10|2|20|PZA|0|NO",
                                               "3|0042|Galletas|Abarrotes|9|12|1|30|PAQ|16|SI",
                                               "4|0077|Sal||0|0|0|0|PZA|0|NO"}))
    End Sub

    <Test>
    Public Sub ExportarEImportarLosMismosArticulosNoCambiaNada()
        Articulos()
        ' This snapshot is taken before the round trip; after exporting and re-importing the same
        ' file, every column must match it.
        Dim antes = Productos()
        Dim ruta = Path.Combine(Carpeta, "articulos.xlsx")
        Formas.importa.Show()
        ElegirArchivo(ruta)
        Formas.importa.Button1.PerformClick()
        Formas.importa.TabControl1.SelectedIndex = 1
        ' No new ElegirArchivo is set, so the same handler answers the import's dialog with the
        ' file just written.
        Formas.importa.Button2.PerformClick()
        Assert.That(Mensajes, [Is].EqualTo({"Operacion Exitosa", "Operacion Exitosa"}))
        Assert.That(Formas.importa.DataGridView2.Rows.Count, [Is].EqualTo(2))
        Assert.That(Productos(), [Is].EqualTo(antes))
    End Sub

    <Test>
    Public Sub CancelarLosDialogosOUnArchivoIlegibleNoExportaNiImportaNada()
        Articulos()
        Dim antes = Productos()
        Formas.importa.Show()
        ' No AlDialogo is set here, so the dialog ends with no file chosen. No message and no file
        ' result.
        Formas.importa.Button1.PerformClick()
        Assert.That(Mensajes, [Is].Empty)
        Assert.That(Directory.GetFiles(Carpeta, "*.xls*"), [Is].Empty)
        Formas.importa.TabControl1.SelectedIndex = 1
        Formas.importa.Button2.PerformClick()
        Assert.That(Mensajes, [Is].Empty)
        Dim roto = Path.Combine(Carpeta, "roto.xlsx")
        ' Plain text is saved under an .xlsx name, so the import hits a format error instead of
        ' reading rows.
        File.WriteAllText(roto, "no es un libro")
        ElegirArchivo(roto)
        Formas.importa.Button2.PerformClick()
        ' This is the only message: no success note follows the failure, and prod is left as
        ' before.
        Assert.That(Mensajes, [Is].EqualTo({"La tabla externa no tiene el formato esperado."}))
        Assert.That(Productos(), [Is].EqualTo(antes))
    End Sub
End Class
