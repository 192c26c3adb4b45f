Imports System.Data.SQLite
Imports System.ComponentModel

Public Class seguridad

    ''' <summary>
    ''' The DefaultValue attribute only tells the designer which value counts as unchanged. The
    ''' runtime default comes from the field initializer below.
    ''' </summary>
    <DefaultValue(False), Description("Define si se habilita el botón cerrar en el formulario")>
    Public Property EnabledCerrar() As Boolean
        Get
            Return _enabledcerrar
        End Get
        Set(ByVal value As Boolean)
            ' The setter only stores the flag. CreateParams is read when the window handle is
            ' created, so a change made after the form is shown does not take effect until the
            ' handle is recreated.
            If Not _enabledcerrar = value Then
                _enabledcerrar = value
            End If
        End Set
    End Property
    Private _enabledcerrar As Boolean = false

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' The style bit is added to the base parameters with Or, so every other class style
            ' set by the base form is kept.
            Dim cp = MyBase.CreateParams
            'Elimina el botón cerrar de forma similar a como hace esta respuesta en StackOverflow:
            'http://stackoverflow.com/questions/4194639/prevent-user-from-closing-a-form-in-c
            If Not _enabledcerrar Then cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property


    ''' <summary>
    ''' Counts failed logins for the lifetime of this form instance. It is never reset, so the third
    ''' failure closes the system, whether or not those failures were consecutive.
    ''' </summary>
    Dim conta As Integer

    ''' <summary>
    ''' What empleados.contra keeps for a password: a random salt and the PBKDF2 hash of the password
    ''' with it, both in base64 and joined by ":", so the table never holds the password itself.
    ''' Given the value kept for an employee (guardada), its salt is used again, so the result
    ''' equals guardada only for the same password.
    ''' </summary>
    Public Shared Function Cifrar(contra As String, Optional guardada As String = "") As String
        ' Sixteen bytes of salt. Encoded, the result is 24 base64 characters, then ":", then 44
        ' characters for the 32-byte hash, 69 in all.
        Dim sal(15) As Byte
        ' Like "*:*" is true for any text containing a colon. For an unknown user, the lookup
        ' yields an empty string, so a fresh random salt is used and the result cannot equal any
        ' stored value.
        If guardada Like "*:*" Then
            sal = Convert.FromBase64String(Split(guardada, ":")(0))
        Else
            Security.Cryptography.RandomNumberGenerator.Create().GetBytes(sal)
        End If
        ' The iteration count, hash algorithm and output length must stay the same as when the
        ' stored values were made, or no existing password will match.
        Using derivada As New Security.Cryptography.Rfc2898DeriveBytes(contra, sal, 100000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(sal) & ":" & Convert.ToBase64String(derivada.GetBytes(32))
        End Using
    End Function

    Public Sub verifica()
        ' Either box being empty is enough to shut down, and the main form is closed even if
        ' closing the connection throws.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MsgBox("No Se Capturo Usuario Y Contraseña Por lo tanto se cerrara el sistema", MsgBoxStyle.Information, "Imformacion Del Sistema")
            Try
                Form1.conexion.Close()
                MsgBox("Cerrando y Desconectando el Sistema", MsgBoxStyle.Information, "Informacion Del Sistema")
            Catch ex As Exception
                MsgBox("no se desconecto correctamente")
            End Try
            Form1.Close()
        End If

    End Sub

    Private Sub seguridad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Dim sql As String
        Dim comando As New SQLiteCommand
        Dim adaptador As New SQLiteDataAdapter
        Dim dataset As New DataSet
        ' A row is returned only when the user id exists and the stored contra equals the hash
        ' recomputed with that row's own salt.
        sql = "SELECT * FROM empleados WHERE idemp = @idemp AND contra= @contra"

        comando = New SQLiteCommand(sql, Form1.conexion)
        comando.Parameters.AddWithValue("@idemp", TextBox1.Text)
        ' The typed password is hashed with the salt kept for this user (see Cifrar).
        Dim guardada As New SQLiteCommand("SELECT contra FROM empleados WHERE idemp = @idemp", Form1.conexion)
        guardada.Parameters.AddWithValue("@idemp", TextBox1.Text)
        ' ExecuteScalar returns the contra of the first matching row. Convert.ToString turns a
        ' missing row into an empty string, which Cifrar treats as "no salt".
        comando.Parameters.AddWithValue("@contra", Cifrar(TextBox2.Text, Convert.ToString(guardada.ExecuteScalar())))
        Dim registro As SQLiteDataReader

        registro = comando.ExecuteReader()

        Dim ultimo As Integer

        If registro.Read() Then
            ' The reader only tests for a match. The adapter then runs the same command again to
            ' load the row into a DataSet.
            registro.Close()
            adaptador = New SQLiteDataAdapter(comando)
            dataset = New DataSet
            adaptador.Fill(dataset, "empleados")
            ' Index of the last returned row, for example 0 when the id matches exactly one
            ' employee.
            ultimo = dataset.Tables("empleados").Rows.Count - 1

            ' These Form1 fields hold the session's user data and role for the rest of the
            ' program.
            Form1.permiso = dataset.Tables("empleados").Rows(ultimo).Item("permiso")
            Form1.mnempleado = dataset.Tables("empleados").Rows(ultimo).Item("nempleado")
            Form1.mnomem = dataset.Tables("empleados").Rows(ultimo).Item("nombre")
            Form1.midemp = dataset.Tables("empleados").Rows(ultimo).Item("idemp")

            MsgBox("Iniciando sesion", MsgBoxStyle.Information, "Mensaje Del Sistema")

            ' Roles are compared as exact strings. A value other than the three handled here
            ' matches no branch, so the login form stays open and the main menus are left as they
            ' were.
            If Form1.permiso = "SUPER USUARIO" Then

                Form1.Text = "LanvoVel - Punto de Venta - Version (1.0) Bienvenido Usuario " & Form1.mnomem & "  (  " & Form1.permiso & "  ) "
                Form1.MenuStrip1.Enabled = True
                Form1.CatalogoToolStripMenuItem.Enabled = True
                Form1.CajaToolStripMenuItem.Enabled = True
                Form1.ConsultasToolStripMenuItem.Enabled = True
                Form1.VentasToolStripMenuItem.Enabled = True

                Form1.CorteDeCajaToolStripMenuItem.Enabled = True
                Form1.ConsultasToolStripMenuItem.Enabled = True
                Form1.InventariosToolStripMenuItem.Enabled = True
                Form1.ConfiguracionToolStripMenuItem.Enabled = True
                Form1.SalirToolStripMenuItem.Enabled = True
                Form1.ToolStrip1.Enabled = True
                ' The next form is shown before this one closes.
                cajai.Show()
                Me.Close()
            Else
                If Form1.permiso = "ADMINISTRADOR" Then

                    Form1.MenuStrip1.Enabled = True
                    ' Administrators get the menu bar but not the configuration menu. Other items
                    ' keep whatever state they already had.
                    Form1.ConfiguracionToolStripMenuItem.Enabled = False
                    Form1.Text = "LanvoVel - Punto de Venta - Version (1.0) Bienvenido Usuario " & Form1.mnomem & "  ( " & Form1.permiso & " )"
                    cajai.Show()
                    Me.Close()

                Else
                    If Form1.permiso = "USUARIO" Then

                        Form1.MenuStrip1.Enabled = True
                        Form1.Text = "LanvoVel - Punto de Venta - Version (1.0) Bienvenido Usuario " & Form1.mnomem & "  ( " & Form1.permiso & " )"
                        Form1.ConfiguracionToolStripMenuItem.Enabled = False
                        ' Plain users also lose the employees menu.
                        Form1.EmpleadosToolStripMenuItem.Enabled = False
                        Form1.ToolStrip1.Enabled = True
                        cajai.Show()

                        Me.Close()

                    End If


                End If

            End If

        Else
            registro.Close()
            ' Failed attempt: the boxes are cleared and focus returns to the user field for a
            ' retry.
            conta += 1
            MsgBox("Usuario o Contraseña incorrecta", MsgBoxStyle.Critical, "mensaje del sistema")
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox1.Focus()
            ' The exact comparison works because the counter rises by one per failure.
            If conta = 3 Then
                Form1.conexion.Close()
                MsgBox("Usuario no existe se cerrara el sistema", MsgBoxStyle.Critical, "mensaje del sistema")
                MsgBox("Llame al administrador", MsgBoxStyle.Critical, "mensaje del sistema")
                Form1.Close()
            End If

        End If

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Every path here closes the system. Boxes that fail this test have a user but no
        ' password, and verifica then closes on the empty password.
        If TextBox1.Text = "" Or TextBox2.Text <> "" Then
            Try
                Form1.conexion.Close()
                MsgBox("Cerrando y Desconectando el Sistema", MsgBoxStyle.Information, "Informacion Del Sistema")
            Catch ex As Exception
                MsgBox("no se desconecto correctamente")
            End Try
            Form1.Close()
        Else
            verifica()
        End If

    End Sub

    Private Sub seguridad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into Tab so it moves focus to the next control. The form only sees its
        ' controls' key presses when KeyPreview is enabled.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
