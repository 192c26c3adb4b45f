''' <summary>
''' Checks the configuration screen config and the licence check that Form1 runs as it loads.
''' Button1 saves into the single config and empresa rows, writes the licence file only when a key
''' was typed, and copies the settings onto Form1's fields. Button2 closes the form, so
''' Formas.config then builds a new instance that reads the stored values back. Button3 opens a
''' modal indicator search whose chosen row sets nind. A licence that fails the check is emptied,
''' config is marked Desactivado, and Form1 locks its menus and opens config inside itself.
''' </summary>
Public Class ConfigTests
    Inherits PruebaBase

    ''' <summary>
    ''' PruebaBase writes an empty file at this path before each test.
    ''' </summary>
    Private Const Licencia As String = "C:\lanvovel\backup\al200517.lsc"

    <Test>
    Public Sub GuardaConfiguracionEmpresaYLicenciaYLasVuelveAMostrar()
        Dim forma = Formas.config
        forma.Show()
        forma.TextBox1.Text = "CLAVE-INVENTADA"
        forma.TextBox2.Text = "COM3"
        forma.TextBox4.Text = "/tmp/logo.png"
        forma.TextBox5.Text = "/tmp/ticket.png"
        forma.ComboBox1.Text = "PDF"
        forma.TextBox6.Text = "Abarrotes Lupita"
        forma.TextBox7.Text = "Juarez 12"
        forma.TextBox8.Text = "Centro"
        forma.TextBox9.Text = "Puebla"
        forma.TextBox10.Text = "Puebla"
        forma.Button1.PerformClick()

        ' Exactly one message, so nothing else was reported during the save.
        Assert.That(Mensajes, [Is].EqualTo({"Se Guardo Exitosamente"}))
        Dim fila = Consultar("SELECT * FROM config").Rows.Cast(Of DataRow).Single()
        ' The typed key is not stored as activation: activ is saved as " " and estado as
        ' Desactivado, nind is 0 with no indicator chosen, and the ticket path comes before the
        ' logo path.
        Assert.That(fila.ItemArray, [Is].EqualTo(New Object() {1L, "Desactivado", " ", "COM3", 0L, "/tmp/ticket.png", "/tmp/logo.png", "PDF"}))
        Assert.That(Consultar("SELECT * FROM empresa").Rows.Cast(Of DataRow).Single().ItemArray,
                    [Is].EqualTo(New Object() {"Abarrotes Lupita", "Juarez 12", "Centro", "Puebla", "Puebla"}))
        ' The licence file receives the key and the company name, each written backwards.
        Assert.That(File.ReadAllLines(Licencia), [Is].EqualTo({"ADATNEVNI-EVALC", "atipuL setorrabA"}))
        Dim principal = Formas.Form1
        ' The saved values are also copied onto Form1's fields.
        Assert.That({principal.mpuerto, principal.mlogo, principal.mlogot, principal.mnomim, principal.memp, principal.mciudad},
                    [Is].EqualTo({"COM3", "/tmp/logo.png", "/tmp/ticket.png", "PDF", "Abarrotes Lupita", "Puebla"}))

        ' Button2 disposes the form, so the next Formas.config is a fresh one loaded from the
        ' tables; the key box comes back empty and the indicator as 0.
        forma.Button2.PerformClick()
        Dim otra = Formas.config
        Assert.That(otra, [Is].Not.SameAs(forma))
        otra.Show()
        Assert.That({otra.TextBox1.Text, otra.TextBox2.Text, otra.TextBox3.Text, otra.TextBox4.Text, otra.TextBox5.Text, otra.ComboBox1.Text},
                    [Is].EqualTo({"", "COM3", "0", "/tmp/logo.png", "/tmp/ticket.png", "PDF"}))
        Assert.That({otra.TextBox6.Text, otra.TextBox7.Text, otra.TextBox8.Text, otra.TextBox9.Text, otra.TextBox10.Text},
                    [Is].EqualTo({"Abarrotes Lupita", "Juarez 12", "Centro", "Puebla", "Puebla"}))
    End Sub

    <Test>
    Public Sub SinClaveActualizaSinTocarActivacionNiLicencia()
        ' Seeded as Activado with key xyz, to show that saving with no typed key leaves both
        ' alone.
        Ejecutar("INSERT INTO config VALUES (1, 'Activado', 'xyz', 'COM1', 4, 't', 'l', 'PDF')")
        Ejecutar("INSERT INTO empresa VALUES ('Vieja', 'd', 'c', 'ci', 'e')")
        File.WriteAllLines(Licencia, {"yek", "ajeiV"})
        Formas.config.Show()
        Formas.config.TextBox2.Text = "COM2"
        Formas.config.TextBox6.Text = "Nueva"
        Formas.config.Button1.PerformClick()

        Assert.That(Mensajes, [Is].EqualTo({"Se Guardo Exitosamente"}))
        Assert.That(Consultar("SELECT * FROM config").Rows.Cast(Of DataRow).Single().ItemArray,
                    [Is].EqualTo(New Object() {1L, "Activado", "xyz", "COM2", 4L, "t", "l", "PDF"}))
        Assert.That(Consultar("SELECT nombre FROM empresa").Rows.Cast(Of DataRow).Single()(0), [Is].EqualTo("Nueva"))
        ' The licence file is left exactly as written.
        Assert.That(File.ReadAllLines(Licencia), [Is].EqualTo({"yek", "ajeiV"}))
    End Sub

    <Test>
    Public Sub BuscarTomaElIndicadorElegido()
        Ejecutar("INSERT INTO indicador VALUES (7, 'XK3190', 'Yaohua')")
        Formas.config.Show()
        Dim abierta As IndicatorSearchForm = Nothing
        ' AlDialogo runs while the search is modal: typing 3190 narrows the grid to the seeded
        ' XK3190 row, and the cell click picks it before PruebaBase closes the dialog.
        AlDialogo = Sub(dialogo)
                        abierta = CType(dialogo, IndicatorSearchForm)
                        abierta.TextBox1.Text = "3190"
                        Disparar(abierta.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
                    End Sub
        Formas.config.Button3.PerformClick()

        Assert.That(abierta, [Is].Not.Null)
        Assert.That(Formas.config.TextBox3.Text, [Is].EqualTo("7"))
        ' The chosen indicator shows its number in TextBox3 and its two text columns in Label12.
        Assert.That(Formas.config.Label12.Text, [Is].EqualTo("XK3190 Yaohua"))
        Formas.config.Button1.PerformClick()
        ' The pick is saved as nind 7.
        Assert.That(Consultar("SELECT nind FROM config").Rows(0)(0), [Is].EqualTo(7L))
    End Sub

    <Test>
    Public Sub ClaveQueFallaBorraLicenciaDesactivaYBloquea()
        ' activ is stored reversed and compared with the upper-cased disk serial, so a lower-case
        ' value can never match: the check always fails.
        Ejecutar("INSERT INTO config VALUES (1, 'Activado', 'xyz', 'COM1', 0, 't', 'l', 'PDF')")
        Ejecutar("INSERT INTO empresa VALUES ('Tienda', 'd', 'c', 'ci', 'e')")
        File.WriteAllLines(Licencia, {"adatnevni", "adneiT"})
        ' Closing the connection and showing Form1 runs its load-time licence check against these
        ' rows.
        Formas.Form1.conexion.Close()
        Formas.Form1.Show()

        Dim principal = Formas.Form1
        ' A failed check empties both licence lines and resets activ and estado in config.
        Assert.That(File.ReadAllLines(Licencia), [Is].EqualTo({"", ""}))
        Assert.That(Consultar("SELECT activ, estado FROM config").Rows(0).ItemArray, [Is].EqualTo({" ", "Desactivado"}))
        ' Everything but Salir is locked, and config opens inside Form1 with the stored port,
        ' without any message.
        Assert.That(principal.CatalogoToolStripMenuItem.Enabled, [Is].False)
        Assert.That(principal.ConfiguracionToolStripMenuItem.Enabled, [Is].False)
        Assert.That(principal.ToolStrip1.Enabled, [Is].False)
        Assert.That(principal.SalirToolStripMenuItem.Enabled, [Is].True)
        Assert.That(Formas.config.Visible, [Is].True)
        Assert.That(Formas.config.MdiParent, [Is].SameAs(principal))
        Assert.That(Formas.config.TextBox2.Text, [Is].EqualTo("COM1"))
        Assert.That(Mensajes, [Is].Empty)
    End Sub
End Class
