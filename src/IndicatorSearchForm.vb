' Lets the user search indicators by a model substring and pick one, handing the choice back
' through Form1's fields. Each keystroke reruns the query and rebinds the grid. Clicking a row
' copies its values into Form1, and the button closes the form only once a choice exists.
Imports System.Data.SQLite

Public Class IndicatorSearchForm

    Dim conbind, seleccionind As String
    Dim combind As New SQLiteCommand
    Dim adapind As New SQLiteDataAdapter
    Dim regbind As New DataSet
    ''' <summary>
    ''' Builds a new command, adapter and DataSet on each call, so the grid shows only the latest
    ''' result. Expects seleccionind to be set first.
    ''' </summary>
    Public Sub busquedaind()
        conbind = "SELECT nind,modelo,marca FROM indicador WHERE modelo LIKE @modelo"
        combind = New SQLiteCommand(conbind, Form1.conexion)
        combind.CommandType = CommandType.Text
        combind.Parameters.AddWithValue("@modelo", seleccionind)
        combind.ExecuteNonQuery()
        adapind = New SQLiteDataAdapter(combind)
        regbind = New DataSet
        adapind.Fill(regbind, "indicador")
        DataGridView1.DataSource = regbind
        DataGridView1.DataMember = "indicador"
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Zero means no indicator has been picked yet.
        If Form1.mnind <> 0 Then
            Me.Close()

        Else
            MsgBox("No elegio el indicador", vbInformation, "MENSAJE DEL SISTEMA")
            TextBox1.Focus()

        End If

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        seleccionind = TextBox1.Text
        ' With the % on both sides, LIKE matches the text anywhere. Empty text gives "%%", which
        ' lists every row.
        seleccionind = "%" & seleccionind & "%"
        busquedaind()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A header click gives RowIndex -1.
        If e.RowIndex < 0 Then Return
        ' Cell indexes follow the SELECT column order: nind, modelo, marca.
        Form1.mnind = CInt(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
        Form1.mmodelo = CStr(DataGridView1.Rows(e.RowIndex).Cells(1).Value)
        Form1.mmarca = CStr(DataGridView1.Rows(e.RowIndex).Cells(2).Value)


    End Sub
End Class
