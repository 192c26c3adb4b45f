Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Drawing.Printing

''' <summary>
''' Sales counter. Products are looked up by Id, each quantity adds a grid row, and Guardar saves
''' the venta row, lowers the stock of every product sold and prints the ticket.
''' </summary>
Public Class venta
    Dim precio As Decimal
    Dim imp As Decimal
    Dim civa As String
    Dim importe As Decimal
    Dim iva As Decimal
    Dim subtotal As Decimal
    Dim tiva As Decimal
    ''' <summary>
    ''' Row last clicked in the grid; Button2 removes it. -1 when no row is chosen.
    ''' </summary>
    Dim fila As Integer = -1
    ''' <summary>
    ''' Ticket number (fidv) of the sale being captured; the ticket prints it.
    ''' </summary>
    Dim folio As Integer
    Dim y As Integer

    Private Sub venta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        nueva()
    End Sub

    ''' <summary>
    ''' The next ticket number: the last venta row's fidv plus 1, or 1 on an empty table.
    ''' </summary>
    Private Sub siguiente()
        Dim Da As New SQLiteDataAdapter("select * from venta", Form1.conexion)
        Dim Ds As New DataSet
        Da.Fill(Ds, "venta")
        If Ds.Tables("venta").Rows.Count = 0 Then
            folio = 1
        Else
            folio = Ds.Tables("venta").Rows(Ds.Tables("venta").Rows.Count - 1).Item("fidv")
            folio += 1
        End If
        TextBox2.Text = folio
    End Sub

    ''' <summary>
    ''' Empties the form for the next sale, with today's date and the next ticket number.
    ''' </summary>
    Private Sub nueva()
        siguiente()
        TextBox1.Text = Date.Now.ToShortDateString
        limpiarprod()
        TextBox3.Clear()
        DataGridView1.Rows.Clear()
        subtotal = 0
        tiva = 0
        TextBox10.Text = FormatCurrency(subtotal)
        TextBox11.Text = FormatCurrency(tiva)
        TextBox12.Text = FormatCurrency(subtotal + tiva)
        fila = -1
        Button2.Enabled = False
        Button3.Enabled = False
        TextBox3.Focus()
    End Sub

    Private Sub limpiarprod()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox8.Clear()
        TextBox9.Clear()
        TextBox9.Enabled = False
    End Sub

    ''' <summary>
    ''' Looks the product up when the Id box is left; only a known product opens Cantidad.
    ''' </summary>
    Private Sub TextBox3_Validating(sender As Object, e As CancelEventArgs) Handles TextBox3.Validating
        If TextBox3.Text = "" Then Exit Sub
        Dim comando As New SQLiteCommand("SELECT * FROM prod WHERE idprod = @idprod", Form1.conexion)
        comando.Parameters.AddWithValue("@idprod", TextBox3.Text)
        Dim Da As New SQLiteDataAdapter(comando)
        Dim Ds As New DataSet
        Da.Fill(Ds, "prod")
        If Ds.Tables("prod").Rows.Count > 0 Then
            Dim dr As DataRow = Ds.Tables("prod").Rows(Ds.Tables("prod").Rows.Count - 1)
            precio = dr.Item("precio")
            imp = dr.Item("imp")
            civa = dr.Item("civa")
            TextBox4.Text = dr.Item("descr")
            TextBox5.Text = FormatCurrency(precio)
            TextBox6.Text = dr.Item("existencia")
            TextBox7.Text = imp
            TextBox8.Text = civa
            TextBox9.Enabled = True
            TextBox9.Focus()
        Else
            limpiarprod()
            MsgBox("El Producto no esta registrado", MsgBoxStyle.Exclamation, "Mensaje del Sistema")
            TextBox3.Clear()
            TextBox3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Digits, control keys and one decimal point.
    ''' </summary>
    Private Sub TextBox9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox9.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf e.KeyChar = "." And TextBox9.Text.IndexOf(".") < 0 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the row when Cantidad is left. Example: 3 × $10.00 at 16% with civa "SI" adds $30.00
    ''' to the subtotal and $4.80 to the I.V.A.; with civa "NO" the I.V.A. is unchanged.
    ''' </summary>
    Private Sub TextBox9_Validating(sender As Object, e As CancelEventArgs) Handles TextBox9.Validating
        If TextBox9.Text = "" Or TextBox9.Text = "." Then Exit Sub
        importe = precio * CDec(TextBox9.Text)
        iva = 0
        If civa = "SI" Then iva = importe * imp / 100
        subtotal += importe
        tiva += iva
        TextBox10.Text = FormatCurrency(subtotal)
        TextBox11.Text = FormatCurrency(tiva)
        TextBox12.Text = FormatCurrency(subtotal + tiva)
        DataGridView1.Rows.Add(TextBox3.Text, TextBox4.Text, TextBox9.Text, precio, importe, iva)
        limpiarprod()
        TextBox3.Clear()
        Button3.Enabled = True
        TextBox3.Focus()
    End Sub

    ''' <summary>
    ''' Remembers the clicked row so that Button2 can remove it.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        fila = e.RowIndex
        MsgBox("Para  Eliminar el articulo precione el boton cancelar ", MsgBoxStyle.Exclamation, "Mensaje del sistema")
        Button2.Enabled = True
        Button2.Focus()
    End Sub

    ''' <summary>
    ''' Removes the clicked row and takes its importe and I.V.A. off the totals.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If fila < 0 Or fila >= DataGridView1.Rows.Count Then Exit Sub
        subtotal -= DataGridView1.Rows(fila).Cells(4).Value
        tiva -= DataGridView1.Rows(fila).Cells(5).Value
        TextBox10.Text = FormatCurrency(subtotal)
        TextBox11.Text = FormatCurrency(tiva)
        TextBox12.Text = FormatCurrency(subtotal + tiva)
        DataGridView1.Rows.RemoveAt(fila)
        fila = -1
        Button2.Enabled = False
        If DataGridView1.Rows.Count = 0 Then Button3.Enabled = False
        TextBox3.Focus()
    End Sub

    ''' <summary>
    ''' Saves the sale, lowers each product's stock by the quantity sold, prints the ticket and
    ''' empties the form for the next sale.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        siguiente()
        Try
            Dim cmd001 As New SQLiteCommand("INSERT INTO venta (fidv,fecha,idemp,subtotal,iva,total)VALUES(@fidv,@fecha,@idemp,@subtotal,@iva,@total)", Form1.conexion)
            cmd001.Parameters.AddWithValue("@fidv", folio)
            cmd001.Parameters.AddWithValue("@fecha", Convert.ToDateTime(TextBox1.Text).ToString("yyyy-MM-dd"))
            cmd001.Parameters.AddWithValue("@idemp", Form1.midemp)
            cmd001.Parameters.AddWithValue("@subtotal", subtotal)
            cmd001.Parameters.AddWithValue("@iva", tiva)
            cmd001.Parameters.AddWithValue("@total", subtotal + tiva)
            cmd001.ExecuteNonQuery()
            MsgBox("Se Guardo Exitosamente", MsgBoxStyle.Information, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox("Error 001", MsgBoxStyle.Exclamation, "Mensaje del Sistema")
            Exit Sub
        End Try

        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            Try
                Dim cmd002 As New SQLiteCommand("UPDATE prod SET existencia = existencia - @cant WHERE idprod = @idprod", Form1.conexion)
                cmd002.Parameters.AddWithValue("@cant", CDec(DataGridView1.Rows(r).Cells(2).Value))
                cmd002.Parameters.AddWithValue("@idprod", DataGridView1.Rows(r).Cells(0).Value)
                cmd002.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Error 002", MsgBoxStyle.Exclamation, "Mensaje del Sistema")
            End Try
        Next

        PrintDocument1.PrinterSettings.PrinterName = Form1.mnomim
        PrintDocument1.Print()
        nueva()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        nueva()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub

    ''' <summary>
    ''' Enter acts like Tab. This works on every control because KeyPreview is True. The next
    ''' control is selected directly: under Mono, SendKeys sends the Tab to the active top-level
    ''' window, which for an MDI child is Form1, so the child's focus would not move.
    ''' </summary>
    Private Sub venta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' The ticket is one page laid out at fixed coordinates, like the caja tickets.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim fontitulo As Font = New Font("arial", 6, FontStyle.Regular)
        Dim FuenteNegrita As Font = New Font("arial", 8, FontStyle.Bold)

        e.Graphics.DrawString(Form1.memp, FuenteNegrita, Brushes.Black, 1, 1)
        e.Graphics.DrawString(Form1.mdirec, fontitulo, Brushes.Black, 1, 15)
        e.Graphics.DrawString(Form1.mcolonia, fontitulo, Brushes.Black, 1, 25)
        e.Graphics.DrawString(Form1.mciudad & " " & Form1.mestado, fontitulo, Brushes.Black, 1, 35)

        e.Graphics.DrawString("Ticket # :", fontitulo, Brushes.Black, 1, 50)
        e.Graphics.DrawString(folio, fontitulo, Brushes.Black, 40, 50)
        e.Graphics.DrawString("fecha:", fontitulo, Brushes.Black, 1, 60)
        e.Graphics.DrawString(TextBox1.Text, fontitulo, Brushes.Black, 40, 60)

        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", fontitulo, Brushes.Black, 1, 75)
        e.Graphics.DrawString("Cant", fontitulo, Brushes.Black, 1, 85)
        e.Graphics.DrawString("Descripcion", fontitulo, Brushes.Black, 30, 85)
        e.Graphics.DrawString("Precio", fontitulo, Brushes.Black, 160, 85)
        e.Graphics.DrawString("Importe", fontitulo, Brushes.Black, 210, 85)
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", fontitulo, Brushes.Black, 1, 95)
        y = 105
        For I = 0 To DataGridView1.Rows.Count - 1
            e.Graphics.DrawString(DataGridView1.Rows(I).Cells(2).Value, fontitulo, Brushes.Black, 1, y)
            e.Graphics.DrawString(DataGridView1.Rows(I).Cells(1).Value, fontitulo, Brushes.Black, 30, y)
            e.Graphics.DrawString(FormatCurrency(DataGridView1.Rows(I).Cells(3).Value), fontitulo, Brushes.Black, 160, y)
            e.Graphics.DrawString(FormatCurrency(DataGridView1.Rows(I).Cells(4).Value), fontitulo, Brushes.Black, 210, y)
            y += 10
        Next
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", fontitulo, Brushes.Black, 1, y)
        y += 10
        e.Graphics.DrawString("Subtotal : ", fontitulo, Brushes.Black, 160, y)
        e.Graphics.DrawString(TextBox10.Text, fontitulo, Brushes.Black, 210, y)
        y += 10
        e.Graphics.DrawString("I.V.A. : ", fontitulo, Brushes.Black, 160, y)
        e.Graphics.DrawString(TextBox11.Text, fontitulo, Brushes.Black, 210, y)
        y += 10
        e.Graphics.DrawString("Total : ", FuenteNegrita, Brushes.Black, 160, y)
        e.Graphics.DrawString(TextBox12.Text, FuenteNegrita, Brushes.Black, 210, y)
        y += 20
        e.Graphics.DrawString("Elaboro : ", fontitulo, Brushes.Black, 1, y)
        e.Graphics.DrawString(Form1.midemp, fontitulo, Brushes.Black, 40, y)

        e.HasMorePages = False
    End Sub

End Class
