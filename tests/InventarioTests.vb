''' <summary>
''' Exercises the stock entry form (ainv) and the write-off form (binv) against one product, P1,
''' with stock 10 and minimum 2; the SetUp inserts it before each test. Each form looks up the
''' product when its id box is left, and its Button1 saves the movement. Existencia reads the stored
''' stock back for checking. Write-offs are then listed through InventoryWriteOffQueryForm, which is
''' filled from the same binv rows.
''' </summary>
Public Class InventarioTests
    Inherits PruebaBase

    Private Function Existencia() As Decimal
        Return CDec(Consultar("SELECT existencia FROM prod WHERE idprod = 'P1'").Rows(0)(0))
    End Function

    <SetUp>
    Public Sub Producto()
        Ejecutar("INSERT INTO prod (nprod,idprod,descr,existencia,eximinim,unidad) VALUES (1,'P1','TORNILLO',10,2,'PZA')")
    End Sub

    <Test>
    Public Sub AltaSubeLaExistencia()
        Dim altas = Formas.ainv
        altas.Show()
        altas.TextBox1.Text = "P1"
        Salir(altas.TextBox1)
        Assert.That(altas.TextBox2.Text, [Is].EqualTo("TORNILLO"))
        Assert.That(altas.TextBox3.Text, [Is].EqualTo("10"))
        ' A fractional quantity is entered: 10 + 2.5 = 12.5, and that value is both stored and
        ' shown.
        altas.TextBox4.Text = "2.5"
        altas.Button1.PerformClick()
        Assert.That(Mensajes, [Is].EqualTo({"Se Guardo Exitosamente"}))
        Assert.That(Existencia(), [Is].EqualTo(12.5D))
        Assert.That(altas.TextBox3.Text, [Is].EqualTo("12.5"))
    End Sub

    <Test>
    Public Sub BajaBajaLaExistenciaYLaConsultaDeBajasLaLista()
        ' midemp is the user recorded on each write-off, and it shows as ADMIN in the listing.
        Formas.Form1.midemp = "ADMIN"
        Dim bajas = Formas.binv
        bajas.Show()
        bajas.TextBox3.Text = "P1"
        Salir(bajas.TextBox3)
        Assert.That(bajas.TextBox4.Text, [Is].EqualTo("TORNILLO"))
        ' Two write-offs, of 3 and then 1, take the stock from 10 to 7 to 6.
        For Each cantidad In {"3", "1"}
            bajas.TextBox6.Text = cantidad
            bajas.TextBox7.Text = "DAÑADO"
            bajas.Button1.PerformClick()
        Next
        Assert.That(Mensajes, [Is].EqualTo({"Se Guardo Exitosamente", "Se Guardo Exitosamente"}))
        Assert.That(Existencia(), [Is].EqualTo(6D))
        Assert.That(bajas.TextBox5.Text, [Is].EqualTo("6"))
        Assert.That(bajas.TextBox2.Text, [Is].EqualTo("2"))

        Dim consulta = Formas.InventoryWriteOffQueryForm
        consulta.Show()
        ' Both pickers keep their initial value, today, and leaving each one sets the range before
        ' Button1 runs the query.
        Salir(consulta.DateTimePicker1)
        Salir(consulta.DateTimePicker2)
        consulta.Button1.PerformClick()
        Dim fila = consulta.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value))
        ' The first row is the 3-unit write-off, dated today as yyyy-MM-dd, with the description
        ' joined from prod and the user taken from midemp.
        Assert.That(fila, [Is].EqualTo({"1", Date.Today.ToString("yyyy-MM-dd"), "P1", "TORNILLO", "3", "DAÑADO", "ADMIN"}))
        ' The second row carries number 2, because write-offs are numbered in the order they are
        ' saved.
        Assert.That(consulta.DataGridView1.Rows(1).Cells(0).Value, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub SinProductoOCantidadNoGuardaNada()
        Dim bajas = Formas.binv
        Dim altas = Formas.ainv
        bajas.Show()
        altas.Show()
        bajas.TextBox6.Text = "3"
        bajas.TextBox7.Text = "DAÑADO"
        ' The quantity and reason are typed before the unknown id X9. Both forms still refuse to
        ' save and disable their Save buttons.
        bajas.TextBox3.Text = "X9"
        Salir(bajas.TextBox3)
        bajas.Button1.PerformClick()
        altas.TextBox4.Text = "3"
        altas.TextBox1.Text = "X9"
        Salir(altas.TextBox1)
        altas.Button1.PerformClick()
        Assert.That(Mensajes, [Is].EqualTo({"El Producto no esta registrado", "El Producto no esta registrado"}))
        Assert.That(bajas.Button1.Enabled Or altas.Button1.Enabled, [Is].False)

        ' In the second half, a known product with an empty quantity must be rejected as a
        ' required field.
        Mensajes.Clear()
        bajas.TextBox3.Text = "P1"
        Salir(bajas.TextBox3)
        bajas.TextBox6.Clear()
        bajas.Button1.PerformClick()
        altas.TextBox1.Text = "P1"
        Salir(altas.TextBox1)
        altas.TextBox4.Clear()
        altas.Button1.PerformClick()
        Assert.That(Mensajes, [Is].EqualTo({"Este campo es Obligatorio", "Este campo es Obligatorio"}))
        ' Neither half wrote a binv row or changed P1's stock from 10.
        Assert.That(Consultar("SELECT * FROM binv").Rows.Count, [Is].EqualTo(0))
        Assert.That(Existencia(), [Is].EqualTo(10D))
    End Sub
End Class
