Imports System.Data.SQLite

Public Class bprov

    Dim conbprov, seleccionprov As String
    Dim combprov As New SQLiteCommand
    Dim adapprov As New SQLiteDataAdapter
    Dim regbprov As New DataSet
    Public Sub busquedaprov()
        conbprov = "SELECT fidp,nombre,tel,contac,area FROM prov WHERE nombre LIKE @nombre"
        combprov = New SQLiteCommand(conbprov, Form1.conexion)
        combprov.CommandType = CommandType.Text
        combprov.Parameters.AddWithValue("@nombre", seleccionprov)
        adapprov = New SQLiteDataAdapter(combprov)
        regbprov = New DataSet
        adapprov.Fill(regbprov, "prov")
        DataGridView1.DataSource = regbprov
        DataGridView1.DataMember = "prov"
        DataGridView1.Columns(0).HeaderText = "# Proveedor"
        DataGridView1.Columns(1).HeaderText = "Empresa"
        DataGridView1.Columns(2).HeaderText = "Telefono"
        DataGridView1.Columns(3).HeaderText = "Contacto"
        DataGridView1.Columns(4).HeaderText = "Departamento"
    End Sub

    Private Sub bprov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' aprov looks the supplier up only when msw is 1, so closing this window without a choice
        ' leaves it taking a new supplier.
        Form1.msw = 0
        Form1.mnprov = 0
        seleccionprov = "%%"
        busquedaprov()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Form1.msw = 1 Then
            Me.Close()
        Else
            MsgBox("No elegio el proveedor", vbInformation, "MENSAJE DEL SISTEMA")
            TextBox1.Focus()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        seleccionprov = "%" & TextBox1.Text & "%"
        busquedaprov()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Return
        ' Cell 0 is fidp, the first column of the SELECT.
        Form1.mnprov = CInt(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
        Form1.msw = 1
    End Sub
End Class
