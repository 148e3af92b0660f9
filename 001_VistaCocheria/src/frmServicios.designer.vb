<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServicios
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
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdNuevoPresupuesto = New System.Windows.Forms.Button()
        Me.lstServicios = New System.Windows.Forms.ListView()
        Me.colNumero = New System.Windows.Forms.ColumnHeader()
        Me.colFechaPresupuesto = New System.Windows.Forms.ColumnHeader()
        Me.colNombreExtinto = New System.Windows.Forms.ColumnHeader()
        Me.colObraSocial = New System.Windows.Forms.ColumnHeader()
        Me.colCementerio = New System.Windows.Forms.ColumnHeader()
        Me.colObraSocial2 = New System.Windows.Forms.ColumnHeader()
        Me.colEliminado = New System.Windows.Forms.ColumnHeader()
        Me.colEstado = New System.Windows.Forms.ColumnHeader()
        Me.colCodigo = New System.Windows.Forms.ColumnHeader()
        Me.cmdBuscar = New System.Windows.Forms.Button()
        Me.txtNumeroDesde = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNumeroHasta = New System.Windows.Forms.TextBox()
        Me.datFechaPresupuestoDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.datFechaPresupuestoHasta = New System.Windows.Forms.DateTimePicker()
        Me.cmbObraSocial = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkFechaPresupuestoHasta = New System.Windows.Forms.CheckBox()
        Me.chkFechaPrespuestoDesde = New System.Windows.Forms.CheckBox()
        Me.txtNombreExtinto = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkObraSocial = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optEliminadosTodos = New System.Windows.Forms.RadioButton()
        Me.optEliminadosNo = New System.Windows.Forms.RadioButton()
        Me.optEliminadosSi = New System.Windows.Forms.RadioButton()
        Me.cmdRecuperar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdEliminar
        '
        Me.cmdEliminar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminar.Location = New System.Drawing.Point(1060, 226)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(75, 23)
        Me.cmdEliminar.TabIndex = 15
        Me.cmdEliminar.Text = "&Eliminar"
        Me.cmdEliminar.UseVisualStyleBackColor = True
        '
        'cmdModificar
        '
        Me.cmdModificar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModificar.Location = New System.Drawing.Point(1060, 197)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(75, 23)
        Me.cmdModificar.TabIndex = 14
        Me.cmdModificar.Text = "&Modficar"
        Me.cmdModificar.UseVisualStyleBackColor = True
        '
        'cmdNuevoPresupuesto
        '
        Me.cmdNuevoPresupuesto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevoPresupuesto.Location = New System.Drawing.Point(1060, 168)
        Me.cmdNuevoPresupuesto.Name = "cmdNuevoPresupuesto"
        Me.cmdNuevoPresupuesto.Size = New System.Drawing.Size(75, 23)
        Me.cmdNuevoPresupuesto.TabIndex = 13
        Me.cmdNuevoPresupuesto.Text = "Nuevo Presupuesto"
        Me.cmdNuevoPresupuesto.UseVisualStyleBackColor = True
        '
        'lstServicios
        '
        Me.lstServicios.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNumero, Me.colFechaPresupuesto, Me.colNombreExtinto, Me.colObraSocial, Me.colCementerio, Me.colObraSocial2, Me.colEliminado, Me.colEstado, Me.colCodigo})
        Me.lstServicios.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstServicios.FullRowSelect = True
        Me.lstServicios.GridLines = True
        Me.lstServicios.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstServicios.HideSelection = False
        Me.lstServicios.Location = New System.Drawing.Point(12, 144)
        Me.lstServicios.MultiSelect = False
        Me.lstServicios.Name = "lstServicios"
        Me.lstServicios.ShowGroups = False
        Me.lstServicios.Size = New System.Drawing.Size(1042, 271)
        Me.lstServicios.TabIndex = 11
        Me.lstServicios.UseCompatibleStateImageBehavior = False
        Me.lstServicios.View = System.Windows.Forms.View.Details
        '
        'colNumero
        '
        Me.colNumero.Text = "Número"
        Me.colNumero.Width = 89
        '
        'colFechaPresupuesto
        '
        Me.colFechaPresupuesto.Text = "Fecha Presupuesto"
        Me.colFechaPresupuesto.Width = 137
        '
        'colNombreExtinto
        '
        Me.colNombreExtinto.Text = "Extinto"
        Me.colNombreExtinto.Width = 223
        '
        'colObraSocial
        '
        Me.colObraSocial.Text = "Obra Social"
        Me.colObraSocial.Width = 151
        '
        'colCementerio
        '
        Me.colCementerio.Text = "Cementerio"
        Me.colCementerio.Width = 139
        '
        'colObraSocial2
        '
        Me.colObraSocial2.Text = "Obra Social Doble Cob."
        Me.colObraSocial2.Width = 159
        '
        'colEliminado
        '
        Me.colEliminado.Width = 0
        '
        'colEstado
        '
        Me.colEstado.Text = "Estado"
        Me.colEstado.Width = 114
        '
        'colCodigo
        '
        Me.colCodigo.Text = "Codigo"
        Me.colCodigo.Width = 0
        '
        'cmdBuscar
        '
        Me.cmdBuscar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscar.Location = New System.Drawing.Point(682, 38)
        Me.cmdBuscar.Name = "cmdBuscar"
        Me.cmdBuscar.Size = New System.Drawing.Size(75, 22)
        Me.cmdBuscar.TabIndex = 12
        Me.cmdBuscar.Text = "&Buscar"
        Me.cmdBuscar.UseVisualStyleBackColor = True
        '
        'txtNumeroDesde
        '
        Me.txtNumeroDesde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDesde.Location = New System.Drawing.Point(131, 32)
        Me.txtNumeroDesde.Name = "txtNumeroDesde"
        Me.txtNumeroDesde.Size = New System.Drawing.Size(114, 21)
        Me.txtNumeroDesde.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Nro. Presupuesto:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Desde"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(276, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 15)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Hasta"
        '
        'txtNumeroHasta
        '
        Me.txtNumeroHasta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroHasta.Location = New System.Drawing.Point(279, 32)
        Me.txtNumeroHasta.Name = "txtNumeroHasta"
        Me.txtNumeroHasta.Size = New System.Drawing.Size(106, 21)
        Me.txtNumeroHasta.TabIndex = 17
        '
        'datFechaPresupuestoDesde
        '
        Me.datFechaPresupuestoDesde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datFechaPresupuestoDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datFechaPresupuestoDesde.Location = New System.Drawing.Point(152, 58)
        Me.datFechaPresupuestoDesde.MaxDate = New Date(2113, 12, 31, 0, 0, 0, 0)
        Me.datFechaPresupuestoDesde.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.datFechaPresupuestoDesde.Name = "datFechaPresupuestoDesde"
        Me.datFechaPresupuestoDesde.Size = New System.Drawing.Size(93, 21)
        Me.datFechaPresupuestoDesde.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 15)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Fecha Presup.:"
        '
        'datFechaPresupuestoHasta
        '
        Me.datFechaPresupuestoHasta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datFechaPresupuestoHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datFechaPresupuestoHasta.Location = New System.Drawing.Point(279, 58)
        Me.datFechaPresupuestoHasta.MaxDate = New Date(2113, 12, 31, 0, 0, 0, 0)
        Me.datFechaPresupuestoHasta.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.datFechaPresupuestoHasta.Name = "datFechaPresupuestoHasta"
        Me.datFechaPresupuestoHasta.Size = New System.Drawing.Size(106, 21)
        Me.datFechaPresupuestoHasta.TabIndex = 21
        '
        'cmbObraSocial
        '
        Me.cmbObraSocial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbObraSocial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbObraSocial.FormattingEnabled = True
        Me.cmbObraSocial.Location = New System.Drawing.Point(152, 83)
        Me.cmbObraSocial.Name = "cmbObraSocial"
        Me.cmbObraSocial.Size = New System.Drawing.Size(233, 23)
        Me.cmbObraSocial.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 15)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Obra Social:"
        '
        'chkFechaPresupuestoHasta
        '
        Me.chkFechaPresupuestoHasta.AutoSize = True
        Me.chkFechaPresupuestoHasta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFechaPresupuestoHasta.Location = New System.Drawing.Point(258, 62)
        Me.chkFechaPresupuestoHasta.Name = "chkFechaPresupuestoHasta"
        Me.chkFechaPresupuestoHasta.Size = New System.Drawing.Size(15, 14)
        Me.chkFechaPresupuestoHasta.TabIndex = 62
        Me.chkFechaPresupuestoHasta.UseVisualStyleBackColor = True
        '
        'chkFechaPrespuestoDesde
        '
        Me.chkFechaPrespuestoDesde.AutoSize = True
        Me.chkFechaPrespuestoDesde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFechaPrespuestoDesde.Location = New System.Drawing.Point(131, 62)
        Me.chkFechaPrespuestoDesde.Name = "chkFechaPrespuestoDesde"
        Me.chkFechaPrespuestoDesde.Size = New System.Drawing.Size(15, 14)
        Me.chkFechaPrespuestoDesde.TabIndex = 63
        Me.chkFechaPrespuestoDesde.UseVisualStyleBackColor = True
        '
        'txtNombreExtinto
        '
        Me.txtNombreExtinto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreExtinto.Location = New System.Drawing.Point(267, 114)
        Me.txtNombreExtinto.Name = "txtNombreExtinto"
        Me.txtNombreExtinto.Size = New System.Drawing.Size(74, 21)
        Me.txtNombreExtinto.TabIndex = 64
        Me.txtNombreExtinto.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(156, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 15)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Nombre Extinto:"
        Me.Label6.Visible = False
        '
        'chkObraSocial
        '
        Me.chkObraSocial.AutoSize = True
        Me.chkObraSocial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkObraSocial.Location = New System.Drawing.Point(131, 87)
        Me.chkObraSocial.Name = "chkObraSocial"
        Me.chkObraSocial.Size = New System.Drawing.Size(15, 14)
        Me.chkObraSocial.TabIndex = 66
        Me.chkObraSocial.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(392, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 15)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "Eliminados:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.optEliminadosTodos)
        Me.GroupBox1.Controls.Add(Me.optEliminadosNo)
        Me.GroupBox1.Controls.Add(Me.optEliminadosSi)
        Me.GroupBox1.Location = New System.Drawing.Point(471, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 96)
        Me.GroupBox1.TabIndex = 81
        Me.GroupBox1.TabStop = False
        '
        'optEliminadosTodos
        '
        Me.optEliminadosTodos.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optEliminadosTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEliminadosTodos.Location = New System.Drawing.Point(10, 41)
        Me.optEliminadosTodos.Name = "optEliminadosTodos"
        Me.optEliminadosTodos.Size = New System.Drawing.Size(144, 18)
        Me.optEliminadosTodos.TabIndex = 2
        Me.optEliminadosTodos.Text = "Mostrar Eliminados"
        Me.optEliminadosTodos.UseVisualStyleBackColor = False
        '
        'optEliminadosNo
        '
        Me.optEliminadosNo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optEliminadosNo.Checked = True
        Me.optEliminadosNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEliminadosNo.Location = New System.Drawing.Point(10, 14)
        Me.optEliminadosNo.Name = "optEliminadosNo"
        Me.optEliminadosNo.Size = New System.Drawing.Size(155, 18)
        Me.optEliminadosNo.TabIndex = 1
        Me.optEliminadosNo.TabStop = True
        Me.optEliminadosNo.Text = "No mostrar Eliminados"
        Me.optEliminadosNo.UseVisualStyleBackColor = False
        '
        'optEliminadosSi
        '
        Me.optEliminadosSi.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optEliminadosSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEliminadosSi.Location = New System.Drawing.Point(10, 68)
        Me.optEliminadosSi.Name = "optEliminadosSi"
        Me.optEliminadosSi.Size = New System.Drawing.Size(144, 18)
        Me.optEliminadosSi.TabIndex = 0
        Me.optEliminadosSi.Text = "Solo Eliminados"
        Me.optEliminadosSi.UseVisualStyleBackColor = False
        '
        'cmdRecuperar
        '
        Me.cmdRecuperar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecuperar.Location = New System.Drawing.Point(1060, 255)
        Me.cmdRecuperar.Name = "cmdRecuperar"
        Me.cmdRecuperar.Size = New System.Drawing.Size(75, 23)
        Me.cmdRecuperar.TabIndex = 82
        Me.cmdRecuperar.Text = "&Recuperar"
        Me.cmdRecuperar.UseVisualStyleBackColor = True
        Me.cmdRecuperar.Visible = False
        '
        'frmServicios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1149, 427)
        Me.Controls.Add(Me.cmdRecuperar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkObraSocial)
        Me.Controls.Add(Me.txtNombreExtinto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkFechaPrespuestoDesde)
        Me.Controls.Add(Me.chkFechaPresupuestoHasta)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbObraSocial)
        Me.Controls.Add(Me.datFechaPresupuestoHasta)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.datFechaPresupuestoDesde)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNumeroHasta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdEliminar)
        Me.Controls.Add(Me.cmdModificar)
        Me.Controls.Add(Me.cmdNuevoPresupuesto)
        Me.Controls.Add(Me.lstServicios)
        Me.Controls.Add(Me.cmdBuscar)
        Me.Controls.Add(Me.txtNumeroDesde)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frmServicios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servicios"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdEliminar As System.Windows.Forms.Button
    Friend WithEvents cmdModificar As System.Windows.Forms.Button
    Friend WithEvents cmdNuevoPresupuesto As System.Windows.Forms.Button
    Friend WithEvents lstServicios As System.Windows.Forms.ListView
    Friend WithEvents colNumero As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNombreExtinto As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdBuscar As System.Windows.Forms.Button
    Friend WithEvents txtNumeroDesde As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colObraSocial As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCementerio As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFechaPresupuesto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroHasta As System.Windows.Forms.TextBox
    Friend WithEvents datFechaPresupuestoDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents datFechaPresupuestoHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbObraSocial As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkFechaPresupuestoHasta As System.Windows.Forms.CheckBox
    Friend WithEvents chkFechaPrespuestoDesde As System.Windows.Forms.CheckBox
    Friend WithEvents txtNombreExtinto As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkObraSocial As System.Windows.Forms.CheckBox
    Friend WithEvents colObraSocial2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEliminado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optEliminadosTodos As System.Windows.Forms.RadioButton
    Friend WithEvents optEliminadosNo As System.Windows.Forms.RadioButton
    Friend WithEvents optEliminadosSi As System.Windows.Forms.RadioButton
    Friend WithEvents cmdRecuperar As System.Windows.Forms.Button
    Friend WithEvents colEstado As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCodigo As System.Windows.Forms.ColumnHeader

End Class
