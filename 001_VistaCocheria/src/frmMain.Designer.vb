<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuServicios = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuServicios_NuevoPresupuesto = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuServicios_Presupuestos = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuServicios_Traslados = New System.Windows.Forms.ToolStripMenuItem
        Me.FacturaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListadoFacturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FacturaLibreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PruenasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CortarTextoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContaPalabraLargaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConectarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuServicios, Me.FacturaciónToolStripMenuItem, Me.ConfiguraciónToolStripMenuItem, Me.PruenasToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(847, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuServicios
        '
        Me.mnuServicios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuServicios_NuevoPresupuesto, Me.mnuServicios_Presupuestos, Me.mnuServicios_Traslados})
        Me.mnuServicios.Name = "mnuServicios"
        Me.mnuServicios.Size = New System.Drawing.Size(61, 20)
        Me.mnuServicios.Text = "Servicios"
        '
        'mnuServicios_NuevoPresupuesto
        '
        Me.mnuServicios_NuevoPresupuesto.Name = "mnuServicios_NuevoPresupuesto"
        Me.mnuServicios_NuevoPresupuesto.Size = New System.Drawing.Size(179, 22)
        Me.mnuServicios_NuevoPresupuesto.Text = "Nuevo Presupuesto"
        '
        'mnuServicios_Presupuestos
        '
        Me.mnuServicios_Presupuestos.Name = "mnuServicios_Presupuestos"
        Me.mnuServicios_Presupuestos.Size = New System.Drawing.Size(179, 22)
        Me.mnuServicios_Presupuestos.Text = "Presupuestos"
        '
        'mnuServicios_Traslados
        '
        Me.mnuServicios_Traslados.Name = "mnuServicios_Traslados"
        Me.mnuServicios_Traslados.Size = New System.Drawing.Size(179, 22)
        Me.mnuServicios_Traslados.Text = "Traslados"
        '
        'FacturaciónToolStripMenuItem
        '
        Me.FacturaciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListadoFacturasToolStripMenuItem, Me.FacturaLibreToolStripMenuItem})
        Me.FacturaciónToolStripMenuItem.Name = "FacturaciónToolStripMenuItem"
        Me.FacturaciónToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.FacturaciónToolStripMenuItem.Text = "Facturación"
        '
        'ListadoFacturasToolStripMenuItem
        '
        Me.ListadoFacturasToolStripMenuItem.Name = "ListadoFacturasToolStripMenuItem"
        Me.ListadoFacturasToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ListadoFacturasToolStripMenuItem.Text = "Facturas"
        '
        'FacturaLibreToolStripMenuItem
        '
        Me.FacturaLibreToolStripMenuItem.Name = "FacturaLibreToolStripMenuItem"
        Me.FacturaLibreToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.FacturaLibreToolStripMenuItem.Text = "Nueva Factura"
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        Me.ConfiguraciónToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.ConfiguraciónToolStripMenuItem.Text = "Configuración"
        '
        'PruenasToolStripMenuItem
        '
        Me.PruenasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImagenToolStripMenuItem, Me.CortarTextoToolStripMenuItem, Me.ContaPalabraLargaToolStripMenuItem, Me.ConectarToolStripMenuItem})
        Me.PruenasToolStripMenuItem.Name = "PruenasToolStripMenuItem"
        Me.PruenasToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.PruenasToolStripMenuItem.Text = "Pruebas"
        '
        'ImagenToolStripMenuItem
        '
        Me.ImagenToolStripMenuItem.Name = "ImagenToolStripMenuItem"
        Me.ImagenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ImagenToolStripMenuItem.Text = "Imagen"
        '
        'CortarTextoToolStripMenuItem
        '
        Me.CortarTextoToolStripMenuItem.Name = "CortarTextoToolStripMenuItem"
        Me.CortarTextoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CortarTextoToolStripMenuItem.Text = "Cortar Texto"
        '
        'ContaPalabraLargaToolStripMenuItem
        '
        Me.ContaPalabraLargaToolStripMenuItem.Name = "ContaPalabraLargaToolStripMenuItem"
        Me.ContaPalabraLargaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ContaPalabraLargaToolStripMenuItem.Text = "Conta palabraLarga"
        '
        'ConectarToolStripMenuItem
        '
        Me.ConectarToolStripMenuItem.Name = "ConectarToolStripMenuItem"
        Me.ConectarToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ConectarToolStripMenuItem.Text = "Conectar"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 600)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Funeraria Modelo"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuServicios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuServicios_NuevoPresupuesto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuServicios_Presupuestos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuServicios_Traslados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturaLibreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiguraciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoFacturasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PruenasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImagenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CortarTextoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContaPalabraLargaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConectarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
