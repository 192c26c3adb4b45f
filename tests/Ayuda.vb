Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' What every test shares: the program's default form instances, and raising a control's own
''' events as a user's focus change or click raises them.
''' </summary>
Friend Module Ayuda
    Public Function Formas() As ventasbasic.My.MyProject.MyForms
        Return ventasbasic.My.MyProject.Forms
    End Function

    ''' <summary>Raises the protected OnX method of a control (OnCellContentClick, OnTextChanged, ...).</summary>
    Public Sub Disparar(objeto As Object, metodo As String, argumentos As EventArgs)
        objeto.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objeto, {argumentos})
    End Sub

    ''' <summary>Focus leaves the control: Leave, Validating and Validated, in that order.</summary>
    Public Sub Salir(control As Control)
        Disparar(control, "OnLeave", EventArgs.Empty)
        Disparar(control, "OnValidating", New CancelEventArgs())
        Disparar(control, "OnValidated", EventArgs.Empty)
    End Sub

    Public Function Consultar(sql As String) As DataTable
        Dim tabla As New DataTable
        Using adaptador As New SQLiteDataAdapter(sql, Formas.Form1.conexion)
            adaptador.Fill(tabla)
        End Using
        Return tabla
    End Function

    Public Sub Ejecutar(sql As String)
        Using comando As New SQLiteCommand(sql, Formas.Form1.conexion)
            comando.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Text of the PDFs that the PDF queue wrote into ~/PDF since desde, waiting up to 20 s until it
    ''' holds contiene.
    ''' </summary>
    Public Function Impreso(desde As DateTime, contiene As String) As String
        Dim texto = ""
        Dim carpetaPdf = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        For intento = 1 To 100
            texto = ""
            If Directory.Exists(carpetaPdf) Then
                For Each pdf In New DirectoryInfo(carpetaPdf).GetFiles("*.pdf").Where(Function(f) f.LastWriteTimeUtc >= desde)
                    Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    texto &= p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                Next
            End If
            If texto.Contains(contiene) Then Exit For
            Thread.Sleep(200)
        Next
        Return texto
    End Function
End Module

''' <summary>
''' Each test gets a working folder of its own holding the database made from the shipped schema and
''' an empty licence file, under the names that the program opens, with Form1.conexion opened on it.
''' Every message box is closed as it appears and its text kept in Mensajes; any other modal window
''' is handed to AlDialogo, then closed.
''' </summary>
Public MustInherit Class PruebaBase
    Protected Mensajes As New List(Of String)
    Protected AlDialogo As Action(Of Form)
    Protected Carpeta As String
    Private carpetaInicial As String
    Private WithEvents reloj As Windows.Forms.Timer

    <SetUp>
    Public Sub Preparar()
        carpetaInicial = Environment.CurrentDirectory
        Carpeta = Path.Combine(Path.GetTempPath(), "ventasbasic-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Environment.CurrentDirectory = Carpeta
        File.WriteAllText("C:\lanvovel\backup\al200517.lsc", "")
        Formas.Form1.conexion.Open()
        Ejecutar(File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "ventas.sql")))
        Mensajes.Clear()
        AlDialogo = Nothing
        reloj = New Windows.Forms.Timer With {.Interval = 50}
        reloj.Start()
    End Sub

    <TearDown>
    Public Sub Limpiar()
        reloj.Stop()
        reloj.Dispose()
        Formas.Form1.conexion.Close()
        For Each propiedad In GetType(ventasbasic.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(propiedad.PropertyType) Then propiedad.SetValue(Formas(), Nothing)
        Next
        For Each forma In Application.OpenForms.Cast(Of Form)().ToList()
            forma.Dispose()
        Next
        Environment.CurrentDirectory = carpetaInicial
        Directory.Delete(Carpeta, True)
    End Sub

    Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
        For Each forma In Application.OpenForms.Cast(Of Form)().ToList()
            If forma.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(CStr(forma.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(forma)))
                forma.Close()
            ElseIf forma.Modal Then
                If AlDialogo IsNot Nothing Then AlDialogo(forma)
                forma.Close()
            End If
        Next
    End Sub
End Class
