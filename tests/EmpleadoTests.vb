''' <summary>
''' Drives the employee form and the login form through their buttons and text boxes, then checks
''' the resulting messages, control states and rows of the empleados table. Buscar and Entrar are
''' the shared steps. Buscar clicks Button7, types an id and leaves the box, and the found or
''' not-found message is read right after. Entrar fills user and password on seguridad and clicks
''' Button1. The first test depends on order: each stage of create, lookup, edit and delete uses the
''' row the previous stage left. The other tests seed empleados directly with Ejecutar.
''' </summary>
Public Class EmpleadoTests
    Inherits PruebaBase

    Private Sub Buscar(idemp As String)
        Formas.aempleado.Button7.PerformClick()
        Formas.aempleado.TextBox2.Text = idemp
        ' The tests read the lookup's message straight after leaving the box, so setting Text and
        ' then leaving it is the whole lookup step.
        Salir(Formas.aempleado.TextBox2)
    End Sub

    Private Sub Entrar(usuario As String, contra As String)
        Dim s = Formas.seguridad
        s.Show()
        s.TextBox1.Text = usuario
        s.TextBox2.Text = contra
        ' After a successful login the tests find Form1's permiso and session fields filled and
        ' the login form disposed.
        s.Button1.PerformClick()
    End Sub

    <Test>
    Public Sub AltaBusquedaEdicionYBajaDeUnEmpleado()
        Dim f = Formas.aempleado
        f.Show()
        Buscar("ANA")
        Assert.That(Mensajes.Last(), [Is].EqualTo("El Empleado no esta registrado"))
        ' A lookup of an unknown id prepares a new record. The id box locks, and password,
        ' permission and Save (Button1) unlock.
        Assert.That({f.TextBox2.Enabled, f.TextBox3.Enabled, f.ComboBox1.Enabled, f.Button1.Enabled}, [Is].EqualTo({False, True, True, True}))
        f.TextBox3.Text = "clave1"
        f.TextBox4.Text = "Ana Ruiz"
        f.ComboBox1.SelectedItem = "USUARIO"
        f.Button1.PerformClick()
        Assert.That(Mensajes.Last(), [Is].EqualTo("Se Guardo Exitosamente"))
        ' Saving clears the entry fields, so the id and permission texts joined together are
        ' empty.
        Assert.That(f.TextBox2.Text & f.ComboBox1.Text, [Is].Empty)
        ' The password is kept only as its salted hash.
        Dim fila = Consultar("SELECT * FROM empleados").Rows(0)
        ' nempleado comes back as the Long 1, the first number on an empty table. contra is
        ' compared with itself because only the stored hash exists.
        Assert.That(fila.ItemArray, [Is].EqualTo(New Object() {1L, "ANA", fila("contra"), "Ana Ruiz", "USUARIO"}))
        Assert.That(fila("contra"), Does.Not.Contain("clave1"))

        Buscar("ANA")
        Assert.That(Mensajes.Last(), [Is].EqualTo("El Empleado ya esta registrado"))
        ' A registered id fills every field from the row. TextBox1 shows the number, and TextBox3
        ' shows the stored hash, not the typed password.
        Assert.That({f.TextBox1.Text, f.TextBox3.Text, f.TextBox4.Text, f.ComboBox1.Text}, [Is].EqualTo({"1", fila("contra"), "Ana Ruiz", "USUARIO"}))
        ' A found record locks Save and unlocks Button2 and Button4. Below, Button2 opens editing,
        ' Button3 saves it and Button4 deletes.
        Assert.That({f.TextBox2.Enabled, f.Button1.Enabled, f.Button2.Enabled, f.Button4.Enabled}, [Is].EqualTo({False, False, True, True}))
        f.Button2.PerformClick()
        f.TextBox4.Text = "Ana Ruiz Paz"
        f.ComboBox1.SelectedItem = "ADMINISTRADOR"
        f.Button3.PerformClick()
        Assert.That(Mensajes.Last(), [Is].EqualTo("SE ACTUALIZO CORRECTAMENTE"))
        ' || joins both columns in SQL, so name and permission are checked in one value.
        Assert.That(Consultar("SELECT nombre || '/' || permiso FROM empleados").Rows(0)(0), [Is].EqualTo("Ana Ruiz Paz/ADMINISTRADOR"))
        ' The edit left the password as it was: it still opens the session.
        Entrar("ANA", "clave1")
        ' Login copies permiso from the row, so the edited permission appears here.
        Assert.That(Formas.Form1.permiso, [Is].EqualTo("ADMINISTRADOR"))

        Buscar("ANA")
        ' Delete acts on the record that the preceding Buscar found.
        f.Button4.PerformClick()
        Assert.That(Mensajes.Last(), [Is].EqualTo("Registro Eliminado"))
        Assert.That(Consultar("SELECT * FROM empleados").Rows.Count, [Is].EqualTo(0))
        ' After the delete, only Button7 stays usable, so the next step can only be a new search.
        Assert.That({f.Button2.Enabled, f.Button4.Enabled, f.Button7.Enabled}, [Is].EqualTo({False, False, True}))
    End Sub

    <Test>
    Public Sub ElNuevoEmpleadoTomaElNumeroDelUltimoMasUno()
        ' Only number 7 exists. Taking the highest number plus one gives 8, while counting rows
        ' would give 2, so the assertion tells the two apart.
        Ejecutar("INSERT INTO empleados VALUES (7, 'LUIS', 'x', 'Luis', 'USUARIO')")
        Formas.aempleado.Show()
        Buscar("PEPE")
        ' PEPE is saved with no password or name typed; only its number is checked.
        Formas.aempleado.Button1.PerformClick()
        Assert.That(Consultar("SELECT nempleado FROM empleados WHERE idemp = 'PEPE'").Rows(0)(0), [Is].EqualTo(8L))
    End Sub

    <TestCase("SUPER USUARIO", True, True, True)>
    <TestCase("ADMINISTRADOR", False, True, False)>
    <TestCase("USUARIO", False, False, True)>
    Public Sub ElPermisoDesbloqueaSusMenusYAbreLaCaja(permiso As String, configuracion As Boolean, empleados As Boolean, barra As Boolean)
        ' The password is stored the way seguridad.Cifrar produces it, so the typed clave1 matches
        ' at login. The number 3 comes back as mnempleado.
        Ejecutar("INSERT INTO empleados VALUES (3, 'ANA', '" & seguridad.Cifrar("clave1") & "', 'Ana Ruiz', '" & permiso & "')")
        Dim p = Formas.Form1
        Dim s = Formas.seguridad
        Entrar("ANA", "clave1")
        Assert.That({p.permiso, CStr(p.mnempleado), p.mnomem, p.midemp}, [Is].EqualTo({permiso, "3", "Ana Ruiz", "ANA"}))
        ' Mensajes holds exactly these two entries, so a successful login shows no other message.
        Assert.That(Mensajes, [Is].EqualTo({"Iniciando sesion", "No hay opoeraciones de caja pendientes"}))
        ' These seven menus unlock for every permission. Across the three cases, only the tool
        ' strip, Configuracion and Empleados vary with the permission.
        For Each menu In {p.CatalogoToolStripMenuItem, p.CajaToolStripMenuItem, p.ConsultasToolStripMenuItem, p.VentasToolStripMenuItem,
                          p.CorteDeCajaToolStripMenuItem, p.InventariosToolStripMenuItem, p.SalirToolStripMenuItem}
            Assert.That(menu.Enabled, [Is].True, menu.Text)
        Next
        Assert.That(p.ToolStrip1.Enabled, [Is].EqualTo(barra))
        Assert.That(p.ConfiguracionToolStripMenuItem.Enabled, [Is].EqualTo(configuracion))
        Assert.That(p.EmpleadosToolStripMenuItem.Enabled, [Is].EqualTo(empleados))
        Assert.That(p.Text, Does.Contain("Bienvenido Usuario Ana Ruiz"))
        ' A successful login opens cajai and disposes the login form.
        Assert.That(Formas.cajai.Visible, [Is].True)
        Assert.That(s.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub TresContrasenasErroneasCierranElSistema()
        ' The password is stored unhashed here. With otra typed, every attempt fails anyway.
        Ejecutar("INSERT INTO empleados VALUES (1, 'ANA', 'clave1', 'Ana Ruiz', 'USUARIO')")
        Dim s = Formas.seguridad
        s.Show()
        For intento = 1 To 3
            s.TextBox1.Text = "ANA"
            s.TextBox2.Text = "otra"
            s.Button1.PerformClick()
            ' Only the first failure is inspected: both boxes are cleared, the connection stays
            ' open and no permission is set.
            If intento = 1 Then
                Assert.That(Mensajes, [Is].EqualTo({"Usuario o Contraseña incorrecta"}))
                Assert.That(s.TextBox1.Text & s.TextBox2.Text, [Is].Empty)
                Assert.That(Formas.Form1.conexion.State, [Is].EqualTo(ConnectionState.Open))
                Assert.That(Formas.Form1.permiso, [Is].Null)
            End If
        Next
        ' Each failed attempt adds one message, so Skip(3) drops the three wrong-password notices
        ' and leaves the shutdown pair.
        Assert.That(Mensajes.Skip(3), [Is].EqualTo({"Usuario no existe se cerrara el sistema", "Llame al administrador"}))
        Assert.That(Formas.Form1.conexion.State, [Is].EqualTo(ConnectionState.Closed))
    End Sub

    ''' <summary>
    ''' With an empty user, the first message is already the closing one. With a user typed, a
    ''' different warning comes first. Both cases end with the same last message and a closed
    ''' connection.
    ''' </summary>
    <TestCase("", "Cerrando y Desconectando el Sistema")>
    <TestCase("ANA", "No Se Capturo Usuario Y Contraseña Por lo tanto se cerrara el sistema")>
    Public Sub CancelarCierraElSistema(usuario As String, aviso As String)
        Dim s = Formas.seguridad
        s.Show()
        s.TextBox1.Text = usuario
        s.Button2.PerformClick()
        Assert.That(Mensajes.First(), [Is].EqualTo(aviso))
        Assert.That(Mensajes.Last(), [Is].EqualTo("Cerrando y Desconectando el Sistema"))
        Assert.That(Formas.Form1.conexion.State, [Is].EqualTo(ConnectionState.Closed))
    End Sub
End Class
