Imports Microsoft.Reporting.WinForms

''' <summary>
''' The consults (Ventas por Fecha, Faltantes, Existencias, Bajas, Corte por fecha): the rows each one
''' lists, and what its Imprimir hands the report window (the grids of the data sources that the
''' report definition declares).
''' </summary>
Public Class ReportesTests
    Inherits PruebaBase

    ''' <summary>
    ''' Returns the date n days from today as yyyy-MM-dd text, the form used in the inserts and
    ''' expected in the grids.
    ''' </summary>
    Private Shared Function Dia(n As Integer) As String
        Return Date.Today.AddDays(n).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' Convert.ToString turns DBNull and Nothing into empty text, which is why missing values show
    ''' as || in the expected rows.
    ''' </summary>
    Private Shared Function Filas(rejilla As DataGridView) As List(Of String)
        Return rejilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList()
    End Function

    ''' <summary>Picks the range as a user does (start date, leave, end date, leave), then Consultar.</summary>
    Private Sub PedirRango(forma As Form, desde As Integer, hasta As Integer)
        forma.Show()
        ' The controls are looked up by name at the top level, so every form passed in needs
        ' DateTimePicker1, DateTimePicker2 and Button1 there.
        Dim inicio = CType(forma.Controls("DateTimePicker1"), DateTimePicker), fin = CType(forma.Controls("DateTimePicker2"), DateTimePicker)
        inicio.Value = Date.Today.AddDays(desde)
        Salir(inicio)
        fin.Value = Date.Today.AddDays(hasta)
        Salir(fin)
        CType(forma.Controls("Button1"), Button).PerformClick()
    End Sub

    ''' <summary>Clicks Imprimir; returns the report window's grids by data set name (and any error text).</summary>
    Private Function Imprimir(boton As Button) As Dictionary(Of String, List(Of String))
        Dim informe As New Dictionary(Of String, List(Of String))
        ' The handler runs on the report window. The single ReportViewer's first child holds one
        ' grid per data set, named after that set, plus a control named error whose text is kept.
        AlDialogo = Sub(f)
                        Dim visor = f.Controls.OfType(Of ReportViewer)().Single()
                        For Each c As Control In visor.Controls(0).Controls
                            ' The keys come from the grid names, so the tests' key sets check
                            ' which data sets the report declares.
                            If TypeOf c Is DataGridView Then informe(c.Name) = Filas(CType(c, DataGridView))
                            If c.Name = "error" Then informe("error") = New List(Of String) From {c.Text}
                        Next
                    End Sub
        ' The dictionary is filled only while this click runs the dialog, and it is returned
        ' afterwards.
        boton.PerformClick()
        Return informe
    End Function

    <Test>
    Public Sub VentasPorFechaListaElRangoEImprime()
        ' mlogo is the value the logotipo data set must carry.
        Formas.Form1.mlogo = "logo.png"
        ' Sales are on days -20, -10, -5 and 0. The range -10..-5 must include both ends and leave
        ' out the other two.
        Ejecutar("INSERT INTO venta VALUES (1,'" & Dia(-20) & "','ANA',10,1.6,11.6), (2,'" & Dia(-10) & "','ANA',100,16,116), " &
                 "(3,'" & Dia(-5) & "','LUIS',50.5,8.08,58.58), (4,'" & Dia(0) & "','ANA',1,0.16,1.16)")
        Dim f = Formas.cvenf
        PedirRango(f, -10, -5)
        ' The grid shows amounts with two decimals, so 100 appears as 100.00.
        Dim esperadas = {"2|" & Dia(-10) & "|ANA|100.00|16.00|116.00", "3|" & Dia(-5) & "|LUIS|50.50|8.08|58.58"}
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo(esperadas))
        Dim informe = Imprimir(f.Button2)
        Assert.That(informe.Keys, [Is].EquivalentTo({"consulta", "logotipo", "fechas"}))
        Assert.That(informe("consulta"), [Is].EqualTo(esperadas))
        Assert.That(informe("logotipo"), [Is].EqualTo({"logo.png"}))
        ' fechas holds one row with the start and end dates in short-date form.
        Assert.That(informe("fechas"), [Is].EqualTo({Date.Today.AddDays(-10).ToShortDateString & "|" & Date.Today.AddDays(-5).ToShortDateString}))
        ' Limpiar, then a range with no sale: the message, an empty grid and an empty report table.
        f.Button3.PerformClick()
        PedirRango(f, -30, -25)
        Assert.That(Mensajes, [Is].EqualTo({"no existe"}))
        Assert.That(f.DataGridView1.Rows.Count, [Is].EqualTo(0))
        ' After an empty query, the report still declares consulta, but it has no rows.
        Assert.That(Imprimir(f.Button2)("consulta"), [Is].Empty)
    End Sub

    <Test>
    Public Sub FaltantesListaLosQueEstanEnOBajoElMinimoEImprime()
        ' Stock 2 and 5 against a minimum of 5 are listed and 9 is not, so stock equal to the
        ' minimum counts as a shortage.
        Ejecutar("INSERT INTO prod (idprod,descr,existencia,eximinim,unidad) VALUES ('P1','CLAVO',2,5,'KG'), ('P2','TUERCA',5,5,'PZA'), ('P3','TORNILLO',9,5,'PZA')")
        Dim f = Formas.ShortageForm
        f.Show()
        ' The grid is filled when the form is shown, without any button.
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo({"P1|CLAVO|2|5|KG", "P2|TUERCA|5|5|PZA"}))
        Dim informe = Imprimir(f.Button1)
        Assert.That(informe.Keys, [Is].EquivalentTo({"consulta", "logotipo"}))
        Assert.That(informe("consulta"), [Is].EqualTo({"P1|CLAVO|2|5|KG", "P2|TUERCA|5|5|PZA"}))
    End Sub

    <Test>
    Public Sub ExistenciasBuscaAlEscribirEImprimeLoEncontrado()
        Ejecutar("INSERT INTO prod (idprod,descr,existencia,unidad) VALUES ('P1','CLAVO',2,'KG'), ('P2','TUERCA',5,'PZA'), ('X3','TORNILLO',9,'PZA')")
        Dim f = Formas.ProductStockForm
        f.Show()
        ' Typing alone refreshes the grid. tor finds X3 only through its description and in
        ' different case. P finds P1 and P2 through their ids, so both columns are searched.
        f.TextBox1.Text = "tor"
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo({"X3|TORNILLO|9|PZA"}))
        f.TextBox1.Text = "P"
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo({"P1|CLAVO|2|KG", "P2|TUERCA|5|PZA"}))
        ' Imprimir sends what the grid currently holds, which is the last search's two rows.
        Dim informe = Imprimir(f.Button1)
        Assert.That(informe.Keys, [Is].EquivalentTo({"consulta", "logotipo"}))
        Assert.That(informe("consulta"), [Is].EqualTo({"P1|CLAVO|2|KG", "P2|TUERCA|5|PZA"}))
    End Sub

    <Test>
    Public Sub BajasPorFechaListaElRangoConLaDescripcionEImprime()
        Ejecutar("INSERT INTO prod (idprod,descr) VALUES ('P1','CLAVO'), ('P2','TUERCA')")
        ' Write-offs fall on days -9, -3 and -1. The range -9..-3 keeps the first two, each with
        ' its product description.
        Ejecutar("INSERT INTO binv VALUES (1,'" & Dia(-9) & "','P1',3,'ROTO','ANA'), (2,'" & Dia(-3) & "','P2',1.5,'CADUCO','LUIS'), (3,'" & Dia(-1) & "','P1',1,'ROTO','ANA')")
        Dim f = Formas.InventoryWriteOffQueryForm
        PedirRango(f, -9, -3)
        Dim esperadas = {"1|" & Dia(-9) & "|P1|CLAVO|3|ROTO|ANA", "2|" & Dia(-3) & "|P2|TUERCA|1.5|CADUCO|LUIS"}
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo(esperadas))
        Dim informe = Imprimir(f.Button2)
        Assert.That(informe.Keys, [Is].EquivalentTo({"consulta", "logotipo", "fechas"}))
        Assert.That(informe("consulta"), [Is].EqualTo(esperadas))
        Assert.That(informe("fechas"), [Is].EqualTo({Date.Today.AddDays(-9).ToShortDateString & "|" & Date.Today.AddDays(-3).ToShortDateString}))
    End Sub

    <Test>
    Public Sub BajasDeUnProductoBorradoNoTomanLaDescripcionDeOtro()
        Ejecutar("INSERT INTO prod (idprod,descr) VALUES ('P1','CLAVO')")
        ' P9 has no prod row, so its description must come out empty rather than CLAVO.
        Ejecutar("INSERT INTO binv VALUES (1,'" & Dia(-2) & "','P1',3,'ROTO','ANA'), (2,'" & Dia(-1) & "','P9',1,'CADUCO','LUIS')")
        Dim f = Formas.InventoryWriteOffQueryForm
        PedirRango(f, -2, -1)
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo({"1|" & Dia(-2) & "|P1|CLAVO|3|ROTO|ANA", "2|" & Dia(-1) & "|P9||1|CADUCO|LUIS"}))
    End Sub

    <Test>
    Public Sub CortePorFechaListaCerradasYPendientesEImprime()
        Formas.Form1.mlogo = "logo.png"
        ' There are closings on days -20 and -7 and a pending day on -2 with NULL amounts. The
        ' range -7..0 keeps the last two.
        Ejecutar("INSERT INTO caja VALUES (1,'" & Dia(-20) & "',100,100,0,0,'Cerrada','ANA'), (2,'" & Dia(-7) & "',500,1450.5,1000.5,50,'Cerrada','ANA'), " &
                 "(3,'" & Dia(-2) & "',300,0,NULL,NULL,'Pendiente','LUIS')")
        Dim f = Formas.cca
        PedirRango(f, -7, 0)
        ' The grid shows currency and puts fincaja last: 1450.5 becomes $1,450.50, the pending
        ' day's 0 becomes $0.00, and its NULL columns stay empty.
        Assert.That(Filas(f.DataGridView1), [Is].EqualTo({"2|" & Dia(-7) & "|$500.00|$1,000.50|$50.00|$1,450.50|Cerrada|ANA", "3|" & Dia(-2) & "|$300.00|||$0.00|Pendiente|LUIS"}))
        Dim informe = Imprimir(f.Button2)
        Assert.That(informe.Keys, [Is].EquivalentTo({"consulta", "logotipo", "fechas"}))
        ' The report receives the raw numbers, with no currency format: 1000.5, not $1,000.50.
        Assert.That(informe("consulta"), [Is].EqualTo({"2|" & Dia(-7) & "|500|1000.5|50|1450.5|Cerrada|ANA", "3|" & Dia(-2) & "|300|||0|Pendiente|LUIS"}))
        Assert.That(informe("logotipo"), [Is].EqualTo({"logo.png"}))
        Assert.That(informe("fechas"), [Is].EqualTo({Date.Today.AddDays(-7).ToShortDateString & "|" & Date.Today.ToShortDateString}))
        ' Button3 clears the form before the empty range is asked for.
        f.Button3.PerformClick()
        PedirRango(f, -30, -25)
        Assert.That(Mensajes, [Is].EqualTo({"no existe"}))
        Assert.That(f.DataGridView1.Rows.Count, [Is].EqualTo(0))
        Assert.That(Imprimir(f.Button2)("consulta"), [Is].Empty)
    End Sub
End Class
