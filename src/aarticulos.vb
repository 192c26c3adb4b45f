Imports System.Data.SQLite

Public Class aarticulos
    Private Sub TextBox1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        Dim consulta As String
        Dim comando As New SQLiteCommand
        Dim datos As New SQLiteDataAdapter
        Dim ds As New DataSet
        ' Focus leaving an empty box (Salir, Nuevo) looks nothing up.
        If TextBox1.Text = "" Then Return
        ' idprod is text, so an id such as 0075 is looked up and kept with its zeros.
        consulta = "SELECT * FROM prod WHERE idprod = @idprod"
        comando = New SQLiteCommand(consulta, Form1.conexion)
        comando.Parameters.AddWithValue("@idprod", TextBox1.Text)
        datos = New SQLiteDataAdapter(comando)
        ds = New DataSet
        datos.Fill(ds, "prod")
        TextBox1.Enabled = False
        If ds.Tables("prod").Rows.Count > 0 Then
            Dim fila As DataRow = ds.Tables("prod").Rows(0)
            TextBox2.Text = fila.Item("descr").ToString()
            TextBox3.Text = fila.Item("clase").ToString()
            TextBox4.Text = fila.Item("precio").ToString()
            TextBox5.Text = fila.Item("eximinim").ToString()
            TextBox6.Text = fila.Item("existencia").ToString()
            TextBox7.Text = fila.Item("eximaxim").ToString()
            TextBox8.Text = fila.Item("unidad").ToString()
            TextBox9.Text = fila.Item("imp").ToString()
            ComboBox1.Text = fila.Item("civa").ToString()
            MsgBox("El Articulo ya esta registrado", vbInformation, "Mensaje Del Sistema")
            ' Edit and delete are enabled only after a record has been found.
            Button2.Enabled = True
            Button4.Enabled = True
        Else
            MsgBox("El Articulo no esta registrado", vbInformation, "Mensaje Del Sistema")
            campos(True)
            ComboBox1.SelectedIndex = 0
            Button1.Enabled = True
        End If
    End Sub

    Private Sub campos(estado As Boolean)
        TextBox2.Enabled = estado
        TextBox3.Enabled = estado
        TextBox4.Enabled = estado
        TextBox5.Enabled = estado
        TextBox6.Enabled = estado
        TextBox7.Enabled = estado
        TextBox8.Enabled = estado
        TextBox9.Enabled = estado
        ComboBox1.Enabled = estado
    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state, ready for the next id, without touching the
    ''' database.
    ''' </summary>
    Private Sub reiniciar()
        campos(False)
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox8.Clear()
        TextBox9.Clear()
        ComboBox1.SelectedIndex = -1
        TextBox1.Clear()
        TextBox1.Enabled = True
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim numprod, num1, regcount1 As Integer
        Dim strsql As String
        Dim adapterartic As New SQLiteDataAdapter
        Dim ds1 As New DataSet
        ' The next nprod is computed as importa does: one more than the nprod of the last row
        ' returned, or 1 on an empty table.
        strsql = "select * from prod"
        adapterartic = New SQLiteDataAdapter(strsql, Form1.conexion)
        ds1 = New DataSet
        adapterartic.Fill(ds1, "prod")
        regcount1 = ds1.Tables("prod").Rows.Count
        If regcount1 <> 0 Then
            num1 = regcount1 - 1
            numprod = ds1.Tables("prod").Rows(num1)("nprod")
            numprod = numprod + 1
        Else
            numprod = 1
        End If
        Try
            Dim comando As New SQLiteCommand("INSERT INTO prod (nprod,idprod,descr,clase,precio,existencia,eximinim,eximaxim,unidad,imp,civa)VALUES(@nprod,@idprod,@descr,@clase,@precio,@existencia,@eximinim,@eximaxim,@unidad,@imp,@civa)", Form1.conexion)
            comando.Parameters.AddWithValue("@nprod", numprod)
            comando.Parameters.AddWithValue("@idprod", TextBox1.Text)
            comando.Parameters.AddWithValue("@descr", TextBox2.Text)
            comando.Parameters.AddWithValue("@clase", TextBox3.Text)
            ' A number box left empty or holding text throws here, and the catch reports it.
            comando.Parameters.AddWithValue("@precio", CDec(TextBox4.Text))
            comando.Parameters.AddWithValue("@existencia", CDec(TextBox6.Text))
            comando.Parameters.AddWithValue("@eximinim", CDec(TextBox5.Text))
            comando.Parameters.AddWithValue("@eximaxim", CDec(TextBox7.Text))
            comando.Parameters.AddWithValue("@unidad", TextBox8.Text)
            comando.Parameters.AddWithValue("@imp", CInt(TextBox9.Text))
            comando.Parameters.AddWithValue("@civa", ComboBox1.Text)
            comando.CommandType = CommandType.Text
            comando.ExecuteNonQuery()
            MsgBox("Se Guardo Exitosamente", vbInformation, "Mensaje del Sistema")
            reiniciar()
        Catch ex As Exception
            MsgBox("Error 001", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        campos(True)
        Button3.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' nprod is not touched, so an updated product keeps its number.
            Dim consulta As New SQLiteCommand("UPDATE prod SET descr = @descr,clase = @clase,precio = @precio,existencia = @existencia,eximinim = @eximinim,eximaxim = @eximaxim,unidad = @unidad,imp = @imp,civa = @civa WHERE idprod = @idprod", Form1.conexion)
            consulta.Parameters.AddWithValue("@descr", TextBox2.Text)
            consulta.Parameters.AddWithValue("@clase", TextBox3.Text)
            consulta.Parameters.AddWithValue("@precio", CDec(TextBox4.Text))
            consulta.Parameters.AddWithValue("@existencia", CDec(TextBox6.Text))
            consulta.Parameters.AddWithValue("@eximinim", CDec(TextBox5.Text))
            consulta.Parameters.AddWithValue("@eximaxim", CDec(TextBox7.Text))
            consulta.Parameters.AddWithValue("@unidad", TextBox8.Text)
            consulta.Parameters.AddWithValue("@imp", CInt(TextBox9.Text))
            consulta.Parameters.AddWithValue("@civa", ComboBox1.Text)
            consulta.Parameters.AddWithValue("@idprod", TextBox1.Text)
            consulta.ExecuteNonQuery()
            MsgBox("SE ACTUALIZO CORRECTAMENTE")
            reiniciar()
        Catch ex As Exception
            MsgBox("ERROR 002")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim eliminarReg1 As New SQLiteCommand("DELETE FROM prod WHERE idprod = @idprod", Form1.conexion)
            eliminarReg1.Parameters.AddWithValue("@idprod", TextBox1.Text)
            eliminarReg1.ExecuteNonQuery()
            MsgBox("Registro Eliminado", vbInformation, "Mensaje del Sistema")
            reiniciar()
        Catch ex As Exception
            MsgBox("Error 003", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        reiniciar()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub aarticulos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter acts as Tab.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
