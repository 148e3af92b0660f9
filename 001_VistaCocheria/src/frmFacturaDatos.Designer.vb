<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturaDatos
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
        Me.fraComprobante = New System.Windows.Forms.GroupBox
        Me.optSerieA = New System.Windows.Forms.RadioButton
        Me.optSerieB = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSucursal = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNumero = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.fraCliente = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSenior = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDomicilio = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtLocalidad = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCuit = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtRemitoNro = New System.Windows.Forms.TextBox
        Me.fraIVA = New System.Windows.Forms.GroupBox
        Me.optResponsableInscripto = New System.Windows.Forms.RadioButton
        Me.optExento = New System.Windows.Forms.RadioButton
        Me.optConsumidorFinal = New System.Windows.Forms.RadioButton
        Me.optMonotributo = New System.Windows.Forms.RadioButton
        Me.optNoResponsable = New System.Windows.Forms.RadioButton
        Me.fraPago = New System.Windows.Forms.GroupBox
        Me.optContado = New System.Windows.Forms.RadioButton
        Me.optCtaCte = New System.Windows.Forms.RadioButton
        Me.fraDetalle = New System.Windows.Forms.GroupBox
        Me.fraTotales = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPorcentajeIVA = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSubtotal = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtImpuestos = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbImpresora = New System.Windows.Forms.ComboBox
        Me.cmdImprimir = New System.Windows.Forms.Button
        Me.cmdGuardar = New System.Windows.Forms.Button
        Me.cmdSalir = New System.Windows.Forms.Button
        Me.fraComprobante.SuspendLayout()
        Me.fraCliente.SuspendLayout()
        Me.fraIVA.SuspendLayout()
        Me.fraPago.SuspendLayout()
        Me.fraDetalle.SuspendLayout()
        Me.fraTotales.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraComprobante
        '
        Me.fraComprobante.Controls.Add(Me.optSerieA)
        Me.fraComprobante.Controls.Add(Me.optSerieB)
        Me.fraComprobante.Controls.Add(Me.Label1)
        Me.fraComprobante.Controls.Add(Me.txtSucursal)
        Me.fraComprobante.Controls.Add(Me.Label2)
        Me.fraComprobante.Controls.Add(Me.txtNumero)
        Me.fraComprobante.Location = New System.Drawing.Point(12, 12)
        Me.fraComprobante.Size = New System.Drawing.Size(330, 75)
        Me.fraComprobante.Text = "Comprobante"
        Me.fraComprobante.Name = "fraComprobante"
        Me.fraComprobante.TabIndex = 0
        '
        'optSerieA
        '
        Me.optSerieA.AutoSize = True
        Me.optSerieA.Location = New System.Drawing.Point(15, 20)
        Me.optSerieA.Size = New System.Drawing.Size(35, 17)
        Me.optSerieA.Text = "A"
        Me.optSerieA.UseVisualStyleBackColor = True
        Me.optSerieA.Name = "optSerieA"
        Me.optSerieA.TabIndex = 1
        '
        'optSerieB
        '
        Me.optSerieB.AutoSize = True
        Me.optSerieB.Location = New System.Drawing.Point(60, 20)
        Me.optSerieB.Size = New System.Drawing.Size(35, 17)
        Me.optSerieB.Text = "B"
        Me.optSerieB.UseVisualStyleBackColor = True
        Me.optSerieB.Name = "optSerieB"
        Me.optSerieB.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(120, 22)
        Me.Label1.Text = "Sucursal:"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(180, 19)
        Me.txtSucursal.Size = New System.Drawing.Size(60, 20)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 48)
        Me.Label2.Text = "Número:"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(70, 45)
        Me.txtNumero.Size = New System.Drawing.Size(110, 20)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(370, 34)
        Me.Label3.Text = "Fecha:"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFecha.Location = New System.Drawing.Point(420, 31)
        Me.dtpFecha.Size = New System.Drawing.Size(110, 20)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.TabIndex = 8
        '
        'fraCliente
        '
        Me.fraCliente.Controls.Add(Me.Label4)
        Me.fraCliente.Controls.Add(Me.txtSenior)
        Me.fraCliente.Controls.Add(Me.Label5)
        Me.fraCliente.Controls.Add(Me.txtDomicilio)
        Me.fraCliente.Controls.Add(Me.Label6)
        Me.fraCliente.Controls.Add(Me.txtLocalidad)
        Me.fraCliente.Controls.Add(Me.Label7)
        Me.fraCliente.Controls.Add(Me.txtCuit)
        Me.fraCliente.Controls.Add(Me.Label8)
        Me.fraCliente.Controls.Add(Me.txtRemitoNro)
        Me.fraCliente.Location = New System.Drawing.Point(12, 95)
        Me.fraCliente.Size = New System.Drawing.Size(610, 100)
        Me.fraCliente.Text = "Cliente"
        Me.fraCliente.Name = "fraCliente"
        Me.fraCliente.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Text = "Señor(es):"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        '
        'txtSenior
        '
        Me.txtSenior.Location = New System.Drawing.Point(80, 19)
        Me.txtSenior.Size = New System.Drawing.Size(520, 20)
        Me.txtSenior.Name = "txtSenior"
        Me.txtSenior.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 48)
        Me.Label5.Text = "Domicilio:"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 12
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Location = New System.Drawing.Point(80, 45)
        Me.txtDomicilio.Size = New System.Drawing.Size(300, 20)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(390, 48)
        Me.Label6.Text = "Localidad:"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 14
        '
        'txtLocalidad
        '
        Me.txtLocalidad.Location = New System.Drawing.Point(450, 45)
        Me.txtLocalidad.Size = New System.Drawing.Size(150, 20)
        Me.txtLocalidad.Name = "txtLocalidad"
        Me.txtLocalidad.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 74)
        Me.Label7.Text = "CUIT:"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 16
        '
        'txtCuit
        '
        Me.txtCuit.Location = New System.Drawing.Point(80, 71)
        Me.txtCuit.Size = New System.Drawing.Size(150, 20)
        Me.txtCuit.Name = "txtCuit"
        Me.txtCuit.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(390, 74)
        Me.Label8.Text = "Remito Nº:"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 18
        '
        'txtRemitoNro
        '
        Me.txtRemitoNro.Location = New System.Drawing.Point(450, 71)
        Me.txtRemitoNro.Size = New System.Drawing.Size(150, 20)
        Me.txtRemitoNro.Name = "txtRemitoNro"
        Me.txtRemitoNro.TabIndex = 19
        '
        'fraIVA
        '
        Me.fraIVA.Controls.Add(Me.optResponsableInscripto)
        Me.fraIVA.Controls.Add(Me.optExento)
        Me.fraIVA.Controls.Add(Me.optConsumidorFinal)
        Me.fraIVA.Controls.Add(Me.optMonotributo)
        Me.fraIVA.Controls.Add(Me.optNoResponsable)
        Me.fraIVA.Location = New System.Drawing.Point(12, 200)
        Me.fraIVA.Size = New System.Drawing.Size(610, 45)
        Me.fraIVA.Text = "IVA"
        Me.fraIVA.Name = "fraIVA"
        Me.fraIVA.TabIndex = 20
        '
        'optResponsableInscripto
        '
        Me.optResponsableInscripto.AutoSize = True
        Me.optResponsableInscripto.Location = New System.Drawing.Point(10, 18)
        Me.optResponsableInscripto.Size = New System.Drawing.Size(135, 17)
        Me.optResponsableInscripto.Text = "Responsable Inscripto"
        Me.optResponsableInscripto.UseVisualStyleBackColor = True
        Me.optResponsableInscripto.Name = "optResponsableInscripto"
        Me.optResponsableInscripto.TabIndex = 21
        '
        'optExento
        '
        Me.optExento.AutoSize = True
        Me.optExento.Location = New System.Drawing.Point(175, 18)
        Me.optExento.Size = New System.Drawing.Size(65, 17)
        Me.optExento.Text = "Exento"
        Me.optExento.UseVisualStyleBackColor = True
        Me.optExento.Name = "optExento"
        Me.optExento.TabIndex = 22
        '
        'optConsumidorFinal
        '
        Me.optConsumidorFinal.AutoSize = True
        Me.optConsumidorFinal.Location = New System.Drawing.Point(255, 18)
        Me.optConsumidorFinal.Size = New System.Drawing.Size(110, 17)
        Me.optConsumidorFinal.Text = "Consumidor Final"
        Me.optConsumidorFinal.UseVisualStyleBackColor = True
        Me.optConsumidorFinal.Name = "optConsumidorFinal"
        Me.optConsumidorFinal.TabIndex = 23
        '
        'optMonotributo
        '
        Me.optMonotributo.AutoSize = True
        Me.optMonotributo.Location = New System.Drawing.Point(385, 18)
        Me.optMonotributo.Size = New System.Drawing.Size(85, 17)
        Me.optMonotributo.Text = "Monotributo"
        Me.optMonotributo.UseVisualStyleBackColor = True
        Me.optMonotributo.Name = "optMonotributo"
        Me.optMonotributo.TabIndex = 24
        '
        'optNoResponsable
        '
        Me.optNoResponsable.AutoSize = True
        Me.optNoResponsable.Location = New System.Drawing.Point(485, 18)
        Me.optNoResponsable.Size = New System.Drawing.Size(105, 17)
        Me.optNoResponsable.Text = "No Responsable"
        Me.optNoResponsable.UseVisualStyleBackColor = True
        Me.optNoResponsable.Name = "optNoResponsable"
        Me.optNoResponsable.TabIndex = 25
        '
        'fraPago
        '
        Me.fraPago.Controls.Add(Me.optContado)
        Me.fraPago.Controls.Add(Me.optCtaCte)
        Me.fraPago.Location = New System.Drawing.Point(12, 250)
        Me.fraPago.Size = New System.Drawing.Size(300, 45)
        Me.fraPago.Text = "Pago"
        Me.fraPago.Name = "fraPago"
        Me.fraPago.TabIndex = 26
        '
        'optContado
        '
        Me.optContado.AutoSize = True
        Me.optContado.Location = New System.Drawing.Point(10, 18)
        Me.optContado.Size = New System.Drawing.Size(70, 17)
        Me.optContado.Text = "Contado"
        Me.optContado.UseVisualStyleBackColor = True
        Me.optContado.Name = "optContado"
        Me.optContado.TabIndex = 27
        '
        'optCtaCte
        '
        Me.optCtaCte.AutoSize = True
        Me.optCtaCte.Location = New System.Drawing.Point(100, 18)
        Me.optCtaCte.Size = New System.Drawing.Size(70, 17)
        Me.optCtaCte.Text = "Cta. Cte."
        Me.optCtaCte.UseVisualStyleBackColor = True
        Me.optCtaCte.Name = "optCtaCte"
        Me.optCtaCte.TabIndex = 28
        '
        'fraDetalle
        '
        Me.fraDetalle.Location = New System.Drawing.Point(12, 300)
        Me.fraDetalle.Size = New System.Drawing.Size(610, 337)
        Me.fraDetalle.Text = "Detalle"
        Me.fraDetalle.Name = "fraDetalle"
        Me.fraDetalle.TabIndex = 29
        '
        'fraTotales
        '
        Me.fraTotales.Controls.Add(Me.Label9)
        Me.fraTotales.Controls.Add(Me.txtPorcentajeIVA)
        Me.fraTotales.Controls.Add(Me.Label10)
        Me.fraTotales.Controls.Add(Me.txtSubtotal)
        Me.fraTotales.Controls.Add(Me.Label11)
        Me.fraTotales.Controls.Add(Me.txtImpuestos)
        Me.fraTotales.Controls.Add(Me.Label12)
        Me.fraTotales.Controls.Add(Me.txtTotal)
        Me.fraTotales.Location = New System.Drawing.Point(12, 642)
        Me.fraTotales.Size = New System.Drawing.Size(610, 50)
        Me.fraTotales.Text = "Totales"
        Me.fraTotales.Name = "fraTotales"
        Me.fraTotales.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 22)
        Me.Label9.Text = "% IVA:"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 31
        '
        'txtPorcentajeIVA
        '
        Me.txtPorcentajeIVA.Location = New System.Drawing.Point(55, 19)
        Me.txtPorcentajeIVA.Size = New System.Drawing.Size(50, 20)
        Me.txtPorcentajeIVA.Name = "txtPorcentajeIVA"
        Me.txtPorcentajeIVA.TabIndex = 32
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(120, 22)
        Me.Label10.Text = "Subtotal:"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 33
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Location = New System.Drawing.Point(175, 19)
        Me.txtSubtotal.Size = New System.Drawing.Size(100, 20)
        Me.txtSubtotal.ReadOnly = True
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.TabIndex = 34
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(290, 22)
        Me.Label11.Text = "Impuestos:"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 35
        '
        'txtImpuestos
        '
        Me.txtImpuestos.Location = New System.Drawing.Point(355, 19)
        Me.txtImpuestos.Size = New System.Drawing.Size(90, 20)
        Me.txtImpuestos.ReadOnly = True
        Me.txtImpuestos.Name = "txtImpuestos"
        Me.txtImpuestos.TabIndex = 36
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(455, 22)
        Me.Label12.Text = "Total:"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 37
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(495, 19)
        Me.txtTotal.Size = New System.Drawing.Size(105, 20)
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.TabIndex = 38
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 707)
        Me.Label13.Text = "Impresora:"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 39
        '
        'cmbImpresora
        '
        Me.cmbImpresora.FormattingEnabled = True
        Me.cmbImpresora.Location = New System.Drawing.Point(75, 704)
        Me.cmbImpresora.Size = New System.Drawing.Size(220, 21)
        Me.cmbImpresora.Name = "cmbImpresora"
        Me.cmbImpresora.TabIndex = 40
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Location = New System.Drawing.Point(305, 703)
        Me.cmdImprimir.Size = New System.Drawing.Size(75, 23)
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = True
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.TabIndex = 41
        '
        'cmdGuardar
        '
        Me.cmdGuardar.Location = New System.Drawing.Point(466, 703)
        Me.cmdGuardar.Size = New System.Drawing.Size(75, 23)
        Me.cmdGuardar.Text = "Guardar"
        Me.cmdGuardar.UseVisualStyleBackColor = True
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.TabIndex = 42
        '
        'cmdSalir
        '
        Me.cmdSalir.Location = New System.Drawing.Point(547, 703)
        Me.cmdSalir.Size = New System.Drawing.Size(75, 23)
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.UseVisualStyleBackColor = True
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.TabIndex = 43
        '
        'frmFacturaDatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 738)
        Me.Controls.Add(Me.fraComprobante)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.fraCliente)
        Me.Controls.Add(Me.fraIVA)
        Me.Controls.Add(Me.fraPago)
        Me.Controls.Add(Me.fraDetalle)
        Me.Controls.Add(Me.fraTotales)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbImpresora)
        Me.Controls.Add(Me.cmdImprimir)
        Me.Controls.Add(Me.cmdGuardar)
        Me.Controls.Add(Me.cmdSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmFacturaDatos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Factura"
        Me.fraComprobante.ResumeLayout(False)
        Me.fraComprobante.PerformLayout()
        Me.fraCliente.ResumeLayout(False)
        Me.fraCliente.PerformLayout()
        Me.fraIVA.ResumeLayout(False)
        Me.fraIVA.PerformLayout()
        Me.fraPago.ResumeLayout(False)
        Me.fraPago.PerformLayout()
        Me.fraDetalle.ResumeLayout(False)
        Me.fraTotales.ResumeLayout(False)
        Me.fraTotales.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraComprobante As System.Windows.Forms.GroupBox
    Friend WithEvents optSerieA As System.Windows.Forms.RadioButton
    Friend WithEvents optSerieB As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSucursal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents fraCliente As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSenior As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDomicilio As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLocalidad As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCuit As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRemitoNro As System.Windows.Forms.TextBox
    Friend WithEvents fraIVA As System.Windows.Forms.GroupBox
    Friend WithEvents optResponsableInscripto As System.Windows.Forms.RadioButton
    Friend WithEvents optExento As System.Windows.Forms.RadioButton
    Friend WithEvents optConsumidorFinal As System.Windows.Forms.RadioButton
    Friend WithEvents optMonotributo As System.Windows.Forms.RadioButton
    Friend WithEvents optNoResponsable As System.Windows.Forms.RadioButton
    Friend WithEvents fraPago As System.Windows.Forms.GroupBox
    Friend WithEvents optContado As System.Windows.Forms.RadioButton
    Friend WithEvents optCtaCte As System.Windows.Forms.RadioButton
    Friend WithEvents fraDetalle As System.Windows.Forms.GroupBox
    Friend WithEvents fraTotales As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPorcentajeIVA As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtImpuestos As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbImpresora As System.Windows.Forms.ComboBox
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button
    Friend WithEvents cmdGuardar As System.Windows.Forms.Button
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
End Class
