' Records the opening cash count. Each denomination and quantity the user enters becomes a grid
' row and adds to a running balance. The count is then saved as a pending header in caja with its
' rows in dinero, printed as a ticket, and handed on to ccaja. On load, a pending header that
' already exists is shown with its saved rows instead of a new count. The fields carry values
' between handlers: saldo grows in TextBox3_Validating and shrinks in Button2, while auci is set
' in Button3 and read by PrintPage, so saving must come before printing.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Drawing.Printing

Public Class cajai
    ''' <summary>
    ''' These fields are shared between handlers. denom and total hold the row last added, clicked
    ''' or cancelled.
    ''' </summary>
    Dim denom As Decimal
    ''' <summary>
    ''' Quantity of the current denomination, read from the grid's third column when rows are saved.
    ''' </summary>
    Dim cantidad As Integer
    ''' <summary>
    ''' Type text for the denomination (the "Moneda" or "Billete" shown in ComboBox2), saved as the
    ''' tipo column.
    ''' </summary>
    Dim tdenom As String
    Dim total As Decimal
    ''' <summary>
    ''' Running total of all counted rows. It starts at zero and is saved as incaja; rows loaded for
    ''' a pending header do not add to it.
    ''' </summary>
    Dim saldo As Decimal
    ''' <summary>
    ''' Folio of the header being saved, set in Button3_Click and printed on the ticket.
    ''' </summary>
    Dim auci As Integer
    ''' <summary>
    ''' Used both as a loop index in cajai_Load and as the vertical print position in PrintPage.
    ''' </summary>
    Dim y As Integer

    Private Sub cajai_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim query As String
        Dim Da = New SQLiteDataAdapter
        Dim Ds As New DataSet
        Dim comand As SQLiteCommand
        Dim reader As SQLiteDataReader
        Dim dr As Integer


        ' The reader only tests whether any pending header exists; it is closed before the adapter
        ' runs the same query again on the shared connection.
        query = "SELECT * FROM caja WHERE status= 'Pendiente'"
        comand = New SQLiteCommand(query, Form1.conexion)
        reader = comand.ExecuteReader
        If reader.Read Then
            reader.Close()
            Da = New SQLiteDataAdapter(query, Form1.conexion)
            Ds = New DataSet
            Da.Fill(Ds, "caja")
            ' Index of the last pending row returned, so with several pending headers the last one
            ' is shown.
            dr = (Ds.Tables("caja").Rows.Count) - 1

            TextBox2.Text = Ds.Tables("caja").Rows(dr).Item("fidc")
            TextBox4.Text = FormatCurrency(Ds.Tables("caja").Rows(dr).Item("incaja"))


            Dim query1 As String
            Dim Da1 = New SQLiteDataAdapter
            Dim Ds1 As New DataSet
            Dim comand1 As SQLiteCommand
            Dim reader1 As SQLiteDataReader

            ' Loads the detail rows saved under the pending folio so they can be shown read-only.
            query1 = "SELECT * FROM dinero WHERE fidc= @fidc"
            comand1 = New SQLiteCommand(query1, Form1.conexion)
            comand1.Parameters.AddWithValue("@fidc", TextBox2.Text)
            reader1 = comand1.ExecuteReader
            If reader1.Read Then
                reader1.Close()
                Da1 = New SQLiteDataAdapter(comand1)
                Ds1 = New DataSet
                Da1.Fill(Ds1, "dinero")

                For y = 0 To Ds1.Tables("dinero").Rows.Count - 1
                    denom = Ds1.Tables("dinero").Rows(y).Item("denom")
                    tdenom = Ds1.Tables("dinero").Rows(y).Item("tipo")
                    cantidad = Ds1.Tables("dinero").Rows(y).Item("cant")
                    total = FormatCurrency(denom * cantidad)
                    DataGridView1.Rows.Add(denom, tdenom, cantidad, total)
                Next

                ' A pending header with saved rows locks every input except Button4, which moves
                ' on to ccaja.
                Form1.mcs = 1
                ComboBox1.Enabled = False 'DESABILITAR LAS TEXBOX HASTA LLENAR LOS COMBOX
                ComboBox2.Enabled = False
                TextBox3.Enabled = False
                Button1.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = True


            Else
                reader1.Close()
                ' A pending header with no detail rows leaves the inputs enabled and sets mcs to
                ' 0.
                Form1.mcs = 0

            End If
            
        Else
            reader.Close()
            MsgBox("No hay opoeraciones de caja pendientes", MsgBoxStyle.Information, "Mensaje del Sistema")

            Button4.Enabled = False
        End If

        ' These steps run in every case, so counting starts with only ComboBox1 active; a
        ' denomination must be chosen before a quantity can be typed.
        TextBox1.Text = Date.Now.ToShortDateString
        ComboBox2.Enabled = False 'DESABILITAR LAS TEXBOX HASTA LLENAR LOS COMBOX
        TextBox3.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        ComboBox1.Focus()
    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress 'SOLO PERMITE NUMEROS
        ' Backspace, digits and other control keys pass through, and every other key is dropped,
        ' so the quantity can only hold whole numbers.
        If e.KeyChar = vbBack Then Exit Sub
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False

        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False

        Else
            e.Handled = True

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Undoes the current (clicked) row. Example: if saldo is 160 and that row's total is 60, saldo
    ''' becomes 100. The denomination goes back into ComboBox1 so it can be counted again. With no
    ''' row left it does nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' CurrentRow is Nothing when the grid is empty, which makes the button do nothing.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        total = DataGridView1.CurrentRow.Cells(3).Value
        denom = DataGridView1.CurrentRow.Cells(0).Value
        saldo -= total
        TextBox4.Text = saldo
        DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        ComboBox1.Items.Add(denom)
    End Sub

    ''' <summary>
    ''' The clicked row becomes the current row, the one that Button2 removes.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick 'ELIMIANR DENOM
        total = DataGridView1.Rows(e.RowIndex).Cells(3).Value
        denom = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        ' Only shows a message; the row is removed later by Button2 on the current row.
        MsgBox("Para  Eliminar denominacion precione el boton cancelar ", MsgBoxStyle.Exclamation, "Mensaje del sistema")

        Button2.Focus()

    End Sub

   

    ''' <summary>
    ''' Saves the header and then the details under the same folio. Afterwards only Button4
    ''' (closing) stays enabled. If the header is not saved, nothing else is done.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'INSETA EL REGISTRO Y SUS DETALLES
        Dim query1 As String
        Dim Da1 = New SQLiteDataAdapter
        Dim Ds1 As New DataSet
        Dim regcont As Integer
        Dim nid As Integer

        query1 = "select * from caja"
        Da1 = New SQLiteDataAdapter(query1, Form1.conexion)
        Ds1 = New DataSet
        Da1.Fill(Ds1, "caja")
        regcont = Ds1.Tables("caja").Rows.Count
        ' Nothing for an Integer is 0, so this branch means the caja table is empty and the first
        ' folio is 1.
        If regcont = Nothing Then
            auci = 1

        Else
            ' The new folio is the last returned row's fidc plus one; for example, a last fidc of
            ' 7 gives auci 8.
            nid = (Ds1.Tables("caja").Rows.Count) - 1
            auci = (Ds1.Tables("caja").Rows(nid).Item("fidc"))
            auci += 1
        End If

        Dim total2 As Decimal
        ' Nothing makes this Decimal 0, so fincaja is stored as "0" for a new opening.
        total2 = Nothing
        Try

            Dim cmd001 As New SQLiteCommand("INSERT INTO caja (fidc,fecha,incaja,fincaja,status,idemp)VALUES(@fidc,@fecha,@incaja,@fincaja,'Pendiente',@idemp)", Form1.conexion)
            cmd001.Parameters.AddWithValue("@fidc", CStr(auci))
            ' The short date written at load is parsed back and stored in year-month-day form.
            cmd001.Parameters.AddWithValue("@fecha", Convert.ToDateTime(TextBox1.Text).ToString("yyyy-MM-dd"))
            cmd001.Parameters.AddWithValue("@incaja", CStr(saldo))
            cmd001.Parameters.AddWithValue("@fincaja", CStr(total2))
            cmd001.Parameters.AddWithValue("@idemp", Form1.midemp)
            cmd001.CommandType = CommandType.Text
            cmd001.ExecuteNonQuery()

            MsgBox("Se Guardo Exitosamente", MsgBoxStyle.Information, "Mensaje del Sistema")
            ' The new folio is shared with Form1 and shown in TextBox2.
            Form1.mfidc = auci
            TextBox2.Text = (auci) 'GUARDA ID DE ENTRADA
        Catch ex As Exception
            MsgBox("Error 001", MsgBoxStyle.Exclamation, "Mensaje del Sistema")
            ' Leaving here means no detail rows are inserted and nothing is printed when the
            ' header insert fails.
            Exit Sub
        End Try

        ' Each grid row is inserted under the same folio; a failing row shows "Error 015" and the
        ' loop goes on to the next row.
        For y As Integer = 0 To DataGridView1.Rows.Count() - 1

            denom = DataGridView1.Rows(y).Cells(0).Value
            cantidad = DataGridView1.Rows(y).Cells(2).Value
            tdenom = DataGridView1.Rows(y).Cells(1).Value
            Try

                Dim cmd002 As New SQLiteCommand("INSERT INTO dinero (fidc,denom,cant,tipo)VALUES(@fidc,@denom,@cant,@tipo)", Form1.conexion)
                cmd002.Parameters.AddWithValue("@fidc", CStr(auci))
                cmd002.Parameters.AddWithValue("@denom", CStr(denom))
                cmd002.Parameters.AddWithValue("@cant", CStr(cantidad))
                cmd002.Parameters.AddWithValue("@tipo", tdenom)
                cmd002.CommandType = CommandType.Text
                cmd002.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox("Error 015", MsgBoxStyle.Exclamation, "Mensaje del Sistema")
            End Try

        Next
        ' Print raises PrintPage, which reads the grid, auci and the text boxes, so these must
        ' still hold the saved values.
        PrintDocument1.PrinterSettings.PrinterName = Form1.mnomim
        PrintDocument1.Print()

        Form1.mcs = 1
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        TextBox3.Enabled = False

        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = True
    End Sub

    Private Sub ComboBox1_Validating(sender As Object, e As CancelEventArgs) Handles ComboBox1.Validating

        ' A non-numeric entry is replaced by 0, and TextBox3 is still enabled.
        If IsNumeric(ComboBox1.Text) Then

            denom = ComboBox1.Text

            ' 0.5 through 10 are marked as "Moneda" and 20 through 1000 as "Billete"; any other
            ' value leaves ComboBox2 as it was.
            Select Case denom
                Case 0.5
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
                Case 500
                    ComboBox2.Text = "Billete"
                Case 1000
                    ComboBox2.Text = "Billete"

            End Select
            TextBox3.Enabled = True
            TextBox3.Focus()
        Else
            ComboBox1.Text = 0
            TextBox3.Enabled = True
        End If

        ' The text was set to a number or to "0" just above, so this block runs the same mapping
        ' again on that value.
        If ComboBox1.Text <> " " Then

            denom = ComboBox1.Text

            Select Case denom
                Case 0.5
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
                Case 500
                    ComboBox2.Text = "Billete"
                Case 1000
                    ComboBox2.Text = "Billete"
            End Select
            TextBox3.Enabled = True
            TextBox3.Focus()
        Else
            ComboBox1.Text = 0
            TextBox3.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Adds one counted row when the quantity loses focus. Example: 50 × 4 gives 200, which is
    ''' added to saldo. An empty quantity, or no denomination, adds nothing.
    ''' </summary>
    Private Sub TextBox3_Validating(sender As Object, e As CancelEventArgs) Handles TextBox3.Validating

        If TextBox3.Text <> "" And IsNumeric(ComboBox1.Text) Then
            ' Both texts are converted to numbers implicitly; for example, "50" times "4" gives
            ' 200.
            total = ComboBox1.Text * TextBox3.Text
            saldo += total
            TextBox4.Text = FormatCurrency(saldo)
            DataGridView1.Rows.Add(ComboBox1.Text, ComboBox2.Text, TextBox3.Text, FormatCurrency(total))
            ' Removing the chosen denomination stops it being counted twice; Button2 adds it back
            ' when its row is undone.
            ComboBox1.Items.Remove(ComboBox1.SelectedItem)
            ' A single space clears the combos without leaving a value that IsNumeric accepts.
            ComboBox1.Text = " "
            ComboBox2.Text = " "
            Button2.Enabled = True
            Button3.Enabled = True
            TextBox3.Clear()
        Else
        End If

    End Sub

    Private Sub cajai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into Tab so that focus moves to the next field. The form only sees keys
        ' typed in its child controls when KeyPreview is on.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Opens ccaja inside Form1 and closes this form.
        ccaja.MdiParent = Form1
        ccaja.Show()
        Close()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim fontitulo As Font = New Font("arial", 6, FontStyle.Regular)
        Dim FuenteNegrita As Font = New Font("arial", 8, FontStyle.Bold)



        e.Graphics.DrawString("Corte De Caja Inicial", FuenteNegrita, Brushes.Black, 90, 1) 'titulo

        e.Graphics.DrawString("Corte # :", fontitulo, Brushes.Black, 1, 20) 'foliO
        e.Graphics.DrawString(auci, fontitulo, Brushes.Black, 30, 20) 'folio
        e.Graphics.DrawString("fecha:", fontitulo, Brushes.Black, 1, 30) ' fecha
        e.Graphics.DrawString(TextBox1.Text, fontitulo, Brushes.Black, 30, 30) ' fecha

        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", fontitulo, Brushes.Black, 1, 50) 'DETALLE
        e.Graphics.DrawString("Denominacion", fontitulo, Brushes.Black, 1, 60) 'DETALLE
        e.Graphics.DrawString("T.Denom", fontitulo, Brushes.Black, 80, 60) 'DETALLE
        e.Graphics.DrawString("Cant", fontitulo, Brushes.Black, 180, 60) 'DETALLE
        e.Graphics.DrawString("Total", fontitulo, Brushes.Black, 230, 60) 'DETALLE
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", fontitulo, Brushes.Black, 1, 70) 'DETALLE
        ' Rows start at 80 and take 10 units each. With three rows they are drawn at 80, 90 and
        ' 100. The separator is then drawn at 120, the total at 130, "Elaboro" at 140 and the
        ' footer at 160.
        y = 80
        For I = 0 To DataGridView1.Rows.Count() - 1
            e.Graphics.DrawString(DataGridView1.Rows(I).Cells(0).Value, fontitulo, Brushes.Black, 10, y) 'DETALLE
            e.Graphics.DrawString(DataGridView1.Rows(I).Cells(1).Value, fontitulo, Brushes.Black, 85, y) 'DETALLE
            e.Graphics.DrawString(DataGridView1.Rows(I).Cells(2).Value, fontitulo, Brushes.Black, 185, y) 'DETALLE
            e.Graphics.DrawString(DataGridView1.Rows(I).Cells(3).Value, fontitulo, Brushes.Black, 230, y) 'DETALLE
            y += 10
        Next
        y += 10
        e.Graphics.DrawString("-------------------------------------------------------------------------------------------", fontitulo, Brushes.Black, 1, y) 'DETALLE
        y += 10
        e.Graphics.DrawString("Total de Caja Inicial : ", fontitulo, Brushes.Black, 1, y) 'DETALLE
        ' TextBox4 may already hold formatted currency, and it is formatted again here.
        e.Graphics.DrawString(FormatCurrency(TextBox4.Text), fontitulo, Brushes.Black, 90, y) 'DETALLE
        y += 10

        e.Graphics.DrawString("Elaboro : ", fontitulo, Brushes.Black, 1, y)
        e.Graphics.DrawString(Form1.midemp, fontitulo, Brushes.Black, 30, y)
        y += 20
        e.Graphics.DrawString("LanvoVel", fontitulo, Brushes.Black, 1, y)


        ' The ticket is always a single page, so a grid with many rows can run past the bottom
        ' edge.
        e.HasMorePages = False
        fontitulo.Dispose()
        FuenteNegrita.Dispose()
    End Sub

End Class
