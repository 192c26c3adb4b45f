Imports System.Data.SQLite

Public Class aempleado
    ''' <summary>
    ''' The contra value of the employee found, kept so that an edit that leaves the password box
    ''' as it was stores it unchanged instead of hashing the hash.
    ''' </summary>
    Dim guardada As String

    ''' <summary>
    ''' The lookup runs when focus leaves the Id empleado box after Buscar enables it. Either outcome
    ''' disables the box, so a repeated validation (Mono raises one on the next click) does nothing.
    ''' </summary>
    Private Sub TextBox2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating
        Dim consulta As String
        Dim comando As New SQLiteCommand
        Dim datos As New SQLiteDataAdapter
        Dim ds As New DataSet
        If TextBox2.Text = "" Or Not TextBox2.Enabled Then Exit Sub
        consulta = "SELECT * FROM empleados WHERE idemp = @idemp "
        comando = New SQLiteCommand(consulta, Form1.conexion)
        comando.Parameters.AddWithValue("@idemp", TextBox2.Text)
        Dim lector As SQLiteDataReader
        lector = comando.ExecuteReader()
        If lector.Read() Then
            lector.Close()
            datos = New SQLiteDataAdapter(comando)
            ds = New DataSet
            datos.Fill(ds, "empleados")
            Dim cuentas As Integer
            cuentas = (ds.Tables("empleados").Rows.Count) - 1
            TextBox1.Text = ds.Tables("empleados").Rows(cuentas).Item("nempleado")
            guardada = ds.Tables("empleados").Rows(cuentas).Item("contra")
            TextBox3.Text = guardada
            TextBox4.Text = ds.Tables("empleados").Rows(cuentas).Item("nombre")
            ComboBox1.Text = ds.Tables("empleados").Rows(cuentas).Item("permiso")
            MsgBox("El Empleado ya esta registrado", vbInformation, "Mensaje Del Sistema")
            TextBox2.Enabled = False
            Button2.Enabled = True
            Button4.Enabled = True
        Else
            lector.Close()
            MsgBox("El Empleado no esta registrado", vbInformation, "Mensaje Del Sistema")
            TextBox2.Enabled = False
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            ComboBox1.Enabled = True
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        TextBox2.Enabled = True
        TextBox2.Focus()
        Button7.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim inicio, cod, i As Integer
        Dim consulta As String
        Dim datos As New SQLiteDataAdapter
        Dim ds As New DataSet
        consulta = "select * from empleados"
        datos = New SQLiteDataAdapter(consulta, Form1.conexion)
        ds = New DataSet
        datos.Fill(ds, "empleados")
        ' The new number is the nempleado of the last row returned plus one, 1 on an empty table.
        i = (ds.Tables("empleados").Rows.Count)
        If i = 0 Then
            cod = 1
        Else
            inicio = (ds.Tables("empleados").Rows.Count) - 1
            cod = ds.Tables("empleados").Rows(inicio).Item("nempleado")
            cod = cod + 1
        End If
        TextBox1.Text = cod
        Try
            Dim comando As New SQLiteCommand("INSERT INTO empleados (nempleado,idemp,contra,nombre,permiso)VALUES(@nempleado,@idemp,@contra,@nombre,@permiso)", Form1.conexion)
            comando.Parameters.AddWithValue("@nempleado", cod)
            comando.Parameters.AddWithValue("@idemp", TextBox2.Text)
            comando.Parameters.AddWithValue("@contra", seguridad.Cifrar(TextBox3.Text))
            comando.Parameters.AddWithValue("@nombre", TextBox4.Text)
            comando.Parameters.AddWithValue("@permiso", ComboBox1.Text)
            comando.CommandType = CommandType.Text
            comando.ExecuteNonQuery()
            MsgBox("Se Guardo Exitosamente", vbInformation, "Mensaje del Sistema")
            Limpiar()
        Catch ex As Exception
            MsgBox("Error 001", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox2.Enabled = False
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        ComboBox1.Enabled = True
        Button3.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            Dim consulta As New SQLiteCommand("UPDATE empleados SET contra = @contra,nombre = @nombre,permiso = @permiso WHERE idemp = @idemp ", Form1.conexion)
            consulta.Parameters.AddWithValue("@contra", If(TextBox3.Text = guardada, guardada, seguridad.Cifrar(TextBox3.Text)))
            consulta.Parameters.AddWithValue("@nombre", TextBox4.Text)
            consulta.Parameters.AddWithValue("@permiso", ComboBox1.Text)
            consulta.Parameters.AddWithValue("@idemp", TextBox2.Text)
            consulta.ExecuteNonQuery()
            MsgBox("SE ACTUALIZO CORRECTAMENTE")
            Limpiar()
        Catch ex As Exception
            MsgBox("ERROR 002")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim eliminarReg1 As New SQLiteCommand("DELETE FROM empleados WHERE idemp = @idemp", Form1.conexion)
            eliminarReg1.Parameters.AddWithValue("@idemp", TextBox2.Text)
            eliminarReg1.ExecuteNonQuery()
            MsgBox("Registro Eliminado", vbInformation, "Mensaje del Sistema")
            Limpiar()
        Catch ex As Exception
            MsgBox("Error 003", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Limpiar()
    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state without touching the database.
    ''' </summary>
    Private Sub Limpiar()
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
        ComboBox1.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button7.Enabled = True
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        ComboBox1.SelectedIndex = -1
        Button7.Focus()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub aempleado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
