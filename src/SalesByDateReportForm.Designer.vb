<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesByDateReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesByDateReportForm))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.SalesData = New SalesDataSet()
        Me.consultaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.logotipoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fechasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.SalesData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.consultaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logotipoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fechasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ventasbasic.repcvf.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(3, 1)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(902, 619)
        Me.ReportViewer1.TabIndex = 0
        '
        'SalesData
        '
        Me.SalesData.DataSetName = "dsvf"
        Me.SalesData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'consultaBindingSource
        '
        Me.consultaBindingSource.DataMember = "consulta"
        Me.consultaBindingSource.DataSource = Me.SalesData
        '
        'logotipoBindingSource
        '
        Me.logotipoBindingSource.DataMember = "logotipo"
        Me.logotipoBindingSource.DataSource = Me.SalesData
        '
        'fechasBindingSource
        '
        Me.fechasBindingSource.DataMember = "fechas"
        Me.fechasBindingSource.DataSource = Me.SalesData
        '
        'SalesByDateReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 625)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SalesByDateReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte de ventas por fechas"
        CType(Me.SalesData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.consultaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logotipoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fechasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents consultaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SalesData As SalesDataSet
    Friend WithEvents logotipoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents fechasBindingSource As System.Windows.Forms.BindingSource
End Class
