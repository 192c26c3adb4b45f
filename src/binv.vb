Imports System.Data.SQLite
''' <summary>
''' Bajas de inventario: each save records one write-off in binv, under the next folio, and lowers
''' the product's existencia by the amount.
''' </summary>
Public Class binv

    Private Sub binv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Date.Now.ToShortDateString
    End Sub

    ''' <summary>
    ''' Shows the product's description and stock; False when the Id is not in prod.
    ''' </summary>
    Private Function buscar() As Boolean
        Dim comando As New SQLiteCommand("SELECT descr,existencia FROM prod WHERE idprod = @idprod", Form1.conexion)
        comando.Parameters.AddWithValue("@idprod", TextBox3.Text)
        Dim datos As New SQLiteDataAdapter(comando)
        Dim ds As New DataSet
        datos.Fill(ds, "prod")
        If ds.Tables("prod").Rows.Count = 0 Then
            Return False
        End If
        TextBox4.Text = ds.Tables("prod").Rows(0).Item("descr").ToString
        TextBox5.Text = ds.Tables("prod").Rows(0).Item("existencia").ToString
        Return True
    End Function

    ''' <summary>
    ''' Guardar opens only once the Id typed has been found, and closes again when it changes.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        TextBox4.Clear()
        TextBox5.Clear()
        Button1.Enabled = False
    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        If String.IsNullOrEmpty(TextBox3.Text) Then
            Return
        End If
        If buscar() Then
            Button1.Enabled = True
        Else
            MsgBox("El Producto no esta registrado", vbInformation, "Mensaje Del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Takes digits, control keys and one decimal point.
    ''' </summary>
    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox6.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf e.KeyChar = "." And TextBox6.Text.IndexOf(".") < 0 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Val(TextBox6.Text) <= 0 Or String.IsNullOrEmpty(TextBox7.Text) Then
            MsgBox("Este campo es Obligatorio")
            Return
        End If
        Dim datos As New SQLiteDataAdapter("SELECT fidbi FROM binv ORDER BY fidbi", Form1.conexion)
        Dim ds As New DataSet
        datos.Fill(ds, "binv")
        Dim folio As Integer
        ' The first write-off gets 1; otherwise the last folio plus one.
        If ds.Tables("binv").Rows.Count = 0 Then
            folio = 1
        Else
            folio = ds.Tables("binv").Rows(ds.Tables("binv").Rows.Count - 1).Item("fidbi") + 1
        End If
        Try
            Dim comando As New SQLiteCommand("INSERT INTO binv (fidbi,fecha,idprod,cant,motivo,idemp)VALUES(@fidbi,@fecha,@idprod,@cant,@motivo,@idemp)", Form1.conexion)
            comando.Parameters.AddWithValue("@fidbi", folio)
            ' Stored as year-month-day text, the form the Bajas consult compares.
            comando.Parameters.AddWithValue("@fecha", Convert.ToDateTime(TextBox1.Text).ToString("yyyy-MM-dd"))
            comando.Parameters.AddWithValue("@idprod", TextBox3.Text)
            comando.Parameters.AddWithValue("@cant", CDec(TextBox6.Text))
            comando.Parameters.AddWithValue("@motivo", TextBox7.Text)
            comando.Parameters.AddWithValue("@idemp", Form1.midemp)
            comando.ExecuteNonQuery()
            Dim existencia As New SQLiteCommand("UPDATE prod SET existencia = existencia - @cant WHERE idprod = @idprod", Form1.conexion)
            existencia.Parameters.AddWithValue("@cant", CDec(TextBox6.Text))
            existencia.Parameters.AddWithValue("@idprod", TextBox3.Text)
            existencia.ExecuteNonQuery()
            MsgBox("Se Guardo Exitosamente", vbInformation, "Mensaje del Sistema")
            TextBox2.Text = folio
            buscar()
            TextBox6.Clear()
            TextBox7.Clear()
        Catch ex As Exception
            MsgBox("Error 001", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1.Text = Date.Now.ToShortDateString
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox3.Focus()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub binv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab. KeyPreview lets the form see the key before the focused box does.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
