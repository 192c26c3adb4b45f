''' <summary>
''' Drives the supplier screen aprov and the article screen aarticulos through their default form
''' instances: it types into boxes, clicks buttons and raises focus-leave events, then checks the
''' messages kept in Mensajes and the rows left in the prov and prod tables. Supplier tests go
''' through the search form bprov, where a row clicked and accepted with Button1 is what aprov loads
''' when focus leaves its number box. Article tests key on the typed id as text and check the nprod
''' number that a save assigns. Each test starts from the empty schema that PruebaBase loads, plus
''' the rows it inserts itself.
''' </summary>
Public Class ArticulosTests
    Inherits PruebaBase

    ' Buscar in aprov opens bprov; the row clicked there is the supplier aprov then reads.
    Private Function Buscar(nombre As String) As bprov
        ' Formas.bprov below returns the default instance, the one this click opened, for as long
        ' as that form is not disposed.
        Formas.aprov.Button7.PerformClick()
        Dim busqueda = Formas.bprov
        ' Only the text is set, with no click; the first test expects "beta" to leave just "Beta
        ' SA", and an empty text to list every supplier.
        busqueda.TextBox1.Text = nombre
        Return busqueda
    End Function

    <Test>
    Public Sub ProveedorElegidoEnBprovSeEditaYSeElimina()
        ' Two suppliers, so the search can be seen narrowing to one and, with an empty filter,
        ' returning both.
        Ejecutar("INSERT INTO prov VALUES (1,'ACME','555','Juan','Compras'), (2,'Beta SA','777','Ana','Ventas')")
        Dim prov = Formas.aprov
        prov.Show()
        Dim busqueda = Buscar("beta")
        Assert.That(busqueda.DataGridView1.Rows.Count, [Is].EqualTo(1))
        Assert.That(busqueda.DataGridView1.Rows(0).Cells(1).Value, [Is].EqualTo("Beta SA"))
        ' Accepting before any row is clicked is refused with a message, and bprov stays open.
        busqueda.Button1.PerformClick()
        Assert.That(Mensajes, Does.Contain("No elegio el proveedor"))
        Assert.That(busqueda.Visible, [Is].True)
        ' Cell (column 1, row 0) is the name cell of the only row left; raising the grid's own
        ' handler records the choice as a click would, and Button1 then closes and disposes bprov.
        Disparar(busqueda.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
        busqueda.Button1.PerformClick()
        Assert.That(busqueda.IsDisposed, [Is].True)
        ' Leaving the number box looks the supplier up: with 2 chosen, aprov reports it as
        ' registered and fills all five boxes from its row.
        prov.SelectNextControl(prov.TextBox1, True, True, True, True) ' Tab out of the number box
        Assert.That(Mensajes, Does.Contain("El Proveedor ya esta registrado"))
        Assert.That({prov.TextBox1.Text, prov.TextBox2.Text, prov.TextBox3.Text, prov.TextBox4.Text, prov.TextBox5.Text},
                    [Is].EqualTo({"2", "Beta SA", "777", "Ana", "Ventas"}))
        ' Mono validates the box again each time the form is activated (after the message, for one).
        Salir(prov.TextBox1)
        ' After a second validation there is still only one such message, so the lookup does not
        ' announce the same supplier twice.
        Assert.That(Mensajes.Where(Function(m) m = "El Proveedor ya esta registrado").Count, [Is].EqualTo(1))
        ' Button2 is clicked before the change and Button3 after it, the same order the article
        ' test uses for an update.
        prov.Button2.PerformClick()
        prov.TextBox3.Text = "888"
        prov.Button3.PerformClick()
        Assert.That(Mensajes, Does.Contain("SE ACTUALIZO CORRECTAMENTE"))
        ' The phone column comes back as text, so it compares equal to the string "888".
        Assert.That(Consultar("SELECT tel FROM prov WHERE fidp = 2").Rows(0)(0), [Is].EqualTo("888"))
        ' With the screen cleared, Editar, Actualizar and Eliminar wait for the next search.
        Assert.That({prov.Button2.Enabled, prov.Button3.Enabled, prov.Button4.Enabled}, [Is].EqualTo({False, False, False}))

        ' An empty filter lists both suppliers; row 0 is picked, and since only fidp 2 survives
        ' the deletion, row 0 is ACME with fidp 1.
        busqueda = Buscar("")
        Assert.That(busqueda.DataGridView1.Rows.Count, [Is].EqualTo(2))
        Disparar(busqueda.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
        busqueda.Button1.PerformClick()
        prov.SelectNextControl(prov.TextBox1, True, True, True, True)
        ' Button4 deletes the loaded supplier and, as the update did, leaves the three buttons
        ' disabled.
        prov.Button4.PerformClick()
        Assert.That(Mensajes, Does.Contain("Registro Eliminado"))
        Assert.That({prov.Button2.Enabled, prov.Button3.Enabled, prov.Button4.Enabled}, [Is].EqualTo({False, False, False}))
        ' SQLite returns integer columns as Int64, hence 2L.
        Assert.That(Consultar("SELECT fidp FROM prov").Rows.Cast(Of DataRow).Select(Function(f) f(0)), [Is].EqualTo({2L}))
    End Sub

    <Test>
    Public Sub BprovCerradoSinElegirDejaDarDeAltaUnProveedorNuevo()
        Ejecutar("INSERT INTO prov VALUES (1,'ACME','555','Juan','Compras')")
        ' A choice left from an earlier search must not count.
        Formas.Form1.msw = 1
        Formas.Form1.mnprov = 1
        Dim prov = Formas.aprov
        prov.Show()
        ' Closing bprov without a choice resets msw to 0, so leaving the number box finds no
        ' supplier and aprov opens TextBox2 and Button1 for a new entry.
        Buscar("").Close()
        Assert.That(Formas.Form1.msw, [Is].EqualTo(0))
        Salir(prov.TextBox1)
        Assert.That(Mensajes, Does.Contain("El Proveedor no esta registrado"))
        Assert.That(prov.TextBox2.Enabled And prov.Button1.Enabled, [Is].True)
        prov.TextBox2.Text = "Nueva"
        prov.TextBox3.Text = "123"
        prov.TextBox4.Text = "Luis"
        prov.TextBox5.Text = "Almacen"
        prov.Button1.PerformClick()
        Assert.That(Mensajes, Does.Contain("Se Guardo Exitosamente"))
        ' The row is stored with fidp 2, one past ACME's 1, although the test never types a
        ' number.
        Assert.That(Consultar("SELECT * FROM prov WHERE fidp = 2").Rows(0).ItemArray, [Is].EqualTo({2L, "Nueva", "123", "Luis", "Almacen"}))
    End Sub

    ''' <summary>
    ''' Typing an id and leaving the box is what makes aarticulos look the id up.
    ''' </summary>
    Private Sub Teclear(art As aarticulos, id As String)
        art.TextBox1.Text = id
        Salir(art.TextBox1)
    End Sub

    ''' <summary>
    ''' Fills TextBox2 to TextBox9 in order; valores needs at least eight entries or the index runs
    ''' out of range.
    ''' </summary>
    Private Sub Llenar(art As aarticulos, ParamArray valores() As String)
        Dim cajas = {art.TextBox2, art.TextBox3, art.TextBox4, art.TextBox5, art.TextBox6, art.TextBox7, art.TextBox8, art.TextBox9}
        For i = 0 To cajas.Length - 1
            cajas(i).Text = valores(i)
        Next
    End Sub

    <Test>
    Public Sub ArticuloSeAgregaBuscaEditaYElimina()
        ' A row with nprod 7 already exists, so the next article saved must get nprod 8.
        Ejecutar("INSERT INTO prod VALUES (7,'A1','Otro','X',1,1,1,1,'PZA',16,'SI')")
        Dim art = Formas.aarticulos
        art.Show()
        ' An unknown id locks the id box and sets ComboBox1 to SI, ready for a new article.
        Teclear(art, "0075")
        Assert.That(Mensajes, Does.Contain("El Articulo no esta registrado"))
        Assert.That(art.TextBox1.Enabled, [Is].False)
        Assert.That(art.ComboBox1.Text, [Is].EqualTo("SI"))
        Llenar(art, "Tornillo", "Ferreteria", "12.50", "5", "20", "100", "PZA", "16")
        art.ComboBox1.Text = "NO"
        art.Button1.PerformClick()
        Assert.That(Mensajes, Does.Contain("Se Guardo Exitosamente"))
        ' Boxes and columns differ in order: TextBox5 (5) and TextBox6 (20) are stored as 20 then
        ' 5, and numeric columns are expected back as Decimal.
        Assert.That(Consultar("SELECT * FROM prod WHERE nprod = 8").Rows(0).ItemArray,
                    [Is].EqualTo({8L, "0075", "Tornillo", "Ferreteria", 12.5D, 20D, 5D, 100D, "PZA", 16D, "NO"}))
        ' After saving, the screen resets: id box enabled and empty, detail boxes locked.
        Assert.That(art.TextBox1.Enabled And art.TextBox1.Text = "" And Not art.TextBox2.Enabled, [Is].True)

        ' 75 is another id than 0075.
        Teclear(art, "75")
        ' Two copies of the message show the lookup ran again and missed.
        Assert.That(Mensajes.Where(Function(m) m = "El Articulo no esta registrado").Count(), [Is].EqualTo(2))
        art.Button5.PerformClick()
        Teclear(art, "0075")
        Assert.That(Mensajes, Does.Contain("El Articulo ya esta registrado"))
        ' Loaded values show the stored form, so 12.50 comes back as 12.5.
        Assert.That({art.TextBox2.Text, art.TextBox4.Text, art.TextBox6.Text, art.TextBox9.Text, art.ComboBox1.Text},
                    [Is].EqualTo({"Tornillo", "12.5", "20", "16", "NO"}))
        ' A loaded article is shown locked with no save offered, while editing and deleting are.
        Assert.That(art.TextBox2.Enabled Or art.Button1.Enabled, [Is].False)
        Assert.That(art.Button2.Enabled And art.Button4.Enabled, [Is].True)
        art.Button2.PerformClick()
        art.TextBox4.Text = "15"
        art.ComboBox1.Text = "SI"
        art.Button3.PerformClick()
        Assert.That(Mensajes, Does.Contain("SE ACTUALIZO CORRECTAMENTE"))
        ' The update is found by idprod and keeps nprod 8.
        Assert.That(Consultar("SELECT nprod, precio, civa FROM prod WHERE idprod = '0075'").Rows(0).ItemArray, [Is].EqualTo({8L, 15D, "SI"}))

        ' The id is looked up again before Button4 deletes it; only the seeded row remains.
        Teclear(art, "0075")
        art.Button4.PerformClick()
        Assert.That(Mensajes, Does.Contain("Registro Eliminado"))
        Assert.That(Consultar("SELECT idprod FROM prod").Rows.Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub ArticuloConPrecioNoNumericoNoSeGuardaYElPrimeroLlevaNumeroUno()
        Dim art = Formas.aarticulos
        art.Show()
        Teclear(art, "B2")
        ' A price of "abc" makes the save fail with "Error 001" and write nothing.
        Llenar(art, "Clavo", "Ferreteria", "abc", "1", "2", "3", "KG", "0")
        art.Button1.PerformClick()
        Assert.That(Mensajes, Does.Contain("Error 001"))
        Assert.That(Consultar("SELECT * FROM prod").Rows.Count, [Is].EqualTo(0))
        ' With the price corrected the same screen saves, and on an empty table the first article
        ' gets nprod 1.
        art.TextBox4.Text = "3"
        art.Button1.PerformClick()
        Assert.That(Consultar("SELECT nprod FROM prod WHERE idprod = 'B2'").Rows(0)(0), [Is].EqualTo(1L))
    End Sub
End Class
