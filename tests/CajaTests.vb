''' <summary>
''' Exercises the cash screens: cajai for the opening count, ccaja for the closing count and scaja
''' for cash taken out. Counting picks a denomination in a combo and a quantity in a box; each row
''' adds denomination times quantity to a running total and removes that denomination from the
''' combo, and Button2 takes the current row back out. Saving writes a caja header and its dinero
''' rows, changes Form1.mcs and prints a ticket that Impreso reads back from the PDF folder. Closing
''' starts from a seeded pending caja row, adds up that day's scaja and venta rows and marks the row
''' Cerrada.
''' </summary>
Public Class CajaTests
    Inherits PruebaBase

    ''' <summary>
    ''' Dates are stored as yyyy-MM-dd text, so expected rows are built from today's date in that
    ''' form.
    ''' </summary>
    Private ReadOnly hoy As String = Date.Today.ToString("yyyy-MM-dd")

    ''' <summary>Form1 shown behind the licence check, printing on the PDF queue, as user ADMIN.</summary>
    Private Function Principal() As Form1
        ' The connection PruebaBase opened is closed here; the last test shows it is open again
        ' once Form1 is shown.
        Formas.Form1.conexion.Close()
        Formas.Form1.Show()
        ' mnomim "PDF" sends printing to the PDF queue that Impreso reads, and midemp is the idemp
        ' stored with each record.
        Formas.Form1.mnomim = "PDF"
        Formas.Form1.midemp = "ADMIN"
        ' Messages raised while Form1 loads are dropped so each test sees only its own.
        Mensajes.Clear()
        Return Formas.Form1
    End Function

    ''' <summary>Picks a denomination, leaves the box, types the quantity and leaves it.</summary>
    Private Sub Contar(forma As Form, denominacion As String, cantidad As String)
        ' Controls are found by name so the same helper serves both cajai and ccaja.
        Dim combo = CType(forma.Controls("ComboBox1"), ComboBox)
        combo.SelectedItem = denominacion
        Salir(combo)
        forma.Controls("TextBox3").Text = cantidad
        Salir(forma.Controls("TextBox3"))
    End Sub

    Private Function Filas(sql As String) As String()
        ' Joins each row's values with ';' so whole rows compare as strings, for example
        ' "1;0.5;4;Moneda".
        Return Consultar(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(";", r.ItemArray)).ToArray()
    End Function

    <Test>
    Public Sub CorteInicialGuardaCajaYDineroImprimeYLuegoMuestraLaSesionPendiente()
        Dim menu = Principal()
        Dim f = Formas.cajai
        f.MdiParent = menu
        f.Show()
        ' With no pending caja row the form says so and keeps Button4, the way into the closing
        ' screen, disabled.
        Assert.That(Mensajes, Does.Contain("No hay opoeraciones de caja pendientes"))
        Assert.That(f.Button4.Enabled, [Is].False)
        Contar(f, ".50 ", "4")
        ' The .50 row is filed as Moneda; 1000 is later stored as Billete.
        Assert.That(f.DataGridView1.Rows(0).Cells(1).Value, [Is].EqualTo("Moneda"))
        Contar(f, "100", "3")
        Contar(f, "1000", "1")
        ' Running total: 0.50×4 + 100×3 + 1000×1 = 2 + 300 + 1000 = 1302, shown as currency.
        Assert.That(f.TextBox4.Text, [Is].EqualTo("$1,302.00"))
        ' A counted denomination leaves the combo so it cannot be counted twice.
        Assert.That(f.ComboBox1.Items, Has.No.Member("100"))
        ' A click on the 100 row and Cancelar take it out again.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        Disparar(f.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 1))
        f.Button2.PerformClick()
        ' Cancelling row 1 removes its 300 and puts 100 back in the combo, as a Decimal.
        Assert.That(f.DataGridView1.Rows.Count, [Is].EqualTo(2))
        Assert.That(f.ComboBox1.Items, Has.Member(100D))
        Dim desde = DateTime.UtcNow.AddSeconds(-1)
        f.Button3.PerformClick()
        Assert.That(Mensajes, Does.Contain("Se Guardo Exitosamente"))
        ' After the cancel incaja is 2 + 1000 = 1002; the header is saved as fidc 1 with status
        ' Pendiente.
        Assert.That(Filas("SELECT fidc, fecha, incaja, fincaja, status, idemp FROM caja"), [Is].EqualTo({"1;" & hoy & ";1002;0;Pendiente;ADMIN"}))
        Assert.That(Filas("SELECT * FROM dinero"), [Is].EqualTo({"1;0.5;4;Moneda", "1;1000;1;Billete"}))
        ' mcs at 1 after saving is what makes Salir refuse in the last test.
        Assert.That(menu.mcs, [Is].EqualTo(1))
        Assert.That(f.TextBox2.Text, [Is].EqualTo("1"))
        Assert.That(f.Button3.Enabled Or f.ComboBox1.Enabled, [Is].False)
        Assert.That(f.Button4.Enabled, [Is].True)
        ' desde is taken a second early so a PDF written within the same second still counts.
        Assert.That(Impreso(desde, "Corte De Caja Inicial"), Does.Contain("Corte De Caja Inicial"), "no salio el ticket en PDF")

        ' Closing the form validates the emptied denomination box; the program must stay up.
        f.Close()
        Assert.That(menu.IsDisposed, [Is].False)
        ' mcs is cleared so the reopened form has to set it again from the pending row in the
        ' database.
        menu.mcs = 0
        f = Formas.cajai
        f.MdiParent = menu
        f.Show()
        ' Reopened with a caja pending, the form reloads its number, its 1002 total and both
        ' dinero rows, and locks counting so only Button4 is left.
        Assert.That(f.TextBox2.Text, [Is].EqualTo("1"))
        Assert.That(f.TextBox4.Text, [Is].EqualTo("$1,002.00"))
        Assert.That(f.DataGridView1.Rows.Count, [Is].EqualTo(2))
        Assert.That(menu.mcs, [Is].EqualTo(1))
        Assert.That({f.ComboBox1, f.ComboBox2, f.TextBox3, f.Button2, f.Button3}.Any(Function(c) c.Enabled), [Is].False)
        Assert.That(f.Button4.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub SalidaDeEfectivoGuardaConFolioSiguienteTambienTrasNuevo()
        Formas.Form1.midemp = "ADMIN"
        Dim s = Formas.scaja
        s.Show()
        ' Mono raises Leave on the active box as the form opens and after each message: no message.
        Salir(s.TextBox3)
        Assert.That(Mensajes, [Is].Empty)
        ' Tab out of the empty Motivo: one message, and the focus is back in it.
        s.SelectNextControl(s.TextBox3, True, True, True, True)
        Assert.That(Mensajes, [Is].EqualTo({"Este campo es Obligatorio"}))
        Assert.That(s.ActiveControl, [Is].SameAs(s.TextBox3))
        s.TextBox3.Text = "Pago de flete"
        s.TextBox4.Text = "F-1"
        s.TextBox5.Text = "120.50"
        ' The amount box is left before Button1, as a user tabbing out would do.
        Salir(s.TextBox5)
        s.Button1.PerformClick()
        ' Button1 saves and shows folio 1 on an empty scaja table.
        Assert.That(s.TextBox2.Text, [Is].EqualTo("1"))
        ' Button2 clears the form; the next save must take folio 2 rather than repeat 1.
        s.Button2.PerformClick()
        s.TextBox3.Text = "Garrafon"
        s.TextBox4.Text = "T-9"
        s.TextBox5.Text = "30"
        s.Button1.PerformClick()
        Assert.That(s.TextBox2.Text, [Is].EqualTo("2"))
        Assert.That(Mensajes, Has.No.Member("Error 001"))
        ' The amount 120.50 is stored as a number and reads back as 120.5.
        Assert.That(Filas("SELECT * FROM scaja"), [Is].EqualTo({"1;" & hoy & ";Pago de flete;F-1;120.5;ADMIN", "2;" & hoy & ";Garrafon;T-9;30;ADMIN"}))
    End Sub

    Private Function Forma(nombre As String) As Form
        ' Gets a default form instance by property name, so one test body can run against cajai
        ' and ccaja.
        Return CType(GetType(ventasbasic.My.MyProject.MyForms).GetProperty(nombre).GetValue(Formas()), Form)
    End Function

    ''' <summary>
    ''' The total sits in TextBox4 on cajai and TextBox7 on ccaja; the other control names are
    ''' shared.
    ''' </summary>
    <TestCase("cajai", "TextBox4")>
    <TestCase("ccaja", "TextBox7")>
    Public Sub CancelarQuitaLaFilaActualConSuTotalYSinFilasNoHaceNada(nombre As String, saldo As String)
        Dim f = Forma(nombre)
        f.Show()
        Contar(f, "100", "3")
        Contar(f, "20", "5")
        Dim rejilla = CType(f.Controls("DataGridView1"), DataGridView)
        Dim cancelar = CType(f.Controls("Button2"), Button)
        ' Row 0 (100×3 = 300) is current, so Cancelar leaves the 20×5 row and a total of 100.
        rejilla.CurrentCell = rejilla.Rows(0).Cells(0)
        cancelar.PerformClick()
        Assert.That(rejilla.Rows.Count, [Is].EqualTo(1))
        Assert.That(CDec(f.Controls(saldo).Text), [Is].EqualTo(100D))
        ' The second click removes the last row; the third, with no rows left, must change nothing
        ' and raise no error.
        cancelar.PerformClick()
        cancelar.PerformClick()
        Assert.That(rejilla.Rows.Count, [Is].EqualTo(0))
        Assert.That(CDec(f.Controls(saldo).Text), [Is].EqualTo(0D))
        Assert.That(CType(f.Controls("ComboBox1"), ComboBox).Items, Has.Member(100D).And.Member(20D))
    End Sub

    <TestCase("cajai", "TextBox4")>
    <TestCase("ccaja", "TextBox7")>
    Public Sub UnaDenominacionNoNumericaOEnBlancoNoAgregaNiTumbaLaForma(nombre As String, saldo As String)
        Dim f = Forma(nombre)
        f.Show()
        Contar(f, "100", "3")
        ' The denomination box is blank after the row: a quantity typed now adds nothing.
        f.Controls("TextBox3").Text = "2"
        Salir(f.Controls("TextBox3"))
        Dim combo = CType(f.Controls("ComboBox1"), ComboBox)
        ' A non-numeric denomination becomes "0" when the combo is left, and no row is added.
        combo.Text = "cien"
        Salir(combo)
        Assert.That(combo.Text, [Is].EqualTo("0"))
        Assert.That(CType(f.Controls("DataGridView1"), DataGridView).Rows.Count, [Is].EqualTo(1))
        ' The total is still 100×3 = 300.
        Assert.That(CDec(f.Controls(saldo).Text), [Is].EqualTo(300D))
    End Sub

    <Test>
    Public Sub CorteInicialSinEncabezadoGuardadoNoGuardaElDineroNiAbreLaSesion()
        ' The trigger aborts every insert into caja, so saving the header fails.
        Ejecutar("CREATE TRIGGER caja_llena BEFORE INSERT ON caja BEGIN SELECT RAISE(ABORT, 'disco lleno'); END")
        Dim menu = Principal()
        Dim f = Formas.cajai
        f.MdiParent = menu
        f.Show()
        Contar(f, "100", "3")
        f.Button3.PerformClick()
        ' With the header refused, no dinero row is written, mcs stays 0 and Button3 stays enabled
        ' for another try.
        Assert.That(Mensajes, Does.Contain("Error 001"))
        Assert.That(Consultar("SELECT * FROM dinero").Rows.Count, [Is].EqualTo(0))
        Assert.That(menu.mcs, [Is].EqualTo(0))
        Assert.That(f.Button3.Enabled, [Is].True)
    End Sub

    Private Function AbrirCierre(menu As Form1) As ccaja
        ' Seeds a pending caja 1 of 500 with one 500 Billete, so cajai opens in its pending state
        ' and Button4 leads to ccaja.
        Ejecutar("INSERT INTO caja (fidc, fecha, incaja, fincaja, status, idemp) VALUES (1, '" & hoy & "', 500, 0, 'Pendiente', 'ADMIN')")
        Ejecutar("INSERT INTO dinero VALUES (1, 500, 1, 'Billete')")
        Formas.cajai.MdiParent = menu
        Formas.cajai.Show()
        Formas.cajai.Button4.PerformClick()
        Return Formas.ccaja
    End Function

    <Test>
    Public Sub CierreDeCajaSumaSalidasYVentasDelDiaCierraLaSesionEImprime()
        Dim menu = Principal()
        ' Each table gets one row for today and one for an old date; only today's rows belong in
        ' the totals.
        Ejecutar("INSERT INTO scaja VALUES (1, '" & hoy & "', 'Flete', 'F-1', 120.5, 'ADMIN'), (2, '2020-01-01', 'Otro', 'X', 99, 'ADMIN')")
        Ejecutar("INSERT INTO venta VALUES (1, '" & hoy & "', 'ADMIN', 1000, 160, 1160), (2, '2020-01-01', 'ADMIN', 10, 1.6, 11.6)")
        Dim c = AbrirCierre(menu)
        Assert.That(c.Visible, [Is].True)
        ' ccaja shows caja 1, the opening 500, today's cash out 120.50 and today's sales 1160; the
        ' old rows (99 and 11.6) are left out.
        Assert.That({c.TextBox2.Text, c.TextBox4.Text, c.TextBox5.Text, c.TextBox6.Text}, [Is].EqualTo({"1", "$500.00", "$120.50", "$1,160.00"}))
        Contar(c, "1000", "2")
        Contar(c, "20", "5")
        ' Closing count: 1000×2 + 20×5 = 2100.
        Assert.That(c.TextBox7.Text, [Is].EqualTo("$2,100.00"))
        Dim desde = DateTime.UtcNow.AddSeconds(-1)
        c.Button3.PerformClick()
        Assert.That(Mensajes, Does.Contain("Operacion Exitosa"))
        ' The header receives the count, the day's sales and cash out, and status Cerrada.
        Assert.That(Filas("SELECT fidc, incaja, fincaja, totalv, tscaja, status FROM caja"), [Is].EqualTo({"1;500;2100;1160;120.5;Cerrada"}))
        ' The closing dinero rows are added under the same fidc after the opening one.
        Assert.That(Filas("SELECT * FROM dinero"), [Is].EqualTo({"1;500;1;Billete", "1;1000;2;Billete", "1;20;5;Billete"}))
        ' mcs back at 0 frees Salir.
        Assert.That(menu.mcs, [Is].EqualTo(0))
        Assert.That(c.Button3.Enabled, [Is].False)
        Assert.That(Impreso(desde, "Cierre De Caja"), Does.Contain("Cierre De Caja"), "no salio el ticket en PDF")
        c.Close()
        Assert.That(menu.IsDisposed, [Is].False)
    End Sub

    <Test>
    Public Sub CierreSinSalidasNiVentasAvisaYGuardaCeros()
        Dim c = AbrirCierre(Principal())
        ' With no cash out or sales for the day, both are announced and then saved as 0.
        Assert.That(Mensajes, Does.Contain("No se encontro Salida de efectivo de caja").And.Contain("No se encontro transacciones de venta"))
        Contar(c, "200", "1")
        c.Button3.PerformClick()
        Assert.That(Filas("SELECT fincaja, totalv, tscaja, status FROM caja"), [Is].EqualTo({"200;0;0;Cerrada"}))
    End Sub

    <Test>
    Public Sub SalirRehusaConSesionAbiertaYCierraTrasElCierre()
        Dim menu = Principal()
        menu.mcs = 1
        ' With mcs 1, Salir refuses, brings up cajai and leaves Form1 and its connection open.
        menu.SalirToolStripMenuItem.PerformClick()
        Assert.That(Mensajes, Does.Contain("Favor de hacer el cierre de caja "))
        Assert.That(Formas.cajai.Visible, [Is].True)
        Assert.That(menu.Visible, [Is].True)
        Assert.That(menu.conexion.State, [Is].EqualTo(ConnectionState.Open))
        menu.mcs = 0
        ' With mcs 0 it closes the connection and disposes Form1.
        menu.SalirToolStripMenuItem.PerformClick()
        Assert.That(Mensajes, Does.Contain("Cerrando y Desconectando el Sistema"))
        Assert.That(menu.conexion.State, [Is].EqualTo(ConnectionState.Closed))
        Assert.That(menu.IsDisposed, [Is].True)
    End Sub
End Class
