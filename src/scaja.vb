' Records cash-box entries in the SQLite table scaja through the connection shared on Form1,
' tagged with Form1.midemp. Enter acts as Tab, and the Leave handlers on TextBox3 and TextBox4
' move focus forward only when each holds text, ending at the amount box. Validating a non-empty
' amount enables Button1, which assigns the next folio, inserts the row and shows the folio in
' TextBox2. Button2 resets the fields for another entry.
Imports System.Data.SQLite
Public Class scaja

    Dim cant As Decimal
    Private Sub scaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The date box starts at today's date in the current culture's short format, and Button1
        ' later parses it back with that same culture.
        TextBox1.Text = Date.Now.ToShortDateString
    End Sub

    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = vbBack Then
            Return
        End If

        ' Digits, Backspace and other control keys go through, while any other character except
        ' '.' is swallowed so the amount stays numeric.
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf (e.KeyChar = "." And Not TextBox5.Text.IndexOf(".")) Then
            e.Handled = True
        ElseIf (e.KeyChar = ".") Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox5.Validating
        ' An empty amount only warns: the event is not cancelled, so focus may still leave and
        ' Button1 keeps whatever state it had.
        If String.IsNullOrEmpty(TextBox5.Text) Then
            MsgBox("Este campo es Obligatorio")
        Else
            FormatCurrency(TextBox5.Text)
            Button1.Enabled = True
            Button1.Focus()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FormatNumber(TextBox5.Text)
        Dim au As New SQLiteDataAdapter
        Dim tbapertura As New DataSet
        Dim cad As String
        cad = "select * from scaja"
        au = New SQLiteDataAdapter(cad, Form1.conexion)
        tbapertura = New DataSet()
        au.Fill(tbapertura, "scaja")
        Dim folios As Integer
        Dim nreg As Integer
        ' The next folio is the fids of the last row the query returns plus one, so a last fids of
        ' 7 gives 8, and an empty table starts at 1.
        Dim regcont As Integer = tbapertura.Tables("scaja").Rows.Count
        If regcont = 0 Then
            folios = 1
        Else
            nreg = tbapertura.Tables("scaja").Rows.Count - 1
            folios = tbapertura.Tables("scaja").Rows(nreg)("fids")
            folios = folios + 1
        End If
        Try
            Dim comando As New SQLiteCommand("INSERT INTO scaja (fids,fecha,motivo,ref,cant,idemp)VALUES(@fids,@fecha,@motivo,@ref,@cant,@idemp)", Form1.conexion)
            comando.Parameters.AddWithValue("@fids", CStr(folios))
            ' The date text is parsed and stored as year-month-day text, so a date the culture
            ' cannot parse throws and lands in the Catch.
            comando.Parameters.AddWithValue("@fecha", Convert.ToDateTime(TextBox1.Text).ToString("yyyy-MM-dd"))
            comando.Parameters.AddWithValue("@motivo", TextBox3.Text)
            comando.Parameters.AddWithValue("@ref", TextBox4.Text)
            comando.Parameters.AddWithValue("@cant", TextBox5.Text)
            comando.Parameters.AddWithValue("@idemp", Form1.midemp)
            comando.CommandType = CommandType.Text
            comando.ExecuteNonQuery()
            MsgBox("Se Guardo Exitosamente", vbInformation, "Mensaje del Sistema")
            ' TextBox2 shows the folio only after the insert succeeds; on any failure the generic
            ' message appears and the folio box is left as it was.
            TextBox2.Text = folios
        Catch ex As Exception
            MsgBox("Error 001", vbExclamation, "Mensaje del Sistema")
            Return
        End Try

    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        ' Under Mono, opening the form and closing each message raise Leave while the box is still
        ' the active control: only a move to another control counts, else the message never ends.
        ' Mono also moves focus on before Leave, so the Focus below takes it from TextBox4 again.
        If ActiveControl Is TextBox3 Then Exit Sub
        If String.IsNullOrEmpty(TextBox3.Text) Then
            MsgBox("Este campo es Obligatorio")
            TextBox3.Focus()
        Else
            TextBox4.Focus()
        End If
    End Sub

    Private Sub TextBox4_Leave(sender As Object, e As EventArgs) Handles TextBox4.Leave
        ' Going back to Motivo (as TextBox3_Leave sends it) leaves this box unchecked.
        If ActiveControl Is TextBox4 Or ActiveControl Is TextBox3 Then Exit Sub
        If String.IsNullOrEmpty(TextBox4.Text) Then
            MsgBox("Este campo es Obligatorio")
            TextBox4.Focus()
        Else
            TextBox5.Focus()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1.Text = Date.Now.ToShortDateString
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox1.Focus()

    End Sub

    Private Sub scaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Turning Enter into Tab moves focus to the next control, which raises the Leave checks on
        ' the text boxes.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
