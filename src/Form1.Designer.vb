<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.CatalogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AltasDeArticulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ImportacionExportacionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AltasDeProveedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.EmpleadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.VentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.MostradorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CorteDeCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CorteInicialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SalidaDeEfectivoDeCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.InventariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AltasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.BajasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ConsultasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.VentasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.VentasPorFechaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.InventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FaltantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExistenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.BajasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.CajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CortePoFechaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ConfiguracionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
    Me.MenuStrip1.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CatalogoToolStripMenuItem, Me.VentasToolStripMenuItem, Me.CorteDeCajaToolStripMenuItem, Me.InventariosToolStripMenuItem, Me.ConsultasToolStripMenuItem, Me.ConfiguracionToolStripMenuItem, Me.SalirToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(1125, 24)
    Me.MenuStrip1.TabIndex = 1
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'CatalogoToolStripMenuItem
    '
    Me.CatalogoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltasDeArticulosToolStripMenuItem, Me.ImportacionExportacionToolStripMenuItem, Me.AltasDeProveedoresToolStripMenuItem, Me.EmpleadosToolStripMenuItem})
    Me.CatalogoToolStripMenuItem.Name = "CatalogoToolStripMenuItem"
    Me.CatalogoToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
    Me.CatalogoToolStripMenuItem.Text = "Catalogo"
    '
    'AltasDeArticulosToolStripMenuItem
    '
    Me.AltasDeArticulosToolStripMenuItem.Name = "AltasDeArticulosToolStripMenuItem"
    Me.AltasDeArticulosToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
    Me.AltasDeArticulosToolStripMenuItem.Text = "Altas de Articulos"
    '
    'ImportacionExportacionToolStripMenuItem
    '
    Me.ImportacionExportacionToolStripMenuItem.Name = "ImportacionExportacionToolStripMenuItem"
    Me.ImportacionExportacionToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
    Me.ImportacionExportacionToolStripMenuItem.Text = "Importacion / Exportacion"
    '
    'AltasDeProveedoresToolStripMenuItem
    '
    Me.AltasDeProveedoresToolStripMenuItem.Name = "AltasDeProveedoresToolStripMenuItem"
    Me.AltasDeProveedoresToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
    Me.AltasDeProveedoresToolStripMenuItem.Text = "Altas de Proveedores"
    '
    'EmpleadosToolStripMenuItem
    '
    Me.EmpleadosToolStripMenuItem.Name = "EmpleadosToolStripMenuItem"
    Me.EmpleadosToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
    Me.EmpleadosToolStripMenuItem.Text = "Empleados"
    '
    'VentasToolStripMenuItem
    '
    Me.VentasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostradorToolStripMenuItem})
    Me.VentasToolStripMenuItem.Name = "VentasToolStripMenuItem"
    Me.VentasToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
    Me.VentasToolStripMenuItem.Text = "Ventas"
    '
    'MostradorToolStripMenuItem
    '
    Me.MostradorToolStripMenuItem.Name = "MostradorToolStripMenuItem"
    Me.MostradorToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
    Me.MostradorToolStripMenuItem.Text = "Caja"
    '
    'CorteDeCajaToolStripMenuItem
    '
    Me.CorteDeCajaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CorteInicialToolStripMenuItem, Me.SalidaDeEfectivoDeCajaToolStripMenuItem})
    Me.CorteDeCajaToolStripMenuItem.Name = "CorteDeCajaToolStripMenuItem"
    Me.CorteDeCajaToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
    Me.CorteDeCajaToolStripMenuItem.Text = " Caja"
    '
    'CorteInicialToolStripMenuItem
    '
    Me.CorteInicialToolStripMenuItem.Name = "CorteInicialToolStripMenuItem"
    Me.CorteInicialToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
    Me.CorteInicialToolStripMenuItem.Text = "Corte Inicial"
    '
    'SalidaDeEfectivoDeCajaToolStripMenuItem
    '
    Me.SalidaDeEfectivoDeCajaToolStripMenuItem.Name = "SalidaDeEfectivoDeCajaToolStripMenuItem"
    Me.SalidaDeEfectivoDeCajaToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
    Me.SalidaDeEfectivoDeCajaToolStripMenuItem.Text = "Salida de efectivo de caja "
    '
    'InventariosToolStripMenuItem
    '
    Me.InventariosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltasToolStripMenuItem, Me.BajasToolStripMenuItem})
    Me.InventariosToolStripMenuItem.Name = "InventariosToolStripMenuItem"
    Me.InventariosToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
    Me.InventariosToolStripMenuItem.Text = "Inventarios"
    '
    'AltasToolStripMenuItem
    '
    Me.AltasToolStripMenuItem.Name = "AltasToolStripMenuItem"
    Me.AltasToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
    Me.AltasToolStripMenuItem.Text = "Altas de Inventario"
    '
    'BajasToolStripMenuItem
    '
    Me.BajasToolStripMenuItem.Name = "BajasToolStripMenuItem"
    Me.BajasToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
    Me.BajasToolStripMenuItem.Text = "Bajas de Inventario"
    '
    'ConsultasToolStripMenuItem
    '
    Me.ConsultasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VentasToolStripMenuItem1, Me.InventarioToolStripMenuItem, Me.CajaToolStripMenuItem})
    Me.ConsultasToolStripMenuItem.Name = "ConsultasToolStripMenuItem"
    Me.ConsultasToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
    Me.ConsultasToolStripMenuItem.Text = "Consultas"
    '
    'VentasToolStripMenuItem1
    '
    Me.VentasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VentasPorFechaToolStripMenuItem})
    Me.VentasToolStripMenuItem1.Name = "VentasToolStripMenuItem1"
    Me.VentasToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
    Me.VentasToolStripMenuItem1.Text = "Ventas"
    '
    'VentasPorFechaToolStripMenuItem
    '
    Me.VentasPorFechaToolStripMenuItem.Name = "VentasPorFechaToolStripMenuItem"
    Me.VentasPorFechaToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
    Me.VentasPorFechaToolStripMenuItem.Text = "Ventas por Fecha"
    '
    'InventarioToolStripMenuItem
    '
    Me.InventarioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FaltantesToolStripMenuItem, Me.ExistenciasToolStripMenuItem, Me.BajasToolStripMenuItem1})
    Me.InventarioToolStripMenuItem.Name = "InventarioToolStripMenuItem"
    Me.InventarioToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
    Me.InventarioToolStripMenuItem.Text = "Inventario"
    '
    'FaltantesToolStripMenuItem
    '
    Me.FaltantesToolStripMenuItem.Name = "FaltantesToolStripMenuItem"
    Me.FaltantesToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
    Me.FaltantesToolStripMenuItem.Text = "Faltantes"
    '
    'ExistenciasToolStripMenuItem
    '
    Me.ExistenciasToolStripMenuItem.Name = "ExistenciasToolStripMenuItem"
    Me.ExistenciasToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
    Me.ExistenciasToolStripMenuItem.Text = "Existencias"
    '
    'BajasToolStripMenuItem1
    '
    Me.BajasToolStripMenuItem1.Name = "BajasToolStripMenuItem1"
    Me.BajasToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
    Me.BajasToolStripMenuItem1.Text = "Bajas  "
    '
    'CajaToolStripMenuItem
    '
    Me.CajaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CortePoFechaToolStripMenuItem})
    Me.CajaToolStripMenuItem.Name = "CajaToolStripMenuItem"
    Me.CajaToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
    Me.CajaToolStripMenuItem.Text = "Caja"
    '
    'CortePoFechaToolStripMenuItem
    '
    Me.CortePoFechaToolStripMenuItem.Name = "CortePoFechaToolStripMenuItem"
    Me.CortePoFechaToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
    Me.CortePoFechaToolStripMenuItem.Text = "Corte po Fecha"
    '
    'ConfiguracionToolStripMenuItem
    '
    Me.ConfiguracionToolStripMenuItem.Name = "ConfiguracionToolStripMenuItem"
    Me.ConfiguracionToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
    Me.ConfiguracionToolStripMenuItem.Text = "Configuracion"
    '
    'SalirToolStripMenuItem
    '
    Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
    Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
    Me.SalirToolStripMenuItem.Text = "Salir"
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 488)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(1125, 22)
    Me.StatusStrip1.TabIndex = 3
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(138, 17)
    Me.ToolStripStatusLabel1.Text = "Estado de Conexion :"
    '
    'ToolStripStatusLabel2
    '
    Me.ToolStripStatusLabel2.BackgroundImage = My.Resources.Resources.green_ball
    Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
    Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
    '
    'ToolStripStatusLabel3
    '
    Me.ToolStripStatusLabel3.Image = My.Resources.Resources.green_ball
    Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
    Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(16, 17)
    '
    'ToolStripStatusLabel4
    '
    Me.ToolStripStatusLabel4.Image = My.Resources.Resources.red_ball
    Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
    Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(16, 17)
    '
    'ToolStrip1
    '
    Me.ToolStrip1.CanOverflow = False
    Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Right
    Me.ToolStrip1.Enabled = False
    Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4})
    Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
    Me.ToolStrip1.Location = New System.Drawing.Point(1072, 24)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
    Me.ToolStrip1.Size = New System.Drawing.Size(53, 464)
    Me.ToolStrip1.TabIndex = 5
    Me.ToolStrip1.Text = "ToolStrip1"
    '
    'ToolStripButton1
    '
    Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton1.Image = My.Resources.Resources.New_Folder_btn
    Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton1.Name = "ToolStripButton1"
    Me.ToolStripButton1.Size = New System.Drawing.Size(50, 46)
    Me.ToolStripButton1.Text = "Altas de articulos"
    '
    'ToolStripButton3
    '
    Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton3.Image = My.Resources.Resources.korganizer_todo_48x48_32
    Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton3.Name = "ToolStripButton3"
    Me.ToolStripButton3.Size = New System.Drawing.Size(50, 52)
    Me.ToolStripButton3.Text = "Altas de inventarios"
    '
    'ToolStripButton2
    '
    Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton2.Image = My.Resources.Resources.kcalc_48x48_32
    Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton2.Name = "ToolStripButton2"
    Me.ToolStripButton2.Size = New System.Drawing.Size(50, 52)
    Me.ToolStripButton2.Text = "Ventas mostrador"
    '
    'ToolStripButton4
    '
    Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton4.Image = My.Resources.Resources.klipper_48x48_32
    Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton4.Name = "ToolStripButton4"
    Me.ToolStripButton4.Size = New System.Drawing.Size(50, 52)
    Me.ToolStripButton4.Text = "Bajas de Inventario"
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackgroundImage = My.Resources.Resources.Logo_METROLOGY_SYS
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.ClientSize = New System.Drawing.Size(1125, 510)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.IsMdiContainer = True
    Me.MainMenuStrip = Me.MenuStrip1
    Me.Name = "Form1"
    Me.Text = "LanvoVel - Punto de Venta Basic V 1.0"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
  Friend WithEvents CatalogoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AltasDeArticulosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AltasDeProveedoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents EmpleadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents VentasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MostradorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents CorteDeCajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents CorteInicialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents InventariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AltasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents BajasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ConsultasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents VentasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents VentasPorFechaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents InventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FaltantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ExistenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents CajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents CortePoFechaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ConfiguracionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents SalidaDeEfectivoDeCajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BajasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImportacionExportacionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
