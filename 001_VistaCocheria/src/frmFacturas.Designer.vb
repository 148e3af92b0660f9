<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturas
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
        Me.lstLista = New System.Windows.Forms.ListView()
        Me.Fecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Comprobante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Senior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Tipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Serie = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sucursal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Numero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Total = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Anulada = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Eliminada = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkDesde = New System.Windows.Forms.CheckBox()
        Me.chkHasta = New System.Windows.Forms.CheckBox()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.cmdAnular = New System.Windows.Forms.Button()
        Me.cmdBuscar = New System.Windows.Forms.Button()
        Me.cmdVer = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraTipo = New System.Windows.Forms.GroupBox()
        Me.optB = New System.Windows.Forms.RadioButton()
        Me.optSerieAmbos = New System.Windows.Forms.RadioButton()
        Me.optA = New System.Windows.Forms.RadioButton()
        Me.cmdCopiar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblCantidad = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optAnuladasTodos = New System.Windows.Forms.RadioButton()
        Me.optAnuladasNo = New System.Windows.Forms.RadioButton()
        Me.optAnuladosSis = New System.Windows.Forms.RadioButton()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdNueva = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkIncluirEliminadas = New System.Windows.Forms.CheckBox()
        Me.cmdDesanular = New System.Windows.Forms.Button()
        Me.cmdRecuperar = New System.Windows.Forms.Button()
        Me.fraTipo.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstLista
        '
        Me.lstLista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Fecha, Me.Comprobante, Me.Senior, Me.Tipo, Me.Serie, Me.Sucursal, Me.Numero, Me.Total, Me.Anulada, Me.Eliminada})
        Me.lstLista.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLista.FullRowSelect = True
        Me.lstLista.GridLines = True
        Me.lstLista.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstLista.Location = New System.Drawing.Point(15, 112)
        Me.lstLista.MultiSelect = False
        Me.lstLista.Name = "lstLista"
        Me.lstLista.Size = New System.Drawing.Size(858, 363)
        Me.lstLista.TabIndex = 62
        Me.lstLista.UseCompatibleStateImageBehavior = False
        Me.lstLista.View = System.Windows.Forms.View.Details
        '
        'Fecha
        '
        Me.Fecha.Text = "Fecha"
        Me.Fecha.Width = 125
        '
        'Comprobante
        '
        Me.Comprobante.Text = "Comprobante"
        Me.Comprobante.Width = 156
        '
        'Senior
        '
        Me.Senior.Text = "Señor"
        Me.Senior.Width = 205
        '
        'Tipo
        '
        Me.Tipo.Text = "Tipo"
        Me.Tipo.Width = 0
        '
        'Serie
        '
        Me.Serie.Text = "Serie"
        Me.Serie.Width = 0
        '
        'Sucursal
        '
        Me.Sucursal.Text = "Sucursal"
        Me.Sucursal.Width = 0
        '
        'Numero
        '
        Me.Numero.Text = "Número"
        Me.Numero.Width = 0
        '
        'Total
        '
        Me.Total.Text = "Total"
        Me.Total.Width = 149
        '
        'Anulada
        '
        Me.Anulada.Text = "Anulada"
        Me.Anulada.Width = 91
        '
        'Eliminada
        '
        Me.Eliminada.Text = "Eliminada"
        Me.Eliminada.Width = 99
        '
        'chkDesde
        '
        Me.chkDesde.AutoSize = True
        Me.chkDesde.Checked = True
        Me.chkDesde.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesde.Location = New System.Drawing.Point(71, 17)
        Me.chkDesde.Name = "chkDesde"
        Me.chkDesde.Size = New System.Drawing.Size(15, 14)
        Me.chkDesde.TabIndex = 72
        Me.chkDesde.UseVisualStyleBackColor = True
        '
        'chkHasta
        '
        Me.chkHasta.AutoSize = True
        Me.chkHasta.Checked = True
        Me.chkHasta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHasta.Location = New System.Drawing.Point(200, 17)
        Me.chkHasta.Name = "chkHasta"
        Me.chkHasta.Size = New System.Drawing.Size(15, 14)
        Me.chkHasta.TabIndex = 71
        Me.chkHasta.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHasta.Location = New System.Drawing.Point(221, 12)
        Me.dtpHasta.MaxDate = New Date(2113, 12, 31, 0, 0, 0, 0)
        Me.dtpHasta.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(85, 21)
        Me.dtpHasta.TabIndex = 70
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 15)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Fecha:"
        '
        'dtpDesde
        '
        Me.dtpDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDesde.Location = New System.Drawing.Point(92, 12)
        Me.dtpDesde.MaxDate = New Date(2113, 12, 31, 0, 0, 0, 0)
        Me.dtpDesde.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(85, 21)
        Me.dtpDesde.TabIndex = 68
        '
        'cmdAnular
        '
        Me.cmdAnular.Location = New System.Drawing.Point(887, 281)
        Me.cmdAnular.Name = "cmdAnular"
        Me.cmdAnular.Size = New System.Drawing.Size(75, 23)
        Me.cmdAnular.TabIndex = 67
        Me.cmdAnular.Text = "&Anular"
        Me.cmdAnular.UseVisualStyleBackColor = True
        '
        'cmdBuscar
        '
        Me.cmdBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscar.Location = New System.Drawing.Point(566, 24)
        Me.cmdBuscar.Name = "cmdBuscar"
        Me.cmdBuscar.Size = New System.Drawing.Size(75, 25)
        Me.cmdBuscar.TabIndex = 64
        Me.cmdBuscar.Text = "&Buscar"
        Me.cmdBuscar.UseVisualStyleBackColor = True
        '
        'cmdVer
        '
        Me.cmdVer.Location = New System.Drawing.Point(887, 225)
        Me.cmdVer.Name = "cmdVer"
        Me.cmdVer.Size = New System.Drawing.Size(75, 23)
        Me.cmdVer.TabIndex = 73
        Me.cmdVer.Text = "&Ver"
        Me.cmdVer.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Serie:"
        '
        'fraTipo
        '
        Me.fraTipo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fraTipo.Controls.Add(Me.optB)
        Me.fraTipo.Controls.Add(Me.optSerieAmbos)
        Me.fraTipo.Controls.Add(Me.optA)
        Me.fraTipo.Location = New System.Drawing.Point(71, 39)
        Me.fraTipo.Name = "fraTipo"
        Me.fraTipo.Size = New System.Drawing.Size(235, 31)
        Me.fraTipo.TabIndex = 75
        Me.fraTipo.TabStop = False
        '
        'optB
        '
        Me.optB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.optB.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optB.Location = New System.Drawing.Point(168, 9)
        Me.optB.Name = "optB"
        Me.optB.Size = New System.Drawing.Size(46, 18)
        Me.optB.TabIndex = 3
        Me.optB.Text = "B"
        Me.optB.UseVisualStyleBackColor = False
        '
        'optSerieAmbos
        '
        Me.optSerieAmbos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.optSerieAmbos.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optSerieAmbos.Checked = True
        Me.optSerieAmbos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSerieAmbos.Location = New System.Drawing.Point(20, 9)
        Me.optSerieAmbos.Name = "optSerieAmbos"
        Me.optSerieAmbos.Size = New System.Drawing.Size(69, 18)
        Me.optSerieAmbos.TabIndex = 2
        Me.optSerieAmbos.TabStop = True
        Me.optSerieAmbos.Text = "A y B"
        Me.optSerieAmbos.UseVisualStyleBackColor = False
        '
        'optA
        '
        Me.optA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.optA.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optA.Location = New System.Drawing.Point(99, 9)
        Me.optA.Name = "optA"
        Me.optA.Size = New System.Drawing.Size(46, 18)
        Me.optA.TabIndex = 0
        Me.optA.Text = "A"
        Me.optA.UseVisualStyleBackColor = False
        '
        'cmdCopiar
        '
        Me.cmdCopiar.Location = New System.Drawing.Point(887, 253)
        Me.cmdCopiar.Name = "cmdCopiar"
        Me.cmdCopiar.Size = New System.Drawing.Size(75, 23)
        Me.cmdCopiar.TabIndex = 76
        Me.cmdCopiar.Text = "&Copiar"
        Me.cmdCopiar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(334, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 21)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Anuladas:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblCantidad})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 493)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(974, 22)
        Me.StatusStrip1.TabIndex = 78
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblCantidad
        '
        Me.lblCantidad.AutoSize = False
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(250, 17)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.optAnuladasTodos)
        Me.GroupBox1.Controls.Add(Me.optAnuladasNo)
        Me.GroupBox1.Controls.Add(Me.optAnuladosSis)
        Me.GroupBox1.Location = New System.Drawing.Point(398, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(151, 96)
        Me.GroupBox1.TabIndex = 79
        Me.GroupBox1.TabStop = False
        '
        'optAnuladasTodos
        '
        Me.optAnuladasTodos.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optAnuladasTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAnuladasTodos.Location = New System.Drawing.Point(10, 41)
        Me.optAnuladasTodos.Name = "optAnuladasTodos"
        Me.optAnuladasTodos.Size = New System.Drawing.Size(131, 18)
        Me.optAnuladasTodos.TabIndex = 2
        Me.optAnuladasTodos.Text = "Mostrar Anuladas"
        Me.optAnuladasTodos.UseVisualStyleBackColor = False
        '
        'optAnuladasNo
        '
        Me.optAnuladasNo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optAnuladasNo.Checked = True
        Me.optAnuladasNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAnuladasNo.Location = New System.Drawing.Point(10, 14)
        Me.optAnuladasNo.Name = "optAnuladasNo"
        Me.optAnuladasNo.Size = New System.Drawing.Size(140, 18)
        Me.optAnuladasNo.TabIndex = 1
        Me.optAnuladasNo.TabStop = True
        Me.optAnuladasNo.Text = "No mostrar Anuladas"
        Me.optAnuladasNo.UseVisualStyleBackColor = False
        '
        'optAnuladosSis
        '
        Me.optAnuladosSis.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.optAnuladosSis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAnuladosSis.Location = New System.Drawing.Point(10, 68)
        Me.optAnuladosSis.Name = "optAnuladosSis"
        Me.optAnuladosSis.Size = New System.Drawing.Size(131, 18)
        Me.optAnuladosSis.TabIndex = 0
        Me.optAnuladosSis.Text = "Solo Anuladas"
        Me.optAnuladosSis.UseVisualStyleBackColor = False
        '
        'cmdModificar
        '
        Me.cmdModificar.Location = New System.Drawing.Point(887, 197)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(75, 23)
        Me.cmdModificar.TabIndex = 80
        Me.cmdModificar.Text = "&Modificar"
        Me.cmdModificar.UseVisualStyleBackColor = True
        '
        'cmdNueva
        '
        Me.cmdNueva.Location = New System.Drawing.Point(887, 169)
        Me.cmdNueva.Name = "cmdNueva"
        Me.cmdNueva.Size = New System.Drawing.Size(75, 23)
        Me.cmdNueva.TabIndex = 81
        Me.cmdNueva.Text = "&Nueva"
        Me.cmdNueva.UseVisualStyleBackColor = True
        '
        'cmdEliminar
        '
        Me.cmdEliminar.Location = New System.Drawing.Point(887, 338)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(75, 23)
        Me.cmdEliminar.TabIndex = 82
        Me.cmdEliminar.Text = "&Eliminar"
        Me.cmdEliminar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 21)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "Inlcuir eliminadas:"
        '
        'chkIncluirEliminadas
        '
        Me.chkIncluirEliminadas.AutoSize = True
        Me.chkIncluirEliminadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirEliminadas.Location = New System.Drawing.Point(121, 81)
        Me.chkIncluirEliminadas.Name = "chkIncluirEliminadas"
        Me.chkIncluirEliminadas.Size = New System.Drawing.Size(15, 14)
        Me.chkIncluirEliminadas.TabIndex = 84
        Me.chkIncluirEliminadas.UseVisualStyleBackColor = True
        '
        'cmdDesanular
        '
        Me.cmdDesanular.Location = New System.Drawing.Point(887, 309)
        Me.cmdDesanular.Name = "cmdDesanular"
        Me.cmdDesanular.Size = New System.Drawing.Size(75, 23)
        Me.cmdDesanular.TabIndex = 85
        Me.cmdDesanular.Text = "&Desanular"
        Me.cmdDesanular.UseVisualStyleBackColor = True
        '
        'cmdRecuperar
        '
        Me.cmdRecuperar.Location = New System.Drawing.Point(887, 366)
        Me.cmdRecuperar.Name = "cmdRecuperar"
        Me.cmdRecuperar.Size = New System.Drawing.Size(75, 23)
        Me.cmdRecuperar.TabIndex = 86
        Me.cmdRecuperar.Text = "&Recuperar"
        Me.cmdRecuperar.UseVisualStyleBackColor = True
        '
        'frmFacturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 515)
        Me.Controls.Add(Me.cmdRecuperar)
        Me.Controls.Add(Me.cmdDesanular)
        Me.Controls.Add(Me.chkIncluirEliminadas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdEliminar)
        Me.Controls.Add(Me.cmdNueva)
        Me.Controls.Add(Me.cmdModificar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdCopiar)
        Me.Controls.Add(Me.fraTipo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdVer)
        Me.Controls.Add(Me.chkDesde)
        Me.Controls.Add(Me.chkHasta)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.cmdAnular)
        Me.Controls.Add(Me.cmdBuscar)
        Me.Controls.Add(Me.lstLista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmFacturas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Facturas"
        Me.fraTipo.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstLista As System.Windows.Forms.ListView
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents Comprobante As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sucursal As System.Windows.Forms.ColumnHeader
    Friend WithEvents Numero As System.Windows.Forms.ColumnHeader
    Friend WithEvents Total As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serie As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkDesde As System.Windows.Forms.CheckBox
    Friend WithEvents chkHasta As System.Windows.Forms.CheckBox
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdAnular As System.Windows.Forms.Button
    Friend WithEvents cmdBuscar As System.Windows.Forms.Button
    Friend WithEvents Anulada As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdVer As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fraTipo As System.Windows.Forms.GroupBox
    Friend WithEvents optA As System.Windows.Forms.RadioButton
    Friend WithEvents optSerieAmbos As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCopiar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblCantidad As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optAnuladasNo As System.Windows.Forms.RadioButton
    Friend WithEvents optAnuladosSis As System.Windows.Forms.RadioButton
    Friend WithEvents cmdModificar As System.Windows.Forms.Button
    Friend WithEvents cmdNueva As System.Windows.Forms.Button
    Friend WithEvents optAnuladasTodos As System.Windows.Forms.RadioButton
    Friend WithEvents optB As System.Windows.Forms.RadioButton
    Friend WithEvents cmdEliminar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkIncluirEliminadas As System.Windows.Forms.CheckBox
    Friend WithEvents Eliminada As System.Windows.Forms.ColumnHeader
    Friend WithEvents Senior As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdDesanular As System.Windows.Forms.Button
    Friend WithEvents cmdRecuperar As System.Windows.Forms.Button
End Class
