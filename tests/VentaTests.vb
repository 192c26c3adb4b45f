''' <summary>
''' Drives the sale form, venta. Before each test, SetUp seeds two products, one with civa SI and
''' one with NO, and sets midemp and mnomim on Form1. Agregar types a product id, leaves the box,
''' and types the quantity only when TextBox9 became enabled. Totales compares the three total boxes
''' with FormatCurrency of the expected subtotal, I.V.A. and their sum. The tests cover saving, with
''' its effects on stock, the printed ticket and the cash closing, then removing lines and an
''' unknown id.
''' </summary>
Public Class VentaTests
    Inherits PruebaBase

    <SetUp>
    Public Sub Productos()
        Ejecutar("INSERT INTO prod (nprod,idprod,descr,precio,existencia,imp,civa) VALUES " &
                 "(1,'A1','Refresco',10,50,16,'SI'),(2,'B2','Tortilla',25.5,20,16,'NO')")
        ' midemp is stored on the saved sale and printed on the ticket.
        Formas.Form1.midemp = "ADMIN"
        Formas.Form1.mnomim = "PDF"
    End Sub

    Private Sub Agregar(id As String, cantidad As String)
        Dim v = Formas.venta
        v.TextBox3.Text = id
        Salir(v.TextBox3)
        ' An unknown id leaves TextBox9 disabled, so the quantity step is skipped.
        If v.TextBox9.Enabled Then
            v.TextBox9.Text = cantidad
            Salir(v.TextBox9)
        End If
    End Sub

    Private Sub Totales(subtotal As Decimal, iva As Decimal)
        Assert.That(Formas.venta.TextBox10.Text, [Is].EqualTo(FormatCurrency(subtotal)))
        Assert.That(Formas.venta.TextBox11.Text, [Is].EqualTo(FormatCurrency(iva)))
        ' The total is subtotal plus I.V.A., for example 81 + 4.80 = 85.80.
        Assert.That(Formas.venta.TextBox12.Text, [Is].EqualTo(FormatCurrency(subtotal + iva)))
    End Sub

    <Test>
    Public Sub VentaSeGuardaBajaExistenciasImprimeYLaCuentaElCierre()
        ' This is a pending cash opening for today by ADMIN, which the closing form reads at the
        ' end.
        Ejecutar("INSERT INTO caja (fidc,fecha,incaja,fincaja,status,idemp) VALUES (1,'" & Date.Today.ToString("yyyy-MM-dd") & "',100,0,'Pendiente','ADMIN')")
        Formas.venta.Show()
        ' Ticket number 1 is shown on an empty venta table, and Save stays off until a line is
        ' added.
        Assert.That(Formas.venta.TextBox2.Text, [Is].EqualTo("1"))
        Assert.That(Formas.venta.Button3.Enabled, [Is].False)
        Agregar("A1", "3")
        Agregar("B2", "2")
        ' I.V.A. only on the civa "SI" row: 30 × 16% = 4.80; Tortilla's 51.00 adds none.
        Totales(81, 4.8D)
        ' This is the start time passed to Impreso, set one second early so the print made by the
        ' click falls after it.
        Dim desde = DateTime.UtcNow.AddSeconds(-1)
        Formas.venta.Button3.PerformClick()

        Assert.That(Mensajes, Does.Contain("Se Guardo Exitosamente"))
        Dim fila = Consultar("SELECT * FROM venta").Rows.Cast(Of DataRow).Single()
        Assert.That(fila("fidv"), [Is].EqualTo(1))
        Assert.That(fila("fecha"), [Is].EqualTo(Date.Today.ToString("yyyy-MM-dd")))
        Assert.That(fila("idemp"), [Is].EqualTo("ADMIN"))
        Assert.That({CDec(fila("subtotal")), CDec(fila("iva")), CDec(fila("total"))}, [Is].EqualTo({81D, 4.8D, 85.8D}))
        ' Stock falls by the quantities sold: 50 − 3 = 47 and 20 − 2 = 18.
        Assert.That(Consultar("SELECT existencia FROM prod ORDER BY nprod").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))), [Is].EqualTo({47D, 18D}))
        Dim ticket = Impreso(desde, "Refresco")
        Assert.That(ticket, Does.Contain("Refresco").And.Contain("Tortilla").And.Contain("$85.80").And.Contain("ADMIN"))
        ' Cleared for the next sale, which gets ticket 2.
        Assert.That(Formas.venta.DataGridView1.Rows.Count, [Is].EqualTo(0))
        Assert.That(Formas.venta.TextBox2.Text, [Is].EqualTo("2"))
        Totales(0, 0)

        Formas.ccaja.Show()
        ' The closing form shows the day's sales, 85.80.
        Assert.That(Formas.ccaja.TextBox6.Text, [Is].EqualTo(FormatCurrency(85.8D)))
    End Sub

    <Test>
    Public Sub CancelarQuitaLaFilaPulsadaYSusImportes()
        Formas.venta.Show()
        Agregar("A1", "3")
        Agregar("B2", "2")
        ' Column 1 of row 0 selects the Refresco line, and Button2 removes it. That leaves B2 with
        ' a subtotal of 25.5 × 2 = 51 and no I.V.A.
        Disparar(Formas.venta.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
        Formas.venta.Button2.PerformClick()
        Assert.That(Formas.venta.DataGridView1.Rows.Count, [Is].EqualTo(1))
        Assert.That(Formas.venta.DataGridView1.Rows(0).Cells(0).Value, [Is].EqualTo("B2"))
        Totales(51, 0)
        ' Row 0 is now the Tortilla line. Removing it empties the sale and disables Save again.
        Disparar(Formas.venta.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
        Formas.venta.Button2.PerformClick()
        Totales(0, 0)
        Assert.That(Formas.venta.Button3.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub IdDesconocidoAvisaYNoAgrega()
        Formas.venta.Show()
        ' ZZ is not in prod, so a warning appears, no line is added and Save stays off.
        Agregar("ZZ", "1")
        Assert.That(Mensajes, Does.Contain("El Producto no esta registrado"))
        Assert.That(Formas.venta.TextBox9.Enabled, [Is].False)
        Assert.That(Formas.venta.DataGridView1.Rows.Count, [Is].EqualTo(0))
        Assert.That(Formas.venta.Button3.Enabled, [Is].False)
    End Sub
End Class
