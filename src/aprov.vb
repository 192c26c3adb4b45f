Imports System.Data.SQLite

''' <summary>
''' Supplier form for the prov table: TextBox1 holds the key fidp, TextBox2 to TextBox5 hold nombre,
''' tel, contac and area, and the buttons enable and disable one another to move the form between
''' looking up, entering, editing and idle.
''' </summary>
Public Class aprov
    Private Sub TextBox1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        Dim consulta As String
        Dim comando As New SQLiteCommand
        Dim datos As New SQLiteDataAdapter
        Dim ds As New DataSet
        ' Only when Form1.msw is 1 is the number taken from Form1.mnprov and looked up. Any other
        ' value is treated as an unregistered supplier and opens the fields for entry. Either way
        ' the box is then locked, and the validation Mono repeats each time the form is activated
        ' again (after the message, for one) does nothing; else the message would never end.
        If Not TextBox1.Enabled Then Exit Sub
        If Form1.msw = 1 Then
            ' Whatever was typed is replaced by Form1.mnprov before the query runs, so the lookup
            ' always uses that value.
            TextBox1.Text = Form1.mnprov
            consulta = "SELECT * FROM prov WHERE fidp = @fidp "
            comando = New SQLiteCommand(consulta, Form1.conexion)
            comando.Parameters.AddWithValue("@fidp", TextBox1.Text)
            Dim lector As SQLiteDataReader
            ' The reader only tests whether a matching row exists. It is closed in both branches
            ' before anything else runs, which frees the command so the adapter below can execute
            ' it again.
            lector = comando.ExecuteReader()
            If lector.Read() Then
                lector.Close()
                datos = New SQLiteDataAdapter(comando)
                ds = New DataSet
                datos.Fill(ds, "prov")
                Dim cuentas As Integer
                ' Index of the last row returned; with one match, Count 1 gives index 0.
                cuentas = (ds.Tables("prov").Rows.Count) - 1
                TextBox2.Text = ds.Tables("prov").Rows(cuentas).Item("nombre")
                TextBox3.Text = ds.Tables("prov").Rows(cuentas).Item("tel")
                TextBox4.Text = ds.Tables("prov").Rows(cuentas).Item("contac")
                TextBox5.Text = ds.Tables("prov").Rows(cuentas).Item("area")
                ' Disabling the box here is what lets the guard at the top of this handler skip
                ' later validations.
                TextBox1.Enabled = False
                MsgBox("El Proveedor ya esta registrado", vbInformation, "Mensaje Del Sistema")
                ' Edit and delete become available only after an existing supplier has been loaded
                ' into the fields.
                Button2.Enabled = True
                Button4.Enabled = True
            Else
                ' No row matches: only the message is shown, TextBox1 stays enabled and the data
                ' fields stay locked.
                lector.Close()
                MsgBox("El Proveedor no esta registrado", vbInformation, "Mensaje Del Sistema")
            End If
        Else
            MsgBox("El Proveedor no esta registrado", vbInformation, "Mensaje Del Sistema")
            ' Opens the data fields and Save (Button1) so a new supplier can be typed in. Its
            ' number is assigned at save time, not here.
            TextBox1.Enabled = False
            TextBox2.Enabled = True
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            TextBox5.Enabled = True
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a new lookup by reopening TextBox1 and disabling itself until a save, update, delete
    ''' or cancel turns it back on. It then shows bprov.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        TextBox1.Enabled = True
        TextBox1.Focus()
        Button7.Enabled = False
        bprov.Show()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cod, i As Integer
        Dim consulta As String
        Dim datos As New SQLiteDataAdapter
        Dim ds As New DataSet
        ' The whole table is read only so its row count and largest key can be worked out in
        ' memory.
        consulta = "select * from prov"
        datos = New SQLiteDataAdapter(consulta, Form1.conexion)
        ds = New DataSet
        datos.Fill(ds, "prov")
        ' The new number is the largest fidp plus one. For example, if the largest is 7, the new
        ' supplier gets 8, whatever order the rows are read in.
        i = (ds.Tables("prov").Rows.Count)
        If i = 0 Then
            ' On an empty table the first supplier gets number 1.
            cod = 1
        Else
            ' Compute returns an Object, which is converted to Integer on assignment, so fidp
            ' values must be numeric for the increment to work.
            cod = ds.Tables("prov").Compute("MAX(fidp)", "")
            cod = cod + 1
            TextBox1.Text = cod
        End If
        Try
            Dim comando As New SQLiteCommand("INSERT INTO prov (fidp,nombre,tel,contac,area)VALUES(@fidp,@nombre,@tel,@contac,@area)", Form1.conexion)
            ' The key is sent as text, like the other fields.
            comando.Parameters.AddWithValue("@fidp", CStr(cod))
            comando.Parameters.AddWithValue("@nombre", TextBox2.Text)
            comando.Parameters.AddWithValue("@tel", TextBox3.Text)
            comando.Parameters.AddWithValue("@contac", TextBox4.Text)
            comando.Parameters.AddWithValue("@area", TextBox5.Text)
            comando.CommandType = CommandType.Text
            comando.ExecuteNonQuery()
            MsgBox("Se Guardo Exitosamente", vbInformation, "Mensaje del Sistema")
            ' After a save the form returns to its idle state: every field is locked and cleared,
            ' and Button7 is the only way to begin again.
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            TextBox5.Enabled = False
            Button1.Enabled = False
            Button7.Enabled = True
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            TextBox5.Clear()
            Button7.Focus()
        Catch ex As Exception
            ' Any exception, including one from the insert, shows only this code. The fields keep
            ' their contents, so the save can be tried again.
            MsgBox("Error 001", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    ''' <summary>
    ''' Only the data fields are opened. TextBox1 stays locked because its value is the key the
    ''' update in Button3 matches on.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1.Enabled = False
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        TextBox5.Enabled = True
        Button3.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Updates the row whose fidp equals the text in TextBox1. The key itself is never
            ' changed.
            Dim consulta As New SQLiteCommand("UPDATE prov SET nombre = @nombre,tel = @tel,contac = @contac,area = @area WHERE fidp = @fidp ", Form1.conexion)
            consulta.Parameters.AddWithValue("@nombre", TextBox2.Text)
            consulta.Parameters.AddWithValue("@tel", TextBox3.Text)
            consulta.Parameters.AddWithValue("@contac", TextBox4.Text)
            consulta.Parameters.AddWithValue("@area", TextBox5.Text)
            consulta.Parameters.AddWithValue("@fidp", TextBox1.Text)
            consulta.ExecuteNonQuery()
            MsgBox("SE ACTUALIZO CORRECTAMENTE")
            ' Same idle reset as after a save, and it also disables Edit, Update and Delete.
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            TextBox5.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button7.Enabled = True
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            TextBox5.Clear()
            Button7.Focus()
        Catch ex As Exception
            MsgBox("ERROR 002")
        End Try

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim eliminarreg As String
            eliminarreg = "DELETE FROM prov WHERE fidp = @fidp"
            ' Removes the row whose fidp is in TextBox1, which is the supplier loaded by the
            ' lookup.
            Dim eliminarReg1 As New SQLiteCommand(eliminarreg, Form1.conexion)
            eliminarReg1.Parameters.AddWithValue("@fidp", TextBox1.Text)
            eliminarReg1.ExecuteNonQuery()
            MsgBox("Registro Eliminado", vbInformation, "Mensaje del Sistema")
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            TextBox5.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button7.Enabled = True
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            TextBox5.Clear()
            Button7.Focus()
        Catch ex As Exception
            MsgBox("Error 003", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    ''' <summary>
    ''' Cancel: applies the same idle reset as after an update or delete, without touching the
    ''' database.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
        TextBox5.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button7.Enabled = True
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        Button7.Focus()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter acts like Tab. Marking it handled stops normal processing of the key, and moving focus
    ''' off TextBox1 this way raises its Validating event, which runs the lookup. Keys typed in
    ''' child controls reach this handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub aprov_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub aprov_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
