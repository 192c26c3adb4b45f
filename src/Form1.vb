' Main MDI window of a point-of-sale program backed by a local SQLite database. On load it opens
' the shared connection and reads a two-line license file. It then compares an activation value
' stored in the `config` table with the serial number of the first physical disk. A match loads
' store settings and company data into public fields; a mismatch blanks the license file, marks
' `config` as deactivated and locks most menus. Menu and toolbar handlers open child forms inside
' this window, and exit is refused while `mcs` equals 1.
Imports System.IO
Imports System.Management
Imports System.ComponentModel
Imports System.Data.SQLite
Imports Microsoft.Reporting.WinForms
Public Class Form1
    ''' <summary>
    ''' One connection shared by every query in this form; Load opens it and only the exit handler
    ''' closes it. Being Public, it can be reached through Form1 from outside the class.
    ''' </summary>
    Public conexion As New SQLiteConnection("Data Source=c:\lanvovel\bd\ventas.db;Version=3;")
    ''' <summary>
    ''' Read only by the exit handler, where a value of 1 blocks closing and shows `cajai`; nothing
    ''' in this class assigns it.
    ''' </summary>
    Public mcs As Integer
    Public nact As Integer
    ''' <summary>
    ''' The Public fields filled in Load, from `mpuerto` to `mnomim` and `memp` to `mestado`, hold
    ''' values from the last row of `config` and `empresa`. They stay Nothing or 0 when the matching
    ''' table is empty or the license check fails.
    ''' </summary>
    Public mpuerto As String
    Public mnind As Integer
    Public mnempleado As Integer
    Public mfidc As Integer
    Public mnomem As String
    Public midemp As String
    Public mlogot As String
    Public mlogo As String
    Public memp As String
    Public mdirec As String
    Public mcolonia As String
    Public mestado As String
    Public mciudad As String
    Public mmodelo As String
    Public mmarca As String
    Public permiso As String
    Public mnprov As Integer
    Public mnombre As String
    Public midprod As String
    Public mdescr As String
    Public mexist As Decimal
    Public msw As Integer
    Public mnomim As String
    ''' <summary>
    ''' Starts False, so the window is created with its close button disabled unless EnabledCerrar
    ''' is set first.
    ''' </summary>
    Private _enabledcerrar As Boolean = False
    Private consem As String
    Private adaptaemp As New SQLiteDataAdapter
    Private comandoemp As New SQLiteCommand
    Private regemp As New DataSet
    Private contemp As Integer
    Private nregemp As Integer
    Private nconf As Integer
    Private direccion As String
    Private estado As String
    Private activ As String
    Private activacion As String
    Private activa As String
    Private veractiva As String
    Private ctlMDI As MdiClient
    Private macr As String
    <DefaultValue(False)> _
    <Description("Define si se habilita el botón cerrar en el formulario")> _
    Public Property EnabledCerrar() As Boolean
        Get
            'obtiene la propiedad
            Return _enabledcerrar
        End Get
        Set(ByVal value As Boolean)
            'setea la propiedad
            If Not (_enabledcerrar = value) Then
                ' Only the field changes here; the window style is rebuilt from CreateParams when
                ' the handle is created, so a change after the window exists has no visible effect
                ' until then.
                _enabledcerrar = value
            End If
        End Set
    End Property
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            'obtenemos el valor del padre
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds the class-style bit named in the comment below whenever closing is not enabled,
            ' leaving the other style bits from the base class intact.
            If Not _enabledcerrar Then
                'deshabilitamos el botón cerrar
                'a través de la propiedad ClassStyle CS_NOCLOSE=0X200
                cp.ClassStyle = cp.ClassStyle Or &H200
            End If
            Return cp
        End Get
    End Property

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If opening fails, the exception is swallowed and only the status labels change.
            ' Label 3 shows a live connection and label 4 shows no connection.
            conexion.Open()
            ToolStripStatusLabel3.Visible = True
            ToolStripStatusLabel4.Visible = False
        Catch ex As Exception
            ToolStripStatusLabel3.Visible = False
            ToolStripStatusLabel4.Visible = True
        End Try
        Dim ctlCliente As Control
        ' Only the MDI client area passes the cast and gets a white background; every other
        ' control raises InvalidCastException, which is ignored.
        For Each ctlCliente In Controls
            Try
                ctlMDI = CType(ctlCliente, MdiClient)
                ' Cambia la propiedad BackColor.
                ctlMDI.BackColor = Color.White
            Catch exc As InvalidCastException
                ' No hace nada.
            End Try
        Next
        ' This read is outside any Try, so a missing file raises straight out of Load.
        Dim reader As StreamReader = New StreamReader("C:\lanvovel\backup\al200517.lsc")
        Dim mclave As String
        Dim mseguridad As String
        Dim clavecodificada As String
        Dim nombreencod As String
        ' ReadLine returns Nothing at end of file, and VB's `=` treats Nothing as "", so a short
        ' or empty file takes the no-license branch below.
        mclave = reader.ReadLine()
        mseguridad = reader.ReadLine()
        reader.Close()
        ' With no key, every working menu is disabled and only the configuration form opens, so a
        ' key can be entered there.
        If mclave = "" Then
            MsgBox("obtenga su clave de activacion y capture su licencia", MsgBoxStyle.Exclamation, "Verificacion de Licencia")
            MenuStrip1.Enabled = True
            CatalogoToolStripMenuItem.Enabled = False
            CajaToolStripMenuItem.Enabled = False
            ConsultasToolStripMenuItem.Enabled = False
            VentasToolStripMenuItem.Enabled = False
            CorteDeCajaToolStripMenuItem.Enabled = False
            ConsultasToolStripMenuItem.Enabled = False
            InventariosToolStripMenuItem.Enabled = False
            ConfiguracionToolStripMenuItem.Enabled = False
            SalirToolStripMenuItem.Enabled = True
            config.MdiParent = Me
            config.Show()
        Else
            ' Both lines are stored reversed; `clavecodificada` is later compared with the derived
            ' activation code.
            clavecodificada = StrReverse(mclave)
            nombreencod = StrReverse(mseguridad)

            Dim consultar As String
            Dim adaptar As New SQLiteDataAdapter
            Dim comando As New SQLiteCommand
            Dim reg As New DataSet
            Dim cont As Integer
            consultar = "select * from config"
            comando = New SQLiteCommand(consultar, conexion)
            Dim lector As SQLiteDataReader
            lector = comando.ExecuteReader()
            ' The reader is only a check that at least one row exists. It must be closed before
            ' the adapter runs a second query on the same connection.
            If lector.Read() Then
                lector.Close()
                adaptar = New SQLiteDataAdapter(consultar, conexion)
                reg = New DataSet
                adaptar.Fill(reg, "config")
                ' Picks the last row: with 3 rows, cont = 2. The Read check above ensures cont is
                ' at least 0.
                cont = reg.Tables("config").Rows.Count - 1
                estado = reg.Tables("config").Rows(cont).Item("estado")
                ' `activ` is stored reversed in the table and is turned back here, so it can be
                ' compared directly with the disk serial.
                activ = StrReverse(reg.Tables("config").Rows(cont).Item("activ"))
                mpuerto = reg.Tables("config").Rows(cont).Item("puerto")
                mnind = reg.Tables("config").Rows(cont).Item("nind")
                mlogot = reg.Tables("config").Rows(cont).Item("logot")
                mlogo = reg.Tables("config").Rows(cont).Item("logo")
                mnomim = reg.Tables("config").Rows(cont).Item("nomim")
            Else
                lector.Close()
                MsgBox("No Existe ningun Registro de Configuracion", MsgBoxStyle.Exclamation, "Informacion del Sistema")
            End If
            Dim serialnumber As String
            ' Queries WMI for the first physical drive; its trimmed, upper-cased serial number is
            ' what the activation value must equal.
            Dim mfso As New ManagementObject("Win32_PhysicalMedia='\\.\PHYSICALDRIVE0'")
            Dim str As String
            str = mfso.Properties("SerialNumber").Value.ToString()
            serialnumber = UCase(Trim(str))
            ' If `config` had no rows, `activ` is still Nothing, which compares as "" and so fails
            ' here, leading to deactivation.
            If activ = serialnumber Then
                veractiva = clavecodificada
                activacion = ""
                ' Builds a hex string from each character's code, in lowercase. For example, "AB1"
                ' gives 41, 42 and 31, so the result is "414231".
                For Each c As Char In activ
                    activacion &= Convert.ToString(Convert.ToInt32(c), 16)
                Next
                ' Only the first 10 hex digits (5 source characters) are compared with the
                ' reversed first line of the license file.
                activa = Mid(activacion, 1, 10)
                ' Opens the `seguridad` form only when the code matches and the row says
                ' "Activado". Otherwise nothing opens, but the company data below is still loaded.
                If activa = veractiva And estado = "Activado" Then
                    seguridad.MdiParent = Me
                    seguridad.Show()
                Else
                End If


                Dim consultaremp As String
                Dim adaptaremp As New SQLiteDataAdapter
                ' Declared locally, so the private class fields with the same names are not
                ' touched by this block.
                Dim regemp As New DataSet
                Dim contemp As Integer
                consultaremp = "select * from empresa"
                comandoemp = New SQLiteCommand(consultaremp, conexion)
                Dim lectoremp As SQLiteDataReader
                lectoremp = comandoemp.ExecuteReader()
                If lectoremp.Read() Then
                    lectoremp.Close()
                    adaptaremp = New SQLiteDataAdapter(consultaremp, conexion)
                    regemp = New DataSet
                    adaptaremp.Fill(regemp, "empresa")
                    ' Again uses the last `empresa` row; the Read check above ensures there is
                    ' one.
                    contemp = regemp.Tables("empresa").Rows.Count - 1
                    memp = regemp.Tables("empresa").Rows(contemp).Item("nombre")
                    mdirec = regemp.Tables("empresa").Rows(contemp).Item("direccion")
                    mcolonia = regemp.Tables("empresa").Rows(contemp).Item("colonia")
                    mciudad = regemp.Tables("empresa").Rows(contemp).Item("ciudad")
                    mestado = regemp.Tables("empresa").Rows(contemp).Item("estado")
                Else
                    lectoremp.Close()
                    MsgBox("No Existe ningun Registro de Configuracion", MsgBoxStyle.Exclamation, "Informacion del Sistema")
                End If
            Else
                Dim reiniciar As String
                Dim desactivar As String

                reiniciar = ""
                desactivar = ""
                ' Overwrites the license file with two blank lines, so the next start takes the
                ' no-key path at the top of Load.
                Dim writer As StreamWriter = New StreamWriter("C:\lanvovel\backup\al200517.lsc")
                writer.WriteLine(reiniciar)
                writer.WriteLine(desactivar)
                writer.Close()

                estado = "Desactivado"
                macr = " "
                nconf = 1
                Try
                    ' Clears `activ` to a single space and sets estado to "Desactivado", only on
                    ' the row whose nconf is 1. A failure shows a message and Load carries on.
                    Dim ActualizaClie As New SQLiteCommand("UPDATE config SET activ = @activ,estado = @estado WHERE nconf= @nconf ", conexion)
                    ActualizaClie.Parameters.AddWithValue("@activ", macr)
                    ActualizaClie.Parameters.AddWithValue("@estado", estado)
                    ActualizaClie.Parameters.AddWithValue("@nconf", nconf)
                    ActualizaClie.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("ERROR 002")
                End Try
                If mclave = "" Then
                    MsgBox("obtenga su clave de activacion y capture su licencia", MsgBoxStyle.Exclamation, "Verificacion de Licencia")
                Else
                    ' Same lockdown as the no-key path, and it also disables the toolbar, leaving
                    ' only Exit and the configuration form usable.
                    MenuStrip1.Enabled = True
                    CatalogoToolStripMenuItem.Enabled = False
                    CajaToolStripMenuItem.Enabled = False
                    ConsultasToolStripMenuItem.Enabled = False
                    VentasToolStripMenuItem.Enabled = False
                    CorteDeCajaToolStripMenuItem.Enabled = False
                    ConsultasToolStripMenuItem.Enabled = False
                    InventariosToolStripMenuItem.Enabled = False
                    ConfiguracionToolStripMenuItem.Enabled = False
                    SalirToolStripMenuItem.Enabled = True
                    ToolStrip1.Enabled = False
                    config.MdiParent = Me
                    config.Show()

                End If
            End If
        End If
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        ' Exit is only orderly when the shared connection is open; otherwise an error message is
        ' shown and the form closes anyway.
        If conexion.State = ConnectionState.Open Then
            ' A value of 1 keeps the program running and opens `cajai` instead, without setting it
            ' as an MDI child.
            If mcs = 1 Then
                MsgBox("Favor de hacer el cierre de caja ", MsgBoxStyle.Exclamation, "Mensaje del Sietema")
                cajai.Show()
            Else
                Try
                    conexion.Close()
                    ToolStripStatusLabel3.Visible = False
                    ToolStripStatusLabel4.Visible = True
                    MsgBox("Cerrando y Desconectando el Sistema", MsgBoxStyle.Information, "Informacion Del Sistema")
                Catch ex As Exception
                    MsgBox("no se desconecto correctamente")
                End Try
                ' Runs even if Close threw, because the Catch only reports the failure.
                Me.Close()
            End If
        Else
            MsgBox("SISTEMA EN CRISIS LLAME A SOPORTE TECNICO", MsgBoxStyle.Critical, "Metrology")
            Me.Close()
        End If
    End Sub
    Private Sub EmpleadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpleadosToolStripMenuItem.Click
        ' Each menu handler sets MdiParent before Show, so the child opens inside this window's
        ' client area.
        aempleado.MdiParent = Me
        aempleado.Show()
    End Sub

    Private Sub AltasDeProveedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltasDeProveedoresToolStripMenuItem.Click
        aprov.MdiParent = Me
        aprov.Show()
    End Sub

    Private Sub AltasDeArticulosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltasDeArticulosToolStripMenuItem.Click
        aarticulos.MdiParent = Me
        aarticulos.Show()
    End Sub

    Private Sub MostradorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MostradorToolStripMenuItem.Click
        venta.MdiParent = Me
        venta.Show()
    End Sub

    ''' <summary>
    ''' Same form the license checks in Load open; reachable here only while its menu item is
    ''' enabled.
    ''' </summary>
    Private Sub ConfiguracionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguracionToolStripMenuItem.Click
        config.MdiParent = Me
        config.Show()
    End Sub

    Private Sub CorteInicialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorteInicialToolStripMenuItem.Click
        cajai.MdiParent = Me
        cajai.Show()
    End Sub

    Private Sub SalidaDeEfectivoDeCajaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalidaDeEfectivoDeCajaToolStripMenuItem.Click
        scaja.MdiParent = Me
        scaja.Show()
    End Sub

    Private Sub AltasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltasToolStripMenuItem.Click
        ainv.MdiParent = Me
        ainv.Show()
    End Sub

    Private Sub BajasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BajasToolStripMenuItem.Click
        binv.MdiParent = Me
        binv.Show()
    End Sub

    Private Sub VentasPorFechaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VentasPorFechaToolStripMenuItem.Click
        cvenf.MdiParent = Me
        cvenf.Show()
    End Sub

    Private Sub FaltantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaltantesToolStripMenuItem.Click
        ShortageForm.MdiParent = Me
        ShortageForm.Show()
    End Sub

    Private Sub ExistenciasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExistenciasToolStripMenuItem.Click
        ProductStockForm.MdiParent = Me
        ProductStockForm.Show()
    End Sub

    Private Sub BajasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BajasToolStripMenuItem1.Click
        InventoryWriteOffQueryForm.MdiParent = Me
        InventoryWriteOffQueryForm.Show()
    End Sub


    Private Sub CortePoFechaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CortePoFechaToolStripMenuItem.Click
        cca.MdiParent = Me
        cca.Show()
    End Sub



    ''' <summary>
    ''' The four toolbar buttons open the same forms as their matching menu items, and the whole
    ''' toolbar is disabled when the license check fails.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        aarticulos.MdiParent = Me
        aarticulos.Show()
    End Sub


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        venta.MdiParent = Me
        venta.Show()
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ainv.MdiParent = Me
        ainv.Show()
    End Sub


    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        binv.MdiParent = Me
        binv.Show()
    End Sub

    ''' <summary>
    ''' Opens the import/export form as a child of this window, the same way as the other menu
    ''' entries.
    ''' </summary>
    Private Sub ImportacionExportacionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportacionExportacionToolStripMenuItem.Click
        importa.MdiParent = Me
        importa.Show()
    End Sub
End Class
