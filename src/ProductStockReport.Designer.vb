<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductStockReport
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductStockReport))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dsep = New ProductStockDataSet()
        Me.consultaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.logotipoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dsep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.consultaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logotipoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ventasbasic.repep.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(1, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(856, 570)
        Me.ReportViewer1.TabIndex = 0
        '
        'dsep
        '
        Me.dsep.DataSetName = "dsep"
        Me.dsep.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'consultaBindingSource
        '
        Me.consultaBindingSource.DataMember = "consulta"
        Me.consultaBindingSource.DataSource = Me.dsep
        '
        'logotipoBindingSource
        '
        Me.logotipoBindingSource.DataMember = "logotipo"
        Me.logotipoBindingSource.DataSource = Me.dsep
        '
        'ProductStockReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 571)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rcep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte de existencia de productos"
        CType(Me.dsep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.consultaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logotipoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents consultaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dsep As ProductStockDataSet
    Friend WithEvents logotipoBindingSource As System.Windows.Forms.BindingSource
End Class
