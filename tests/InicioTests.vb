''' <summary>
''' Closes Form1's connection and then shows the form, checking the start with no key: a licence
''' warning, a reopened connection, locked working menus except Salir, and config opened as an MDI
''' child of Form1.
''' </summary>
Public Class InicioTests
    Inherits PruebaBase

    <Test>
    Public Sub SinClaveAvisaBloqueaMenusYAbreConfiguracion()
        Formas.Form1.conexion.Close()
        Formas.Form1.Show()
        Dim principal = Formas.Form1
        Assert.That(Mensajes, Does.Contain("obtenga su clave de activacion y capture su licencia"))
        Assert.That(principal.conexion.State, [Is].EqualTo(ConnectionState.Open))
        Assert.That(principal.CatalogoToolStripMenuItem.Enabled, [Is].False)
        Assert.That(principal.VentasToolStripMenuItem.Enabled, [Is].False)
        Assert.That(principal.ConsultasToolStripMenuItem.Enabled, [Is].False)
        Assert.That(principal.SalirToolStripMenuItem.Enabled, [Is].True)
        Assert.That(Formas.config.Visible, [Is].True)
        Assert.That(Formas.config.MdiParent, [Is].SameAs(principal))
    End Sub
End Class
