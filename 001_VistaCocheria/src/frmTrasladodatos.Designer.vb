<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrasladodatos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtnrotraslado = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpfecha = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtextinto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttrasladodesde = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txttrasladohasta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtcantidadkm = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtimportekm = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txttotalcobrar = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtnrofactura = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtgasto1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtgasto2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtgasto3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtgasto4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtgasto5 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtcontratante = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtresto = New System.Windows.Forms.TextBox()
        Me.cmdaceptar = New System.Windows.Forms.Button()
        Me.cmdcancelar = New System.Windows.Forms.Button()
        Me.cmdCalcular = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(82, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nro. Traslado"
        '
        'txtnrotraslado
        '
        Me.txtnrotraslado.Location = New System.Drawing.Point(159, 21)
        Me.txtnrotraslado.Name = "txtnrotraslado"
        Me.txtnrotraslado.Size = New System.Drawing.Size(147, 20)
        Me.txtnrotraslado.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(342, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fecha"
        '
        'dtpfecha
        '
        Me.dtpfecha.Location = New System.Drawing.Point(385, 20)
        Me.dtpfecha.Name = "dtpfecha"
        Me.dtpfecha.Size = New System.Drawing.Size(200, 20)
        Me.dtpfecha.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Extinto"
        '
        'txtextinto
        '
        Me.txtextinto.Location = New System.Drawing.Point(108, 59)
        Me.txtextinto.Name = "txtextinto"
        Me.txtextinto.Size = New System.Drawing.Size(455, 20)
        Me.txtextinto.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Desde"
        '
        'txttrasladodesde
        '
        Me.txttrasladodesde.Location = New System.Drawing.Point(108, 88)
        Me.txttrasladodesde.Name = "txttrasladodesde"
        Me.txttrasladodesde.Size = New System.Drawing.Size(96, 20)
        Me.txttrasladodesde.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Hasta"
        '
        'txttrasladohasta
        '
        Me.txttrasladohasta.Location = New System.Drawing.Point(108, 117)
        Me.txttrasladohasta.Name = "txttrasladohasta"
        Me.txttrasladohasta.Size = New System.Drawing.Size(96, 20)
        Me.txttrasladohasta.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Cantidad de Km."
        '
        'txtcantidadkm
        '
        Me.txtcantidadkm.Location = New System.Drawing.Point(108, 148)
        Me.txtcantidadkm.Name = "txtcantidadkm"
        Me.txtcantidadkm.Size = New System.Drawing.Size(61, 20)
        Me.txtcantidadkm.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Importe por Km."
        '
        'txtimportekm
        '
        Me.txtimportekm.Location = New System.Drawing.Point(108, 179)
        Me.txtimportekm.Name = "txtimportekm"
        Me.txtimportekm.Size = New System.Drawing.Size(112, 20)
        Me.txtimportekm.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 212)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Total a Cobrar"
        '
        'txttotalcobrar
        '
        Me.txttotalcobrar.Location = New System.Drawing.Point(108, 209)
        Me.txttotalcobrar.Name = "txttotalcobrar"
        Me.txttotalcobrar.Size = New System.Drawing.Size(96, 20)
        Me.txttotalcobrar.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(241, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Nro. Factura"
        '
        'txtnrofactura
        '
        Me.txtnrofactura.Location = New System.Drawing.Point(313, 209)
        Me.txtnrofactura.Name = "txtnrofactura"
        Me.txtnrofactura.Size = New System.Drawing.Size(162, 20)
        Me.txtnrofactura.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(34, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Gastos 1"
        '
        'txtgasto1
        '
        Me.txtgasto1.Location = New System.Drawing.Point(108, 287)
        Me.txtgasto1.Name = "txtgasto1"
        Me.txtgasto1.Size = New System.Drawing.Size(260, 20)
        Me.txtgasto1.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(34, 321)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Gastos 2"
        '
        'txtgasto2
        '
        Me.txtgasto2.Location = New System.Drawing.Point(108, 318)
        Me.txtgasto2.Name = "txtgasto2"
        Me.txtgasto2.Size = New System.Drawing.Size(260, 20)
        Me.txtgasto2.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(34, 354)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Gastos 3"
        '
        'txtgasto3
        '
        Me.txtgasto3.Location = New System.Drawing.Point(108, 351)
        Me.txtgasto3.Name = "txtgasto3"
        Me.txtgasto3.Size = New System.Drawing.Size(260, 20)
        Me.txtgasto3.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(34, 388)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Gastos 4"
        '
        'txtgasto4
        '
        Me.txtgasto4.Location = New System.Drawing.Point(108, 385)
        Me.txtgasto4.Name = "txtgasto4"
        Me.txtgasto4.Size = New System.Drawing.Size(260, 20)
        Me.txtgasto4.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(34, 418)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Gastos 5"
        '
        'txtgasto5
        '
        Me.txtgasto5.Location = New System.Drawing.Point(108, 411)
        Me.txtgasto5.Name = "txtgasto5"
        Me.txtgasto5.Size = New System.Drawing.Size(260, 20)
        Me.txtgasto5.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 252)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Contratante"
        '
        'txtcontratante
        '
        Me.txtcontratante.Location = New System.Drawing.Point(108, 249)
        Me.txtcontratante.Name = "txtcontratante"
        Me.txtcontratante.Size = New System.Drawing.Size(348, 20)
        Me.txtcontratante.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(29, 476)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Resto"
        '
        'txtresto
        '
        Me.txtresto.Location = New System.Drawing.Point(108, 473)
        Me.txtresto.Name = "txtresto"
        Me.txtresto.Size = New System.Drawing.Size(128, 20)
        Me.txtresto.TabIndex = 15
        '
        'cmdaceptar
        '
        Me.cmdaceptar.Location = New System.Drawing.Point(108, 507)
        Me.cmdaceptar.Name = "cmdaceptar"
        Me.cmdaceptar.Size = New System.Drawing.Size(75, 23)
        Me.cmdaceptar.TabIndex = 16
        Me.cmdaceptar.Text = "&Aceptar"
        Me.cmdaceptar.UseVisualStyleBackColor = True
        '
        'cmdcancelar
        '
        Me.cmdcancelar.Location = New System.Drawing.Point(189, 507)
        Me.cmdcancelar.Name = "cmdcancelar"
        Me.cmdcancelar.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancelar.TabIndex = 17
        Me.cmdcancelar.Text = "&Cancelar"
        Me.cmdcancelar.UseVisualStyleBackColor = True
        '
        'cmdCalcular
        '
        Me.cmdCalcular.Location = New System.Drawing.Point(253, 160)
        Me.cmdCalcular.Name = "cmdCalcular"
        Me.cmdCalcular.Size = New System.Drawing.Size(75, 23)
        Me.cmdCalcular.TabIndex = 32
        Me.cmdCalcular.Text = "&Calcular"
        Me.cmdCalcular.UseVisualStyleBackColor = True
        '
        'frmTrasladodatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(594, 542)
        Me.Controls.Add(Me.cmdCalcular)
        Me.Controls.Add(Me.cmdcancelar)
        Me.Controls.Add(Me.cmdaceptar)
        Me.Controls.Add(Me.txtresto)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtcontratante)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtgasto5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtgasto4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtgasto3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtgasto2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtgasto1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtnrofactura)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txttotalcobrar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtimportekm)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtcantidadkm)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txttrasladohasta)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txttrasladodesde)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtextinto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpfecha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnrotraslado)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmTrasladodatos"
        Me.Text = "frmTrasladodatos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtnrotraslado As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpfecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtextinto As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttrasladodesde As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txttrasladohasta As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtcantidadkm As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtimportekm As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txttotalcobrar As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtnrofactura As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtgasto1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtgasto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtgasto3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtgasto4 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtgasto5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtcontratante As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtresto As System.Windows.Forms.TextBox
    Friend WithEvents cmdaceptar As System.Windows.Forms.Button
    Friend WithEvents cmdcancelar As System.Windows.Forms.Button
    Friend WithEvents cmdCalcular As System.Windows.Forms.Button
End Class
