Imports System.IO
Imports System.Data.SQLite

''' <summary>
''' Settings form for the port, the indicator, the logo and logot fields, the ticket printer and the
''' company data. On load it lists the installed printers and fills the boxes from the config row
''' with nconf 1 and from the last empresa row. Guardar (Button1) inserts or updates those rows,
''' writes the licence file when a key was typed, and copies the values into Form1's shared fields.
''' venta reads those fields when it prints a ticket: the printer name and the company header.
''' Button3 gets the indicator back from IndicatorSearchForm through Form1.mnind, mmodelo and
''' mmarca. All queries go through Form1.conexion.
''' </summary>
Public Class config
    Private Sub config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim consulta As String
        Dim da As New SQLiteCommand
        Dim datos As New SQLiteDataAdapter
        Dim ds As New DataSet
        ' The list is cleared first so that it holds each installed printer once, even if Load
        ' runs again.
        ComboBox1.Items.Clear()
        For Each impresora As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ComboBox1.Items.Add(impresora)
        Next
        ' Only the row with nconf 1 is shown, the one Form1_Load updates on a failed licence check.
        consulta = "SELECT * FROM config WHERE nconf = @nconf"
        da = New SQLiteCommand(consulta, Form1.conexion)
        da.Parameters.AddWithValue("@nconf", 1)
        Dim lector As SQLiteDataReader
        lector = da.ExecuteReader()
        ' The reader only tests whether the row exists. It is closed before the adapter runs the
        ' same command again through Fill.
        If lector.Read() Then
            lector.Close()
            datos = New SQLiteDataAdapter(da)
            ds = New DataSet
            datos.Fill(ds, "config")
            TextBox2.Text = ds.Tables("config").Rows(0).Item("puerto")
            TextBox3.Text = ds.Tables("config").Rows(0).Item("nind")
            TextBox4.Text = ds.Tables("config").Rows(0).Item("logo")
            TextBox5.Text = ds.Tables("config").Rows(0).Item("logot")
            ComboBox1.Text = ds.Tables("config").Rows(0).Item("nomim")
        Else
            lector.Close()
        End If
        ' As in Form1_Load, the last row of empresa is the company's.
        consulta = "select * from empresa"
        datos = New SQLiteDataAdapter(consulta, Form1.conexion)
        ds = New DataSet
        datos.Fill(ds, "empresa")
        If ds.Tables("empresa").Rows.Count > 0 Then
            Dim cuentas As Integer
            ' Rows are counted from 0, so the last row's index is the count minus one. For
            ' example, 3 rows gives index 2.
            cuentas = ds.Tables("empresa").Rows.Count - 1
            TextBox6.Text = ds.Tables("empresa").Rows(cuentas).Item("nombre")
            TextBox7.Text = ds.Tables("empresa").Rows(cuentas).Item("direccion")
            TextBox8.Text = ds.Tables("empresa").Rows(cuentas).Item("colonia")
            TextBox9.Text = ds.Tables("empresa").Rows(cuentas).Item("ciudad")
            TextBox10.Text = ds.Tables("empresa").Rows(cuentas).Item("estado")
        End If
    End Sub

    ''' <summary>
    ''' IndicatorSearchForm sets Form1.mnind, mmodelo and mmarca when a row is clicked. Zero in
    ''' mnind means none was chosen, and the indicator shown stays.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        IndicatorSearchForm.ShowDialog()
        If Form1.mnind <> 0 Then
            TextBox3.Text = Form1.mnind
            Label12.Text = Form1.mmodelo & " " & Form1.mmarca
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' ExecuteScalar returns Nothing when no row matches, which picks INSERT. Otherwise
            ' UPDATE is used.
            Dim busca As New SQLiteCommand("SELECT nconf FROM config WHERE nconf = @nconf", Form1.conexion)
            busca.Parameters.AddWithValue("@nconf", 1)
            Dim cnn As SQLiteCommand
            If busca.ExecuteScalar() Is Nothing Then
                ' A new row starts deactivated, with the values Form1_Load writes on a failed
                ' check. activ and estado are never written here otherwise.
                cnn = New SQLiteCommand("INSERT INTO config (nconf,estado,activ,puerto,nind,logot,logo,nomim)VALUES(@nconf,@estado,@activ,@puerto,@nind,@logot,@logo,@nomim)", Form1.conexion)
                cnn.Parameters.AddWithValue("@estado", "Desactivado")
                cnn.Parameters.AddWithValue("@activ", " ")
            Else
                cnn = New SQLiteCommand("UPDATE config SET puerto = @puerto,nind = @nind,logot = @logot,logo = @logo,nomim = @nomim WHERE nconf = @nconf ", Form1.conexion)
            End If
            ' These parameters serve both statements, so they are added after the branch. The
            ' UPDATE leaves estado and activ as they are.
            cnn.Parameters.AddWithValue("@nconf", 1)
            cnn.Parameters.AddWithValue("@puerto", TextBox2.Text)
            ' Val reads the leading number and gives 0 for an empty box. CInt then rounds to the
            ' nearest even integer: "12abc" gives 12, and "12.5" gives 12.
            cnn.Parameters.AddWithValue("@nind", CInt(Val(TextBox3.Text)))
            cnn.Parameters.AddWithValue("@logot", TextBox5.Text)
            cnn.Parameters.AddWithValue("@logo", TextBox4.Text)
            cnn.Parameters.AddWithValue("@nomim", ComboBox1.Text)
            cnn.ExecuteNonQuery()

            Dim cuenta As New SQLiteCommand("SELECT COUNT(*) FROM empresa", Form1.conexion)
            Dim emp As SQLiteCommand
            ' COUNT(*) comes back as a 64-bit integer, so CInt converts it before the comparison.
            If CInt(cuenta.ExecuteScalar()) = 0 Then
                emp = New SQLiteCommand("INSERT INTO empresa (nombre,direccion,colonia,ciudad,estado)VALUES(@nombre,@direccion,@colonia,@ciudad,@estado)", Form1.conexion)
            Else
                ' With no WHERE clause, every empresa row gets the typed values, including the
                ' last row, which config_Load reads.
                emp = New SQLiteCommand("UPDATE empresa SET nombre = @nombre,direccion = @direccion,colonia = @colonia,ciudad = @ciudad,estado = @estado", Form1.conexion)
            End If
            emp.Parameters.AddWithValue("@nombre", TextBox6.Text)
            emp.Parameters.AddWithValue("@direccion", TextBox7.Text)
            emp.Parameters.AddWithValue("@colonia", TextBox8.Text)
            emp.Parameters.AddWithValue("@ciudad", TextBox9.Text)
            emp.Parameters.AddWithValue("@estado", TextBox10.Text)
            emp.ExecuteNonQuery()

            ' The licence file as Form1_Load reads it: the key reversed, then the company name
            ' reversed. It is written only when a key was typed.
            If TextBox1.Text <> "" Then
                ' The file is created or overwritten. If this fails, for example because the
                ' folder is missing, control goes to the Catch after config and empresa were
                ' already written, and Form1's fields keep their old values.
                Dim writer As StreamWriter = New StreamWriter("C:\lanvovel\backup\al200517.lsc")
                ' StrReverse reverses the characters, so "AB12" is written as "21BA".
                writer.WriteLine(StrReverse(TextBox1.Text))
                writer.WriteLine(StrReverse(TextBox6.Text))
                writer.Close()
            End If

            ' These fields change only after every write above has succeeded, so the running
            ' program uses the new values without reloading them.
            Form1.mpuerto = TextBox2.Text
            Form1.mnind = CInt(Val(TextBox3.Text))
            Form1.mlogot = TextBox5.Text
            Form1.mlogo = TextBox4.Text
            Form1.mnomim = ComboBox1.Text
            Form1.memp = TextBox6.Text
            Form1.mdirec = TextBox7.Text
            Form1.mcolonia = TextBox8.Text
            Form1.mciudad = TextBox9.Text
            Form1.mestado = TextBox10.Text
            MsgBox("Se Guardo Exitosamente", vbInformation, "Mensaje del Sistema")
        Catch ex As Exception
            ' One message covers every failure. Statements that ran before the failure stay in the
            ' database, because no transaction wraps them.
            MsgBox("Error 001", vbExclamation, "Mensaje del Sistema")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub config_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter acts as Tab, as in the other forms.
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Setting Handled keeps the Enter key from also reaching the focused control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
