' Closes out a pending cash-register session. On load it takes the last caja row still marked
' Pendiente, shows its id, opening amount and date, and totals that date's cash withdrawals
' (scaja) and sales (venta). The user then counts the drawer one denomination at a time.
' ComboBox1_Validating fills in coin or bill, and leaving the quantity box adds a grid row and
' raises the running balance saldo, which Button2 can lower again. Button3 stores the totals and
' marks the row Cerrada, saves each grid row to dinero, prints a receipt and locks entry. Every
' handler reads the grid in one column order: denomination, type, quantity and formatted total.
Imports System.Data.SQLite
Public Class ccaja
    Dim denom As Decimal
    Dim cantidad As Integer
    Dim tdenom As String
    Dim total As Decimal
    Dim tscaja As Decimal
    Dim scaja As Decimal
    Dim tventa As Decimal
    Dim totalv As Decimal
    ''' <summary>
    ''' Session date text from the caja row; the scaja and venta queries both filter on it, and it
    ''' is also shown in TextBox1.
    ''' </summary>
    Dim mfecha As String
    ''' <summary>
    ''' Running sum of the counted rows, raised by TextBox3_Validating and lowered by Button2_Click,
    ''' and always shown in TextBox7.
    ''' </summary>
    Dim saldo As Decimal
    Dim fincaja As Decimal
    Dim tven As Decimal
    Dim tsacaja As Decimal
    ''' <summary>
    ''' Vertical print position, moved down line by line in PrintDocument1_PrintPage.
    ''' </summary>
    Dim Y As Integer
    Private Sub ccaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim consulta As String
        Dim comando As New SQLiteCommand
        Dim adaptador As New SQLiteDataAdapter
        Dim dsdatos As New DataSet
        Dim idx As Integer


        ' Each query first opens a reader only to test whether any row exists. It closes that
        ' reader and then loads the same rows again through a data adapter.
        consulta = "SELECT * FROM caja WHERE status= 'Pendiente'"
        comando = New SQLiteCommand(consulta, Form1.conexion)

            Dim reader As SQLiteDataReader = comando.ExecuteReader()
        If reader.Read() Then

            reader.Close()
            adaptador = New SQLiteDataAdapter(consulta, Form1.conexion)
            dsdatos = New DataSet
            adaptador.Fill(dsdatos, "caja")
            ' When several caja rows are pending, only the last one the query returns is used;
            ' with three pending rows, for example, idx is 2.
            idx = dsdatos.Tables("caja").Rows.Count - 1
            TextBox2.Text = dsdatos.Tables("caja").Rows(idx).Item("fidc")
            TextBox4.Text = FormatCurrency(dsdatos.Tables("caja").Rows(idx).Item("incaja"))
            mfecha = dsdatos.Tables("caja").Rows(idx).Item("fecha")
            TextBox1.Text = mfecha

            Dim consulta2 As String
            Dim comando2 As New SQLiteCommand
            Dim adaptador2 As New SQLiteDataAdapter
            Dim dsdatos2 As New DataSet

            consulta2 = "SELECT * FROM scaja WHERE fecha = @fecha"
            comando2 = New SQLiteCommand(consulta2, Form1.conexion)
            ' The stored date is read with CDate and rewritten as yyyy-MM-dd for the comparison
            ' with scaja's fecha. Date text that CDate can't read throws here.
            comando2.Parameters.AddWithValue("@fecha", Format(CDate(mfecha), "yyyy-MM-dd"))

            Dim reader2 As SQLiteDataReader = comando2.ExecuteReader()
            If reader2.Read() Then
                reader2.Close()
                ' Building the adapter from comando2 reuses its @fecha parameter, so the fill
                ' returns the same rows the reader found.
                adaptador2 = New SQLiteDataAdapter(comando2)
                dsdatos2 = New DataSet
                adaptador2.Fill(dsdatos2, "scaja")

                ' tscaja is a field and only this loop adds to it, so it starts from zero.
                ' Withdrawals of 150 and 50, for example, show as 200 in currency format.
                For x = 0 To dsdatos2.Tables("scaja").Rows.Count - 1
                    scaja = dsdatos2.Tables("scaja").Rows(x).Item("cant")
                    tscaja = tscaja + scaja

                Next

                TextBox5.Text = FormatCurrency(tscaja)

            Else
                reader2.Close()
                TextBox5.Text = " $ 0.00"
                MsgBox("No se encontro Salida de efectivo de caja", )

            End If

            Dim consulta3 As String
            Dim comando3 As New SQLiteCommand
            Dim adaptador3 As New SQLiteDataAdapter
            Dim dsdatos3 As New DataSet

            consulta3 = "SELECT * FROM venta WHERE fecha = @fecha"
            comando3 = New SQLiteCommand(consulta3, Form1.conexion)
            comando3.Parameters.AddWithValue("@fecha", Format(CDate(mfecha), "yyyy-MM-dd"))

            Dim reader3 As SQLiteDataReader = comando3.ExecuteReader()
            If reader3.Read() Then
                reader3.Close()
                adaptador3 = New SQLiteDataAdapter(comando3)
                dsdatos3 = New DataSet
                adaptador3.Fill(dsdatos3, "venta")

                ' Sums the total column of every sale on the session date into totalv, which also
                ' starts from zero.
                For a = 0 To dsdatos3.Tables("venta").Rows.Count - 1
                    tventa = dsdatos3.Tables("venta").Rows(a).Item("total")
                    totalv = totalv + tventa

                Next

                TextBox6.Text = FormatCurrency(totalv)

            Else
                reader3.Close()
                MsgBox("No se encontro transacciones de venta", )
                TextBox6.Text = "$ 0.00"
            End If


        Else reader.Close()
            MsgBox("No hay opoeraciones de caja pendientes", MsgBoxStyle.Information, "Mensaje del Sistema")

        End If

        ' ComboBox2 stays disabled, so its coin-or-bill text comes only from the denomination
        ' handlers.
        ComboBox2.Enabled = False
        ComboBox1.Focus()


    End Sub

    ''' <summary>
    ''' Lets through digits, backspace and other control keys and swallows every other key, so a
    ''' typed quantity is a whole number with no sign or decimal point.
    ''' </summary>
    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress

        If e.KeyChar = vbBack Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Removes the current (clicked) row of the grid and takes its total off the balance. With no
    ''' row left it does nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The amount is converted back from the formatted currency text in column 3, and the
        ' denomination is taken from column 0.
        total = DataGridView1.CurrentRow.Cells(3).Value
        denom = DataGridView1.CurrentRow.Cells(0).Value
        saldo = saldo - total
        TextBox7.Text = FormatCurrency(saldo)
        DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        ' Puts the denomination back into ComboBox1's list, which TextBox3_Validating removed it
        ' from when the row was added. It goes at the end of the list.
        ComboBox1.Items.Add(denom)

    End Sub

    ''' <summary>
    ''' Only records the clicked row's total and denomination and points the user to Button2.
    ''' Button2_Click reads the current row again itself.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        total = DataGridView1.Rows(e.RowIndex).Cells(3).Value
        denom = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        MsgBox("Para  Eliminar denominacion precione el boton cancelar ", MsgBoxStyle.Exclamation, "Mensaje del sistema")
        Button2.Focus()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Try
            ' The three saved totals are read back from the text boxes, not from saldo, totalv or
            ' tscaja, so the displayed text is what gets stored. An empty box fails the save.
            fincaja = FormatNumber(TextBox7.Text)
            tven = FormatNumber(TextBox6.Text)
            tsacaja = FormatNumber(TextBox5.Text)

            ' Setting the status to Cerrada keeps this row out of the Pendiente query the next
            ' time the form loads. The totals are bound as strings.
            Dim comando1 As New SQLiteCommand("UPDATE caja Set fincaja = @fincaja,totalv = @totalv,tscaja = @tscaja,status = 'Cerrada' WHERE fidc = @fidc ", Form1.conexion)
            comando1.Parameters.AddWithValue("@fincaja", CStr(fincaja))
            comando1.Parameters.AddWithValue("@totalv", CStr(tven))
            comando1.Parameters.AddWithValue("@tscaja", CStr(tsacaja))
            comando1.Parameters.AddWithValue("@fidc", TextBox2.Text)
            comando1.ExecuteNonQuery()

            MsgBox("Operacion Exitosa")

        Catch ex As Exception
            MsgBox("ERROR 002")
            Exit Sub
        End Try


        ' Each counted row is inserted on its own, so a failed insert shows "Error 015" and the
        ' loop goes on with the next row. The caja update above has already run by then, whether
        ' these inserts succeed or fail; if that update failed, nothing below runs.
        For r = 0 To DataGridView1.Rows.Count - 1
            ' Column 0 holds the denomination, column 2 the quantity and column 1 the coin-or-bill
            ' text, in the order TextBox3_Validating adds them.
            denom = DataGridView1.Rows(r).Cells(0).Value
            cantidad = DataGridView1.Rows(r).Cells(2).Value
            tdenom = DataGridView1.Rows(r).Cells(1).Value

            Try


                Dim comando As New SQLiteCommand("INSERT INTO dinero (fidc,denom,cant,tipo)VALUES(@fidc,@denom,@cant,@tipo)", Form1.conexion)
                comando.CommandType = CommandType.Text
                comando.Parameters.AddWithValue("@fidc", TextBox2.Text)
                comando.Parameters.AddWithValue("@denom", CStr(denom))
                comando.Parameters.AddWithValue("@cant", CStr(cantidad))
                comando.Parameters.AddWithValue("@tipo", tdenom)

                comando.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox("Error 015", MsgBoxStyle.Exclamation, "Mensaje del Sistema")
            End Try


        Next

        ' The receipt goes to the printer named in Form1.mnomim. PrintDocument1_PrintPage draws it
        ' from the grid and text boxes, which are still filled at this point.
        PrintDocument1.PrinterSettings.PrinterName = Form1.mnomim
        PrintDocument1.Print()

        Form1.mcs = 0


        ' Disabling Button3 keeps the same session from being saved and printed a second time from
        ' this form.
        ComboBox2.Enabled = False
        TextBox3.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
    End Sub


    Private Sub ComboBox1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ComboBox1.Validating

        If IsNumeric(ComboBox1.Text) Then
            ' The text is converted to Decimal, so "0.50" and "0.5" both match the 0.5D case. A
            ' value that is not listed, such as 25, leaves ComboBox2 unchanged.
            denom = ComboBox1.Text

            ' Coins go up to 10 and bills start at 20.
            Select Case denom
                Case 0.5D
                    ComboBox2.Text = "Moneda"
                Case 1
                    ComboBox2.Text = "Moneda"

                Case 2
                    ComboBox2.Text = "Moneda"

                Case 5
                    ComboBox2.Text = "Moneda"
                Case 10
                    ComboBox2.Text = "Moneda"
                Case 20
                    ComboBox2.Text = "Billete"
                Case 50
                    ComboBox2.Text = "Billete"
                Case 100
                    ComboBox2.Text = "Billete"
                Case 200
                    ComboBox2.Text = "Billete"
                Case 500, 1000
                    ComboBox2.Text = "Billete"

            End Select

            ' Moving focus to the quantity box lets its Validating handler add the row when the
            ' user leaves that box.
            TextBox3.Focus()
        Else
            ' An empty or non-numeric denomination is replaced by 0.
            ComboBox1.Text = 0

        End If

        If ComboBox1.Text <> " " Then
            denom = ComboBox1.Text

            Select Case denom
                Case 0.5D
                    ComboBox2.Text = "Moneda"
                Case 1
                    ComboBox2.Text = "Moneda"

                Case 2
                    ComboBox2.Text = "Moneda"

                Case 5
                    ComboBox2.Text = "Moneda"
                Case 10
                    ComboBox2.Text = "Moneda"
                Case 20
                    ComboBox2.Text = "Billete"
                Case 50
                    ComboBox2.Text = "Billete"
                Case 100
                    ComboBox2.Text = "Billete"
                Case 200
                    ComboBox2.Text = "Billete"
                Case 500, 1000
                    ComboBox2.Text = "Billete"

            End Select

            TextBox3.Focus()

        Else
            ComboBox1.Text = 0

        End If
    End Sub

    Private Sub ccaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter works as Tab, moving focus to the next control. That runs the Validating handlers
        ' of the denomination and quantity boxes as the user presses Enter.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub TextBox3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox3.Validating
        ' No row is added while the denomination box is blank (as it is right after a row).
        If TextBox3.Text <> "" And IsNumeric(ComboBox1.Text) Then

            ' Denomination text times quantity text gives the row amount; 200 × 3, for example,
            ' gives 600, which is added to saldo.
            total = ComboBox1.Text * TextBox3.Text
            saldo = saldo + total

            TextBox7.Text = FormatCurrency(saldo)
            DataGridView1.Rows.Add(ComboBox1.Text, ComboBox2.Text, TextBox3.Text, FormatCurrency(total))
            ' The counted denomination leaves the list so it is not picked twice. Button2 adds it
            ' back if its row is removed.
            ComboBox1.Items.Remove(ComboBox1.SelectedItem)
            ComboBox1.Text = " "
            ComboBox2.Text = " "
            TextBox3.Clear()

        Else

        End If
    End Sub

    ''' <summary>
    ''' Draws the whole receipt on a single page at fixed positions: a header, one line per grid
    ''' row, then the totals and the employee from Form1.midemp.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim Letra As New Font("arial", 6, FontStyle.Regular)
        Dim Letra2 As New Font("arial", 8, FontStyle.Bold)

        e.Graphics.DrawString("Cierre De Caja ", Letra2, Brushes.Black, 100, 1)

        e.Graphics.DrawString("Corte # :", Letra, Brushes.Black, 1, 20)
        e.Graphics.DrawString(TextBox2.Text, Letra, Brushes.Black, 30, 20)
        e.Graphics.DrawString("fecha:", Letra, Brushes.Black, 1, 30)
        e.Graphics.DrawString(TextBox1.Text, Letra, Brushes.Black, 30, 30)
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", Letra, Brushes.Black, 1, 50)
        e.Graphics.DrawString("Denominacion", Letra, Brushes.Black, 1, 60)

        e.Graphics.DrawString("T.Denom", Letra, Brushes.Black, 80, 60)
        e.Graphics.DrawString("Cant", Letra, Brushes.Black, 180, 60)
        e.Graphics.DrawString("Total", Letra, Brushes.Black, 230, 60)
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", Letra, Brushes.Black, 1, 70)
        ' Rows start at 80 and step by 10. With three rows they sit at 80, 90 and 100 and Y ends
        ' at 110, so the separator lands at 120, the totals at 130, 140 and 150, the employee at
        ' 160 and the footer at 180.
        Y = 80
        For m = 0 To DataGridView1.Rows.Count - 1
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(0).Value, Letra, Brushes.Black, 10, Y)
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(1).Value, Letra, Brushes.Black, 85, Y)
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(2).Value, Letra, Brushes.Black, 185, Y)
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(3).Value, Letra, Brushes.Black, 230, Y)
            Y = Y + 10
        Next

        Y = Y + 10
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", Letra, Brushes.Black, 1, Y)
        Y = Y + 10
        e.Graphics.DrawString("Total de Caja Inicial : ", Letra, Brushes.Black, 1, Y)
        e.Graphics.DrawString(FormatCurrency(TextBox4.Text), Letra, Brushes.Black, 90, Y)
        e.Graphics.DrawString("Total de Caja Final : ", Letra, Brushes.Black, 150, Y)

        e.Graphics.DrawString(FormatCurrency(TextBox7.Text), Letra, Brushes.Black, 230, Y)
        Y = Y + 10
        e.Graphics.DrawString("Total de salida de caja : ", Letra, Brushes.Black, 1, Y)
        e.Graphics.DrawString(FormatCurrency(TextBox5.Text), Letra, Brushes.Black, 100, Y)
        Y = Y + 10
        e.Graphics.DrawString("Total de venta : ", Letra, Brushes.Black, 1, Y)
        e.Graphics.DrawString(FormatCurrency(TextBox6.Text), Letra, Brushes.Black, 70, Y)
        Y = Y + 10
        e.Graphics.DrawString("Elaboro : ", Letra, Brushes.Black, 1, Y)
        e.Graphics.DrawString(Form1.midemp, Letra, Brushes.Black, 30, Y)

        Y = Y + 20
        e.Graphics.DrawString("LanvoVel", Letra, Brushes.Black, 1, Y)
        ' No further pages are requested, so only this one page prints.
        e.HasMorePages = False
        Letra.Dispose()
        Letra2.Dispose()
    End Sub
End Class
