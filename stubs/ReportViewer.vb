' Stand-in for Microsoft.Reporting.WinForms (the report viewer is not served as a package).
' RefreshReport renders no layout: it reads the embedded report definition (.rdlc) and shows, under
' LocalReport.DisplayName, each DataSet that the definition declares, as a grid (named after the
' DataSet) whose columns are its Fields, filled from the data source added under that name. A data
' source under a name the definition doesn't declare is not shown; errors show as text, as the real
' viewer shows them.
Imports System.Reflection
Imports System.Xml

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean
        Public Property DisplayName As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Controls.Clear()
            Dim hoja As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
            Controls.Add(hoja)
            hoja.Controls.Add(New Label With {.Name = "titulo", .Text = LocalReport.DisplayName, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
            Try
                Dim ensamblado = If(FindForm()?.GetType().Assembly, Assembly.GetEntryAssembly())
                Dim definicion = ensamblado.GetManifestResourceStream(If(LocalReport.ReportEmbeddedResource, ""))
                If definicion Is Nothing Then Throw New Exception("The report definition for report '" & LocalReport.ReportEmbeddedResource & "' has not been specified.")
                Dim rdl As New XmlDocument
                rdl.Load(definicion)
                For Each conjunto As XmlElement In rdl.SelectNodes("//*[local-name()='DataSets']/*[local-name()='DataSet']")
                    Dim nombre = conjunto.GetAttribute("Name")
                    Dim fuente = LocalReport.DataSources.FirstOrDefault(Function(d) d.Name = nombre)
                    If fuente Is Nothing Then Throw New Exception("A data source instance has not been supplied for the data source '" & nombre & "'.")
                    Dim campos = conjunto.SelectNodes("*[local-name()='Fields']/*[local-name()='Field']").Cast(Of XmlElement)().ToList()
                    Dim rejilla As New DataGridView With {.Name = nombre, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, .Width = Width - 30}
                    For Each campo In campos
                        rejilla.Columns.Add(campo.GetAttribute("Name"), campo.GetAttribute("Name"))
                    Next
                    For Each fila As DataRow In CType(fuente.Value, DataTable).Rows
                        rejilla.Rows.Add(campos.Select(Function(c) fila(c.SelectSingleNode("*[local-name()='DataField']").InnerText)).ToArray())
                    Next
                    rejilla.Height = rejilla.ColumnHeadersHeight + rejilla.Rows.Count * rejilla.RowTemplate.Height + 4
                    hoja.Controls.Add(New Label With {.Text = nombre, .AutoSize = True})
                    hoja.Controls.Add(rejilla)
                Next
            Catch ex As Exception
                hoja.Controls.Add(New Label With {.Name = "error", .Text = "An error occurred during local report processing." & vbCrLf & ex.Message, .AutoSize = True, .ForeColor = Color.Red})
            End Try
        End Sub
    End Class
End Namespace
