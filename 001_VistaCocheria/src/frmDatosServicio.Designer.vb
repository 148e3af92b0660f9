Partial Class frmDatosServicio
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNumeroPresupuesto = New System.Windows.Forms.TextBox()
        Me.cmbTomadoPor = New System.Windows.Forms.ComboBox()
        Me.cmdGuardar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtHoraSepelio = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optMuerteViolenta = New System.Windows.Forms.RadioButton()
        Me.optEnfermedad = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.cmbTiposDoc = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtExtintotNombre = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbObraSocial2 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbObraSocial1 = New System.Windows.Forms.ComboBox()
        Me.txtNacionalidad = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMadre = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPadre = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtConyuge = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLocalidad = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpFechaNacimiento = New System.Windows.Forms.DateTimePicker()
        Me.txtNumeroDoc = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtExtintoApellido = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtImpuestos = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtImporte = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtApellidoSolicitante2 = New System.Windows.Forms.TextBox()
        Me.cmbTipoDoc_2 = New System.Windows.Forms.ComboBox()
        Me.txtNumeroDoc_2 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cmbParentescoSolicitante2 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtTelFijoSolicitante2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtDomicilioSolicitante2 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtNombreSolicitante2 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtApellidoSolicitante1 = New System.Windows.Forms.TextBox()
        Me.cmbTipoDoc_1 = New System.Windows.Forms.ComboBox()
        Me.txtNumeroDoc_1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbParentescoSolicitante1 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTelFijoSolicitante1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtDomicilioSolicitante1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtNombreSolicitante1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optTierra = New System.Windows.Forms.RadioButton()
        Me.optPanteon = New System.Windows.Forms.RadioButton()
        Me.cmbCementerio = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtOrdenRetiro = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtpFechaSepelio = New System.Windows.Forms.DateTimePicker()
        Me.txtCuerpoRetiradoDe = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSala = New System.Windows.Forms.TextBox()
        Me.txtDomicilioVelatorio = New System.Windows.Forms.TextBox()
        Me.cmbVelatorio = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optCarnetOSSi = New System.Windows.Forms.RadioButton()
        Me.optCarnetOSNo = New System.Windows.Forms.RadioButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblMetalicaTierra = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.optResponsoSi = New System.Windows.Forms.RadioButton()
        Me.optResponsoNo = New System.Windows.Forms.RadioButton()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.optAvisoDiarioSi = New System.Windows.Forms.RadioButton()
        Me.optAvisoDiarioNo = New System.Windows.Forms.RadioButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtRetiraDocumentacion = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmbFunebre = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmbPorta = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmbRemis1 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cmbRemis2 = New System.Windows.Forms.ComboBox()
        Me.cmbRemis3 = New System.Windows.Forms.ComboBox()
        Me.cmbFurgon = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtCoronas = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.optReciboSueldoSi = New System.Windows.Forms.RadioButton()
        Me.optReciboSueldoNo = New System.Windows.Forms.RadioButton()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmbTipoAtaud = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.optReciboSocioSi = New System.Windows.Forms.RadioButton()
        Me.optReciboSocioNo = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.optLibretaCasamientoSi = New System.Windows.Forms.RadioButton()
        Me.optLibretaCasamientoNo = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.optTituloNichoParcelaSi = New System.Windows.Forms.RadioButton()
        Me.optTituloNichoParcelaNo = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optDocumentoFallecidoSi = New System.Windows.Forms.RadioButton()
        Me.optDocumentoFallecidoNo = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtHora = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        'dtpFecha
        Me.dtpFecha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(193, 26)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(93, 22)
        Me.dtpFecha.TabIndex = 1
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(137, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha:"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(398, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nro. Presupuesto:"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(398, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Tomado por: "
        'txtNumeroPresupuesto
        Me.txtNumeroPresupuesto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPresupuesto.Location = New System.Drawing.Point(509, 23)
        Me.txtNumeroPresupuesto.Name = "txtNumeroPresupuesto"
        Me.txtNumeroPresupuesto.Size = New System.Drawing.Size(114, 22)
        Me.txtNumeroPresupuesto.TabIndex = 5
        'cmbTomadoPor
        Me.cmbTomadoPor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTomadoPor.FormattingEnabled = True
        Me.cmbTomadoPor.Location = New System.Drawing.Point(509, 48)
        Me.cmbTomadoPor.Name = "cmbTomadoPor"
        Me.cmbTomadoPor.Size = New System.Drawing.Size(114, 24)
        Me.cmbTomadoPor.TabIndex = 6
        'cmdGuardar
        Me.cmdGuardar.Location = New System.Drawing.Point(0, 1)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Size = New System.Drawing.Size(62, 21)
        Me.cmdGuardar.TabIndex = 7
        Me.cmdGuardar.Text = "Guardar"
        Me.cmdGuardar.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.Location = New System.Drawing.Point(29, 30)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 21)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Deshacer"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        'Button3
        Me.Button3.Location = New System.Drawing.Point(482, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(58, 21)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Facturar"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        'Button4
        Me.Button4.Location = New System.Drawing.Point(140, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 21)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Conformidad"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        'Button5
        Me.Button5.Location = New System.Drawing.Point(4, 24)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 21)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "Aviso Diario"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        'Button6
        Me.Button6.Location = New System.Drawing.Point(226, 1)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 21)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "A. Sepultura"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        'Button7
        Me.Button7.Location = New System.Drawing.Point(396, 2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 21)
        Me.Button7.TabIndex = 13
        Me.Button7.Text = "R. Civil"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        'Button8
        Me.Button8.Location = New System.Drawing.Point(312, 1)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 21)
        Me.Button8.TabIndex = 14
        Me.Button8.Text = "Pagado"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        'Button9
        Me.Button9.Location = New System.Drawing.Point(3, 46)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(94, 21)
        Me.Button9.TabIndex = 15
        Me.Button9.Text = "Cuenta Corriente"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        'Button10
        Me.Button10.Location = New System.Drawing.Point(597, 1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(47, 21)
        Me.Button10.TabIndex = 16
        Me.Button10.Text = "Salir"
        Me.Button10.UseVisualStyleBackColor = True
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.TabControl1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 74)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(652, 590)
        Me.FlowLayoutPanel1.TabIndex = 17
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(623, 749)
        Me.TabControl1.TabIndex = 1
        'TabPage1
        Me.TabPage1.Controls.Add(Me.txtHoraSepelio)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.txtImpuestos)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.txtImporte)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.cmbCementerio)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.DateTimePicker3)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtOrdenRetiro)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.dtpFechaSepelio)
        Me.TabPage1.Controls.Add(Me.txtCuerpoRetiradoDe)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.txtSala)
        Me.TabPage1.Controls.Add(Me.txtDomicilioVelatorio)
        Me.TabPage1.Controls.Add(Me.cmbVelatorio)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(615, 723)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hoja 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        'txtHoraSepelio
        Me.txtHoraSepelio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraSepelio.Location = New System.Drawing.Point(236, 373)
        Me.txtHoraSepelio.Name = "txtHoraSepelio"
        Me.txtHoraSepelio.Size = New System.Drawing.Size(61, 21)
        Me.txtHoraSepelio.TabIndex = 93
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 254)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 15)
        Me.Label19.TabIndex = 92
        Me.Label19.Text = "Causa:"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.optMuerteViolenta)
        Me.GroupBox1.Controls.Add(Me.optEnfermedad)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(96, 246)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 28)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        'optMuerteViolenta
        Me.optMuerteViolenta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optMuerteViolenta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMuerteViolenta.Location = New System.Drawing.Point(17, 8)
        Me.optMuerteViolenta.Name = "optMuerteViolenta"
        Me.optMuerteViolenta.Size = New System.Drawing.Size(122, 22)
        Me.optMuerteViolenta.TabIndex = 39
        Me.optMuerteViolenta.Text = "Muerte Violenta"
        Me.optMuerteViolenta.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optMuerteViolenta.UseVisualStyleBackColor = True
        'optEnfermedad
        Me.optEnfermedad.Checked = True
        Me.optEnfermedad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optEnfermedad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEnfermedad.Location = New System.Drawing.Point(301, 8)
        Me.optEnfermedad.Name = "optEnfermedad"
        Me.optEnfermedad.Size = New System.Drawing.Size(99, 22)
        Me.optEnfermedad.TabIndex = 38
        Me.optEnfermedad.TabStop = True
        Me.optEnfermedad.Text = "Enfermedad"
        Me.optEnfermedad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optEnfermedad.UseVisualStyleBackColor = True
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.cmbTiposDoc)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.txtExtintotNombre)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.cmbObraSocial2)
        Me.GroupBox13.Controls.Add(Me.Label15)
        Me.GroupBox13.Controls.Add(Me.cmbObraSocial1)
        Me.GroupBox13.Controls.Add(Me.txtNacionalidad)
        Me.GroupBox13.Controls.Add(Me.Label11)
        Me.GroupBox13.Controls.Add(Me.txtMadre)
        Me.GroupBox13.Controls.Add(Me.Label12)
        Me.GroupBox13.Controls.Add(Me.txtPadre)
        Me.GroupBox13.Controls.Add(Me.Label13)
        Me.GroupBox13.Controls.Add(Me.cmbEstadoCivil)
        Me.GroupBox13.Controls.Add(Me.Label10)
        Me.GroupBox13.Controls.Add(Me.txtConyuge)
        Me.GroupBox13.Controls.Add(Me.Label9)
        Me.GroupBox13.Controls.Add(Me.txtLocalidad)
        Me.GroupBox13.Controls.Add(Me.Label8)
        Me.GroupBox13.Controls.Add(Me.txtDomicilio)
        Me.GroupBox13.Controls.Add(Me.Label7)
        Me.GroupBox13.Controls.Add(Me.Label6)
        Me.GroupBox13.Controls.Add(Me.dtpFechaNacimiento)
        Me.GroupBox13.Controls.Add(Me.txtNumeroDoc)
        Me.GroupBox13.Controls.Add(Me.Label5)
        Me.GroupBox13.Controls.Add(Me.txtExtintoApellido)
        Me.GroupBox13.Controls.Add(Me.Label4)
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(15, 7)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(600, 237)
        Me.GroupBox13.TabIndex = 76
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Extinto"
        'cmbTiposDoc
        Me.cmbTiposDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTiposDoc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTiposDoc.FormattingEnabled = True
        Me.cmbTiposDoc.Location = New System.Drawing.Point(90, 36)
        Me.cmbTiposDoc.Name = "cmbTiposDoc"
        Me.cmbTiposDoc.Size = New System.Drawing.Size(114, 23)
        Me.cmbTiposDoc.TabIndex = 88
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 205)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(74, 15)
        Me.Label30.TabIndex = 87
        Me.Label30.Text = "Obra Social:"
        'txtExtintotNombre
        Me.txtExtintotNombre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtintotNombre.Location = New System.Drawing.Point(90, 13)
        Me.txtExtintotNombre.MaxLength = 40
        Me.txtExtintotNombre.Name = "txtExtintotNombre"
        Me.txtExtintotNombre.Size = New System.Drawing.Size(211, 21)
        Me.txtExtintotNombre.TabIndex = 86
        'Label27
        Me.Label27.Location = New System.Drawing.Point(313, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 17)
        Me.Label27.TabIndex = 85
        Me.Label27.Text = "Apellidos:"
        'cmbObraSocial2
        Me.cmbObraSocial2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbObraSocial2.FormattingEnabled = True
        Me.cmbObraSocial2.Location = New System.Drawing.Point(388, 202)
        Me.cmbObraSocial2.Name = "cmbObraSocial2"
        Me.cmbObraSocial2.Size = New System.Drawing.Size(205, 23)
        Me.cmbObraSocial2.TabIndex = 84
        'Label15
        Me.Label15.Location = New System.Drawing.Point(313, 179)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(133, 15)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "O. S (doble cobertura):"
        'cmbObraSocial1
        Me.cmbObraSocial1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbObraSocial1.FormattingEnabled = True
        Me.cmbObraSocial1.Location = New System.Drawing.Point(90, 202)
        Me.cmbObraSocial1.Name = "cmbObraSocial1"
        Me.cmbObraSocial1.Size = New System.Drawing.Size(211, 23)
        Me.cmbObraSocial1.TabIndex = 82
        'txtNacionalidad
        Me.txtNacionalidad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNacionalidad.Location = New System.Drawing.Point(90, 178)
        Me.txtNacionalidad.MaxLength = 20
        Me.txtNacionalidad.Name = "txtNacionalidad"
        Me.txtNacionalidad.Size = New System.Drawing.Size(211, 21)
        Me.txtNacionalidad.TabIndex = 81
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 15)
        Me.Label11.TabIndex = 80
        Me.Label11.Text = "Nacionalidad:"
        'txtMadre
        Me.txtMadre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMadre.Location = New System.Drawing.Point(387, 134)
        Me.txtMadre.MaxLength = 40
        Me.txtMadre.Multiline = True
        Me.txtMadre.Name = "txtMadre"
        Me.txtMadre.Size = New System.Drawing.Size(205, 40)
        Me.txtMadre.TabIndex = 79
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(313, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 15)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "Madre:"
        'txtPadre
        Me.txtPadre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPadre.Location = New System.Drawing.Point(90, 134)
        Me.txtPadre.MaxLength = 40
        Me.txtPadre.Multiline = True
        Me.txtPadre.Name = "txtPadre"
        Me.txtPadre.Size = New System.Drawing.Size(211, 40)
        Me.txtPadre.TabIndex = 77
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 133)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 15)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Padre:"
        'cmbEstadoCivil
        Me.cmbEstadoCivil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEstadoCivil.FormattingEnabled = True
        Me.cmbEstadoCivil.Items.AddRange(New Object() {"Soltero", "Casado", "Divorciado", "Viudo"})
        Me.cmbEstadoCivil.Location = New System.Drawing.Point(90, 106)
        Me.cmbEstadoCivil.Name = "cmbEstadoCivil"
        Me.cmbEstadoCivil.Size = New System.Drawing.Size(211, 23)
        Me.cmbEstadoCivil.TabIndex = 75
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 15)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Estado Civil:"
        'txtConyuge
        Me.txtConyuge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConyuge.Location = New System.Drawing.Point(387, 88)
        Me.txtConyuge.MaxLength = 40
        Me.txtConyuge.Multiline = True
        Me.txtConyuge.Name = "txtConyuge"
        Me.txtConyuge.Size = New System.Drawing.Size(205, 40)
        Me.txtConyuge.TabIndex = 73
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(313, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 15)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Conyuge:"
        'txtLocalidad
        Me.txtLocalidad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalidad.Location = New System.Drawing.Point(387, 61)
        Me.txtLocalidad.MaxLength = 25
        Me.txtLocalidad.Name = "txtLocalidad"
        Me.txtLocalidad.Size = New System.Drawing.Size(205, 21)
        Me.txtLocalidad.TabIndex = 71
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(313, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 15)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "Localidad:"
        'txtDomicilio
        Me.txtDomicilio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Location = New System.Drawing.Point(90, 61)
        Me.txtDomicilio.MaxLength = 49
        Me.txtDomicilio.Multiline = True
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(211, 42)
        Me.txtDomicilio.TabIndex = 69
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 15)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Domicilio:"
        'Label6
        Me.Label6.Location = New System.Drawing.Point(313, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 15)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Nacimiento:"
        'dtpFechaNacimiento
        Me.dtpFechaNacimiento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaNacimiento.Location = New System.Drawing.Point(388, 36)
        Me.dtpFechaNacimiento.Name = "dtpFechaNacimiento"
        Me.dtpFechaNacimiento.Size = New System.Drawing.Size(93, 21)
        Me.dtpFechaNacimiento.TabIndex = 66
        'txtNumeroDoc
        Me.txtNumeroDoc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDoc.Location = New System.Drawing.Point(211, 38)
        Me.txtNumeroDoc.MaxLength = 15
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.Size = New System.Drawing.Size(90, 21)
        Me.txtNumeroDoc.TabIndex = 65
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "T / Nº Doc.:"
        'txtExtintoApellido
        Me.txtExtintoApellido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtintoApellido.Location = New System.Drawing.Point(387, 13)
        Me.txtExtintoApellido.MaxLength = 40
        Me.txtExtintoApellido.Name = "txtExtintoApellido"
        Me.txtExtintoApellido.Size = New System.Drawing.Size(205, 21)
        Me.txtExtintoApellido.TabIndex = 63
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Nombres:"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(5, 686)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(214, 15)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "Conformiadad Emitida - Facturado - Pagado"
        Me.Label54.Visible = False
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(324, 659)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 15)
        Me.Label58.TabIndex = 72
        Me.Label58.Text = "Impuestos:"
        'txtImpuestos
        Me.txtImpuestos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpuestos.Location = New System.Drawing.Point(394, 656)
        Me.txtImpuestos.MaxLength = 5
        Me.txtImpuestos.Name = "txtImpuestos"
        Me.txtImpuestos.Size = New System.Drawing.Size(158, 21)
        Me.txtImpuestos.TabIndex = 73
        Me.txtImpuestos.Text = "0,00"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(28, 659)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 15)
        Me.Label39.TabIndex = 70
        Me.Label39.Text = "Importe:"
        'txtImporte
        Me.txtImporte.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Location = New System.Drawing.Point(92, 656)
        Me.txtImporte.MaxLength = 7
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Size = New System.Drawing.Size(158, 21)
        Me.txtImporte.TabIndex = 71
        Me.txtImporte.Text = "0,00"
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.txtApellidoSolicitante2)
        Me.GroupBox4.Controls.Add(Me.cmbTipoDoc_2)
        Me.GroupBox4.Controls.Add(Me.txtNumeroDoc_2)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.cmbParentescoSolicitante2)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.txtTelFijoSolicitante2)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.txtDomicilioSolicitante2)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.txtNombreSolicitante2)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(321, 425)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(294, 219)
        Me.GroupBox4.TabIndex = 62
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Solicitante 2:"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(1, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 15)
        Me.Label16.TabIndex = 97
        Me.Label16.Text = "Apellido:"
        'txtApellidoSolicitante2
        Me.txtApellidoSolicitante2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApellidoSolicitante2.Location = New System.Drawing.Point(73, 46)
        Me.txtApellidoSolicitante2.MaxLength = 40
        Me.txtApellidoSolicitante2.Name = "txtApellidoSolicitante2"
        Me.txtApellidoSolicitante2.Size = New System.Drawing.Size(208, 21)
        Me.txtApellidoSolicitante2.TabIndex = 98
        'cmbTipoDoc_2
        Me.cmbTipoDoc_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc_2.FormattingEnabled = True
        Me.cmbTipoDoc_2.Location = New System.Drawing.Point(73, 116)
        Me.cmbTipoDoc_2.Name = "cmbTipoDoc_2"
        Me.cmbTipoDoc_2.Size = New System.Drawing.Size(114, 23)
        Me.cmbTipoDoc_2.TabIndex = 96
        'txtNumeroDoc_2
        Me.txtNumeroDoc_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDoc_2.Location = New System.Drawing.Point(191, 118)
        Me.txtNumeroDoc_2.Name = "txtNumeroDoc_2"
        Me.txtNumeroDoc_2.Size = New System.Drawing.Size(90, 21)
        Me.txtNumeroDoc_2.TabIndex = 95
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(1, 122)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(67, 15)
        Me.Label62.TabIndex = 94
        Me.Label62.Text = "T / Nº Doc.:"
        'cmbParentescoSolicitante2
        Me.cmbParentescoSolicitante2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbParentescoSolicitante2.FormattingEnabled = True
        Me.cmbParentescoSolicitante2.Location = New System.Drawing.Point(73, 175)
        Me.cmbParentescoSolicitante2.Name = "cmbParentescoSolicitante2"
        Me.cmbParentescoSolicitante2.Size = New System.Drawing.Size(208, 23)
        Me.cmbParentescoSolicitante2.TabIndex = 65
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(1, 179)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(73, 15)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "Parentesco:"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(1, 151)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 15)
        Me.Label36.TabIndex = 62
        Me.Label36.Text = "Telefono:"
        'txtTelFijoSolicitante2
        Me.txtTelFijoSolicitante2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelFijoSolicitante2.Location = New System.Drawing.Point(73, 147)
        Me.txtTelFijoSolicitante2.MaxLength = 20
        Me.txtTelFijoSolicitante2.Name = "txtTelFijoSolicitante2"
        Me.txtTelFijoSolicitante2.Size = New System.Drawing.Size(208, 21)
        Me.txtTelFijoSolicitante2.TabIndex = 63
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(1, 71)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 15)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "Domicilio:"
        'txtDomicilioSolicitante2
        Me.txtDomicilioSolicitante2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilioSolicitante2.Location = New System.Drawing.Point(73, 72)
        Me.txtDomicilioSolicitante2.MaxLength = 46
        Me.txtDomicilioSolicitante2.Multiline = True
        Me.txtDomicilioSolicitante2.Name = "txtDomicilioSolicitante2"
        Me.txtDomicilioSolicitante2.Size = New System.Drawing.Size(208, 40)
        Me.txtDomicilioSolicitante2.TabIndex = 61
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(1, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 15)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Nombre:"
        'txtNombreSolicitante2
        Me.txtNombreSolicitante2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreSolicitante2.Location = New System.Drawing.Point(73, 19)
        Me.txtNombreSolicitante2.MaxLength = 40
        Me.txtNombreSolicitante2.Name = "txtNombreSolicitante2"
        Me.txtNombreSolicitante2.Size = New System.Drawing.Size(208, 21)
        Me.txtNombreSolicitante2.TabIndex = 59
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtApellidoSolicitante1)
        Me.GroupBox3.Controls.Add(Me.cmbTipoDoc_1)
        Me.GroupBox3.Controls.Add(Me.txtNumeroDoc_1)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.cmbParentescoSolicitante1)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.txtTelFijoSolicitante1)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtDomicilioSolicitante1)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.txtNombreSolicitante1)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 425)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 219)
        Me.GroupBox3.TabIndex = 60
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Solicitante 1:"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 15)
        Me.Label14.TabIndex = 92
        Me.Label14.Text = "Apellido:"
        'txtApellidoSolicitante1
        Me.txtApellidoSolicitante1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApellidoSolicitante1.Location = New System.Drawing.Point(76, 46)
        Me.txtApellidoSolicitante1.MaxLength = 40
        Me.txtApellidoSolicitante1.Name = "txtApellidoSolicitante1"
        Me.txtApellidoSolicitante1.Size = New System.Drawing.Size(208, 21)
        Me.txtApellidoSolicitante1.TabIndex = 93
        'cmbTipoDoc_1
        Me.cmbTipoDoc_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc_1.FormattingEnabled = True
        Me.cmbTipoDoc_1.Location = New System.Drawing.Point(76, 116)
        Me.cmbTipoDoc_1.Name = "cmbTipoDoc_1"
        Me.cmbTipoDoc_1.Size = New System.Drawing.Size(114, 23)
        Me.cmbTipoDoc_1.TabIndex = 91
        'txtNumeroDoc_1
        Me.txtNumeroDoc_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDoc_1.Location = New System.Drawing.Point(194, 118)
        Me.txtNumeroDoc_1.MaxLength = 15
        Me.txtNumeroDoc_1.Name = "txtNumeroDoc_1"
        Me.txtNumeroDoc_1.Size = New System.Drawing.Size(90, 21)
        Me.txtNumeroDoc_1.TabIndex = 90
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(9, 124)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 89
        Me.Label34.Text = "T / Nº Doc.:"
        'cmbParentescoSolicitante1
        Me.cmbParentescoSolicitante1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbParentescoSolicitante1.FormattingEnabled = True
        Me.cmbParentescoSolicitante1.Location = New System.Drawing.Point(76, 174)
        Me.cmbParentescoSolicitante1.Name = "cmbParentescoSolicitante1"
        Me.cmbParentescoSolicitante1.Size = New System.Drawing.Size(208, 23)
        Me.cmbParentescoSolicitante1.TabIndex = 65
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 179)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 13)
        Me.Label29.TabIndex = 64
        Me.Label29.Text = "Parentesco:"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 15)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Telefono:"
        'txtTelFijoSolicitante1
        Me.txtTelFijoSolicitante1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelFijoSolicitante1.Location = New System.Drawing.Point(76, 146)
        Me.txtTelFijoSolicitante1.MaxLength = 20
        Me.txtTelFijoSolicitante1.Name = "txtTelFijoSolicitante1"
        Me.txtTelFijoSolicitante1.Size = New System.Drawing.Size(207, 21)
        Me.txtTelFijoSolicitante1.TabIndex = 63
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 15)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "Domicilio:"
        'txtDomicilioSolicitante1
        Me.txtDomicilioSolicitante1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilioSolicitante1.Location = New System.Drawing.Point(76, 71)
        Me.txtDomicilioSolicitante1.MaxLength = 46
        Me.txtDomicilioSolicitante1.Multiline = True
        Me.txtDomicilioSolicitante1.Name = "txtDomicilioSolicitante1"
        Me.txtDomicilioSolicitante1.Size = New System.Drawing.Size(208, 40)
        Me.txtDomicilioSolicitante1.TabIndex = 61
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(9, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 15)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "Nombre:"
        'txtNombreSolicitante1
        Me.txtNombreSolicitante1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreSolicitante1.Location = New System.Drawing.Point(76, 19)
        Me.txtNombreSolicitante1.MaxLength = 40
        Me.txtNombreSolicitante1.Name = "txtNombreSolicitante1"
        Me.txtNombreSolicitante1.Size = New System.Drawing.Size(208, 21)
        Me.txtNombreSolicitante1.TabIndex = 59
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.optTierra)
        Me.GroupBox2.Controls.Add(Me.optPanteon)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(321, 395)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(287, 28)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        'optTierra
        Me.optTierra.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optTierra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTierra.Location = New System.Drawing.Point(158, 7)
        Me.optTierra.Name = "optTierra"
        Me.optTierra.Size = New System.Drawing.Size(78, 22)
        Me.optTierra.TabIndex = 39
        Me.optTierra.Text = "Tierra"
        Me.optTierra.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optTierra.UseVisualStyleBackColor = True
        'optPanteon
        Me.optPanteon.Checked = True
        Me.optPanteon.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optPanteon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanteon.Location = New System.Drawing.Point(30, 7)
        Me.optPanteon.Name = "optPanteon"
        Me.optPanteon.Size = New System.Drawing.Size(85, 22)
        Me.optPanteon.TabIndex = 38
        Me.optPanteon.TabStop = True
        Me.optPanteon.Text = "Panteón"
        Me.optPanteon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optPanteon.UseVisualStyleBackColor = True
        'cmbCementerio
        Me.cmbCementerio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCementerio.FormattingEnabled = True
        Me.cmbCementerio.Location = New System.Drawing.Point(96, 401)
        Me.cmbCementerio.Name = "cmbCementerio"
        Me.cmbCementerio.Size = New System.Drawing.Size(208, 23)
        Me.cmbCementerio.TabIndex = 53
        'Label24
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(20, 402)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "Cementerio:"
        'DateTimePicker3
        Me.DateTimePicker3.CustomFormat = "hh:mm"
        Me.DateTimePicker3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(240, 345)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(63, 21)
        Me.DateTimePicker3.TabIndex = 51
        Me.DateTimePicker3.Value = New Date(2013, 10, 3, 0, 0, 0, 0)
        Me.DateTimePicker3.Visible = False
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(198, 375)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 15)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Hora:"
        'txtOrdenRetiro
        Me.txtOrdenRetiro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdenRetiro.Location = New System.Drawing.Point(482, 372)
        Me.txtOrdenRetiro.MaxLength = 15
        Me.txtOrdenRetiro.Name = "txtOrdenRetiro"
        Me.txtOrdenRetiro.Size = New System.Drawing.Size(125, 21)
        Me.txtOrdenRetiro.TabIndex = 49
        Me.txtOrdenRetiro.Text = "0123456789012345"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(385, 374)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(92, 15)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "Orden de retiro:"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(20, 375)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 15)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "Sepelio:"
        'dtpFechaSepelio
        Me.dtpFechaSepelio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaSepelio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaSepelio.Location = New System.Drawing.Point(96, 371)
        Me.dtpFechaSepelio.Name = "dtpFechaSepelio"
        Me.dtpFechaSepelio.Size = New System.Drawing.Size(94, 21)
        Me.dtpFechaSepelio.TabIndex = 46
        'txtCuerpoRetiradoDe
        Me.txtCuerpoRetiradoDe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuerpoRetiradoDe.Location = New System.Drawing.Point(96, 285)
        Me.txtCuerpoRetiradoDe.MaxLength = 80
        Me.txtCuerpoRetiradoDe.Name = "txtCuerpoRetiradoDe"
        Me.txtCuerpoRetiradoDe.Size = New System.Drawing.Size(512, 21)
        Me.txtCuerpoRetiradoDe.TabIndex = 43
        'Label21
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(20, 275)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 30)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Cuerpo retirado de:"
        'Label18
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(318, 371)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 18)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Sala:"
        'txtSala
        Me.txtSala.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSala.Location = New System.Drawing.Point(351, 371)
        Me.txtSala.MaxLength = 3
        Me.txtSala.Name = "txtSala"
        Me.txtSala.Size = New System.Drawing.Size(30, 21)
        Me.txtSala.TabIndex = 36
        Me.txtSala.Text = "888"
        'txtDomicilioVelatorio
        Me.txtDomicilioVelatorio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilioVelatorio.Location = New System.Drawing.Point(332, 313)
        Me.txtDomicilioVelatorio.MaxLength = 100
        Me.txtDomicilioVelatorio.Multiline = True
        Me.txtDomicilioVelatorio.Name = "txtDomicilioVelatorio"
        Me.txtDomicilioVelatorio.Size = New System.Drawing.Size(276, 41)
        Me.txtDomicilioVelatorio.TabIndex = 35
        'cmbVelatorio
        Me.cmbVelatorio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVelatorio.FormattingEnabled = True
        Me.cmbVelatorio.Location = New System.Drawing.Point(96, 313)
        Me.cmbVelatorio.Name = "cmbVelatorio"
        Me.cmbVelatorio.Size = New System.Drawing.Size(208, 23)
        Me.cmbVelatorio.TabIndex = 34
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 15)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Velatorio:"
        'TabPage2
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.lblMetalicaTierra)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.txtRetiraDocumentacion)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.cmbFunebre)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.cmbPorta)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.cmbRemis1)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.cmbRemis2)
        Me.TabPage2.Controls.Add(Me.cmbRemis3)
        Me.TabPage2.Controls.Add(Me.cmbFurgon)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txtObservaciones)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.txtCoronas)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.cmbTipoAtaud)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(615, 723)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Hoja 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.optCarnetOSSi)
        Me.GroupBox12.Controls.Add(Me.optCarnetOSNo)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(315, 109)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox12.TabIndex = 112
        Me.GroupBox12.TabStop = False
        'optCarnetOSSi
        Me.optCarnetOSSi.AutoSize = True
        Me.optCarnetOSSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCarnetOSSi.Location = New System.Drawing.Point(153, 12)
        Me.optCarnetOSSi.Name = "optCarnetOSSi"
        Me.optCarnetOSSi.Size = New System.Drawing.Size(36, 19)
        Me.optCarnetOSSi.TabIndex = 63
        Me.optCarnetOSSi.TabStop = True
        Me.optCarnetOSSi.Text = "SI"
        Me.optCarnetOSSi.UseVisualStyleBackColor = True
        'optCarnetOSNo
        Me.optCarnetOSNo.AutoSize = True
        Me.optCarnetOSNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCarnetOSNo.Location = New System.Drawing.Point(194, 11)
        Me.optCarnetOSNo.Name = "optCarnetOSNo"
        Me.optCarnetOSNo.Size = New System.Drawing.Size(43, 19)
        Me.optCarnetOSNo.TabIndex = 64
        Me.optCarnetOSNo.TabStop = True
        Me.optCarnetOSNo.Text = "NO"
        Me.optCarnetOSNo.UseVisualStyleBackColor = True
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 12)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(114, 15)
        Me.Label59.TabIndex = 40
        Me.Label59.Text = "Carnet Obra Social:"
        'lblMetalicaTierra
        Me.lblMetalicaTierra.AutoSize = True
        Me.lblMetalicaTierra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMetalicaTierra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMetalicaTierra.Location = New System.Drawing.Point(485, 197)
        Me.lblMetalicaTierra.Name = "lblMetalicaTierra"
        Me.lblMetalicaTierra.Size = New System.Drawing.Size(80, 17)
        Me.lblMetalicaTierra.TabIndex = 111
        Me.lblMetalicaTierra.Text = "Con Metalica"
        'GroupBox11
        Me.GroupBox11.Controls.Add(Me.optResponsoSi)
        Me.GroupBox11.Controls.Add(Me.optResponsoNo)
        Me.GroupBox11.Controls.Add(Me.Label57)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(59, 149)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox11.TabIndex = 110
        Me.GroupBox11.TabStop = False
        'optResponsoSi
        Me.optResponsoSi.AutoSize = True
        Me.optResponsoSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResponsoSi.Location = New System.Drawing.Point(155, 12)
        Me.optResponsoSi.Name = "optResponsoSi"
        Me.optResponsoSi.Size = New System.Drawing.Size(36, 19)
        Me.optResponsoSi.TabIndex = 63
        Me.optResponsoSi.TabStop = True
        Me.optResponsoSi.Text = "SI"
        Me.optResponsoSi.UseVisualStyleBackColor = True
        'optResponsoNo
        Me.optResponsoNo.AutoSize = True
        Me.optResponsoNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResponsoNo.Location = New System.Drawing.Point(197, 11)
        Me.optResponsoNo.Name = "optResponsoNo"
        Me.optResponsoNo.Size = New System.Drawing.Size(43, 19)
        Me.optResponsoNo.TabIndex = 64
        Me.optResponsoNo.TabStop = True
        Me.optResponsoNo.Text = "NO"
        Me.optResponsoNo.UseVisualStyleBackColor = True
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 12)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(68, 15)
        Me.Label57.TabIndex = 40
        Me.Label57.Text = "Responso:"
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.optAvisoDiarioSi)
        Me.GroupBox9.Controls.Add(Me.optAvisoDiarioNo)
        Me.GroupBox9.Controls.Add(Me.Label56)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(315, 149)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox9.TabIndex = 109
        Me.GroupBox9.TabStop = False
        'optAvisoDiarioSi
        Me.optAvisoDiarioSi.AutoSize = True
        Me.optAvisoDiarioSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAvisoDiarioSi.Location = New System.Drawing.Point(153, 12)
        Me.optAvisoDiarioSi.Name = "optAvisoDiarioSi"
        Me.optAvisoDiarioSi.Size = New System.Drawing.Size(36, 19)
        Me.optAvisoDiarioSi.TabIndex = 63
        Me.optAvisoDiarioSi.TabStop = True
        Me.optAvisoDiarioSi.Text = "SI"
        Me.optAvisoDiarioSi.UseVisualStyleBackColor = True
        'optAvisoDiarioNo
        Me.optAvisoDiarioNo.AutoSize = True
        Me.optAvisoDiarioNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAvisoDiarioNo.Location = New System.Drawing.Point(195, 11)
        Me.optAvisoDiarioNo.Name = "optAvisoDiarioNo"
        Me.optAvisoDiarioNo.Size = New System.Drawing.Size(43, 19)
        Me.optAvisoDiarioNo.TabIndex = 64
        Me.optAvisoDiarioNo.TabStop = True
        Me.optAvisoDiarioNo.Text = "NO"
        Me.optAvisoDiarioNo.UseVisualStyleBackColor = True
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 12)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(75, 15)
        Me.Label56.TabIndex = 40
        Me.Label56.Text = "Aviso Diario:"
        'txtRetiraDocumentacion
        Me.txtRetiraDocumentacion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetiraDocumentacion.Location = New System.Drawing.Point(193, 495)
        Me.txtRetiraDocumentacion.MaxLength = 60
        Me.txtRetiraDocumentacion.Multiline = True
        Me.txtRetiraDocumentacion.Name = "txtRetiraDocumentacion"
        Me.txtRetiraDocumentacion.Size = New System.Drawing.Size(372, 22)
        Me.txtRetiraDocumentacion.TabIndex = 108
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(54, 495)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(133, 15)
        Me.Label55.TabIndex = 107
        Me.Label55.Text = "Retira Documentación:"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(56, 319)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 15)
        Me.Label46.TabIndex = 106
        Me.Label46.Text = "Remis 3:"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(321, 290)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 15)
        Me.Label49.TabIndex = 105
        Me.Label49.Text = "Remis 2:"
        'cmbFunebre
        Me.cmbFunebre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFunebre.FormattingEnabled = True
        Me.cmbFunebre.Location = New System.Drawing.Point(120, 259)
        Me.cmbFunebre.Name = "cmbFunebre"
        Me.cmbFunebre.Size = New System.Drawing.Size(189, 23)
        Me.cmbFunebre.TabIndex = 104
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(56, 262)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 15)
        Me.Label52.TabIndex = 103
        Me.Label52.Text = "Funebre:"
        'cmbPorta
        Me.cmbPorta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPorta.FormattingEnabled = True
        Me.cmbPorta.Location = New System.Drawing.Point(379, 259)
        Me.cmbPorta.Name = "cmbPorta"
        Me.cmbPorta.Size = New System.Drawing.Size(172, 23)
        Me.cmbPorta.TabIndex = 102
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(321, 259)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(39, 15)
        Me.Label51.TabIndex = 101
        Me.Label51.Text = "Porta:"
        'cmbRemis1
        Me.cmbRemis1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRemis1.FormattingEnabled = True
        Me.cmbRemis1.Location = New System.Drawing.Point(120, 287)
        Me.cmbRemis1.Name = "cmbRemis1"
        Me.cmbRemis1.Size = New System.Drawing.Size(189, 23)
        Me.cmbRemis1.TabIndex = 100
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(56, 290)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 15)
        Me.Label50.TabIndex = 99
        Me.Label50.Text = "Remis 1:"
        'cmbRemis2
        Me.cmbRemis2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRemis2.FormattingEnabled = True
        Me.cmbRemis2.Location = New System.Drawing.Point(379, 289)
        Me.cmbRemis2.Name = "cmbRemis2"
        Me.cmbRemis2.Size = New System.Drawing.Size(173, 23)
        Me.cmbRemis2.TabIndex = 98
        'cmbRemis3
        Me.cmbRemis3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRemis3.FormattingEnabled = True
        Me.cmbRemis3.Location = New System.Drawing.Point(120, 316)
        Me.cmbRemis3.Name = "cmbRemis3"
        Me.cmbRemis3.Size = New System.Drawing.Size(189, 23)
        Me.cmbRemis3.TabIndex = 97
        'cmbFurgon
        Me.cmbFurgon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFurgon.FormattingEnabled = True
        Me.cmbFurgon.Location = New System.Drawing.Point(120, 230)
        Me.cmbFurgon.Name = "cmbFurgon"
        Me.cmbFurgon.Size = New System.Drawing.Size(189, 23)
        Me.cmbFurgon.TabIndex = 96
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(56, 233)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(49, 15)
        Me.Label42.TabIndex = 95
        Me.Label42.Text = "Furgon:"
        'txtObservaciones
        Me.txtObservaciones.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(57, 408)
        Me.txtObservaciones.MaxLength = 1024
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(508, 71)
        Me.txtObservaciones.TabIndex = 80
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(56, 380)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(93, 15)
        Me.Label53.TabIndex = 79
        Me.Label53.Text = "Observaciones:"
        'txtCoronas
        Me.txtCoronas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoronas.Location = New System.Drawing.Point(120, 193)
        Me.txtCoronas.MaxLength = 3
        Me.txtCoronas.Name = "txtCoronas"
        Me.txtCoronas.Size = New System.Drawing.Size(53, 21)
        Me.txtCoronas.TabIndex = 78
        Me.txtCoronas.Text = "0"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(56, 196)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 15)
        Me.Label48.TabIndex = 77
        Me.Label48.Text = "Coronas:"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.optReciboSueldoSi)
        Me.GroupBox10.Controls.Add(Me.optReciboSueldoNo)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(59, 109)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox10.TabIndex = 76
        Me.GroupBox10.TabStop = False
        'optReciboSueldoSi
        Me.optReciboSueldoSi.AutoSize = True
        Me.optReciboSueldoSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optReciboSueldoSi.Location = New System.Drawing.Point(153, 12)
        Me.optReciboSueldoSi.Name = "optReciboSueldoSi"
        Me.optReciboSueldoSi.Size = New System.Drawing.Size(36, 19)
        Me.optReciboSueldoSi.TabIndex = 63
        Me.optReciboSueldoSi.TabStop = True
        Me.optReciboSueldoSi.Text = "SI"
        Me.optReciboSueldoSi.UseVisualStyleBackColor = True
        'optReciboSueldoNo
        Me.optReciboSueldoNo.AutoSize = True
        Me.optReciboSueldoNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optReciboSueldoNo.Location = New System.Drawing.Point(197, 11)
        Me.optReciboSueldoNo.Name = "optReciboSueldoNo"
        Me.optReciboSueldoNo.Size = New System.Drawing.Size(43, 19)
        Me.optReciboSueldoNo.TabIndex = 64
        Me.optReciboSueldoNo.TabStop = True
        Me.optReciboSueldoNo.Text = "NO"
        Me.optReciboSueldoNo.UseVisualStyleBackColor = True
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 12)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(108, 15)
        Me.Label47.TabIndex = 40
        Me.Label47.Text = "Recibo de Sueldo:"
        'cmbTipoAtaud
        Me.cmbTipoAtaud.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoAtaud.FormattingEnabled = True
        Me.cmbTipoAtaud.Location = New System.Drawing.Point(315, 193)
        Me.cmbTipoAtaud.Name = "cmbTipoAtaud"
        Me.cmbTipoAtaud.Size = New System.Drawing.Size(164, 23)
        Me.cmbTipoAtaud.TabIndex = 75
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(258, 196)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 15)
        Me.Label41.TabIndex = 74
        Me.Label41.Text = "Ataud:"
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.optReciboSocioSi)
        Me.GroupBox8.Controls.Add(Me.optReciboSocioNo)
        Me.GroupBox8.Controls.Add(Me.Label45)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(315, 69)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox8.TabIndex = 65
        Me.GroupBox8.TabStop = False
        'optReciboSocioSi
        Me.optReciboSocioSi.AutoSize = True
        Me.optReciboSocioSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optReciboSocioSi.Location = New System.Drawing.Point(153, 12)
        Me.optReciboSocioSi.Name = "optReciboSocioSi"
        Me.optReciboSocioSi.Size = New System.Drawing.Size(36, 19)
        Me.optReciboSocioSi.TabIndex = 63
        Me.optReciboSocioSi.TabStop = True
        Me.optReciboSocioSi.Text = "SI"
        Me.optReciboSocioSi.UseVisualStyleBackColor = True
        'optReciboSocioNo
        Me.optReciboSocioNo.AutoSize = True
        Me.optReciboSocioNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optReciboSocioNo.Location = New System.Drawing.Point(194, 11)
        Me.optReciboSocioNo.Name = "optReciboSocioNo"
        Me.optReciboSocioNo.Size = New System.Drawing.Size(43, 19)
        Me.optReciboSocioNo.TabIndex = 64
        Me.optReciboSocioNo.TabStop = True
        Me.optReciboSocioNo.Text = "NO"
        Me.optReciboSocioNo.UseVisualStyleBackColor = True
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 15)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "Recibo de Socio:"
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.optLibretaCasamientoSi)
        Me.GroupBox7.Controls.Add(Me.optLibretaCasamientoNo)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(315, 31)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox7.TabIndex = 65
        Me.GroupBox7.TabStop = False
        'optLibretaCasamientoSi
        Me.optLibretaCasamientoSi.AutoSize = True
        Me.optLibretaCasamientoSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLibretaCasamientoSi.Location = New System.Drawing.Point(153, 12)
        Me.optLibretaCasamientoSi.Name = "optLibretaCasamientoSi"
        Me.optLibretaCasamientoSi.Size = New System.Drawing.Size(36, 19)
        Me.optLibretaCasamientoSi.TabIndex = 63
        Me.optLibretaCasamientoSi.TabStop = True
        Me.optLibretaCasamientoSi.Text = "SI"
        Me.optLibretaCasamientoSi.UseVisualStyleBackColor = True
        'optLibretaCasamientoNo
        Me.optLibretaCasamientoNo.AutoSize = True
        Me.optLibretaCasamientoNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLibretaCasamientoNo.Location = New System.Drawing.Point(194, 11)
        Me.optLibretaCasamientoNo.Name = "optLibretaCasamientoNo"
        Me.optLibretaCasamientoNo.Size = New System.Drawing.Size(43, 19)
        Me.optLibretaCasamientoNo.TabIndex = 64
        Me.optLibretaCasamientoNo.TabStop = True
        Me.optLibretaCasamientoNo.Text = "NO"
        Me.optLibretaCasamientoNo.UseVisualStyleBackColor = True
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(136, 15)
        Me.Label44.TabIndex = 40
        Me.Label44.Text = "Libreta de Casamiento:"
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.optTituloNichoParcelaSi)
        Me.GroupBox6.Controls.Add(Me.optTituloNichoParcelaNo)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(57, 69)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox6.TabIndex = 63
        Me.GroupBox6.TabStop = False
        'optTituloNichoParcelaSi
        Me.optTituloNichoParcelaSi.AutoSize = True
        Me.optTituloNichoParcelaSi.Location = New System.Drawing.Point(157, 12)
        Me.optTituloNichoParcelaSi.Name = "optTituloNichoParcelaSi"
        Me.optTituloNichoParcelaSi.Size = New System.Drawing.Size(36, 19)
        Me.optTituloNichoParcelaSi.TabIndex = 63
        Me.optTituloNichoParcelaSi.TabStop = True
        Me.optTituloNichoParcelaSi.Text = "SI"
        Me.optTituloNichoParcelaSi.UseVisualStyleBackColor = True
        'optTituloNichoParcelaNo
        Me.optTituloNichoParcelaNo.AutoSize = True
        Me.optTituloNichoParcelaNo.Location = New System.Drawing.Point(199, 11)
        Me.optTituloNichoParcelaNo.Name = "optTituloNichoParcelaNo"
        Me.optTituloNichoParcelaNo.Size = New System.Drawing.Size(43, 19)
        Me.optTituloNichoParcelaNo.TabIndex = 64
        Me.optTituloNichoParcelaNo.TabStop = True
        Me.optTituloNichoParcelaNo.Text = "NO"
        Me.optTituloNichoParcelaNo.UseVisualStyleBackColor = True
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(6, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(126, 15)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "Titulo Nicho / Parcela:"
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.optDocumentoFallecidoSi)
        Me.GroupBox5.Controls.Add(Me.optDocumentoFallecidoNo)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(57, 31)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(252, 34)
        Me.GroupBox5.TabIndex = 61
        Me.GroupBox5.TabStop = False
        'optDocumentoFallecidoSi
        Me.optDocumentoFallecidoSi.AutoSize = True
        Me.optDocumentoFallecidoSi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDocumentoFallecidoSi.Location = New System.Drawing.Point(157, 12)
        Me.optDocumentoFallecidoSi.Name = "optDocumentoFallecidoSi"
        Me.optDocumentoFallecidoSi.Size = New System.Drawing.Size(36, 19)
        Me.optDocumentoFallecidoSi.TabIndex = 63
        Me.optDocumentoFallecidoSi.TabStop = True
        Me.optDocumentoFallecidoSi.Text = "SI"
        Me.optDocumentoFallecidoSi.UseVisualStyleBackColor = True
        'optDocumentoFallecidoNo
        Me.optDocumentoFallecidoNo.AutoSize = True
        Me.optDocumentoFallecidoNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDocumentoFallecidoNo.Location = New System.Drawing.Point(199, 11)
        Me.optDocumentoFallecidoNo.Name = "optDocumentoFallecidoNo"
        Me.optDocumentoFallecidoNo.Size = New System.Drawing.Size(43, 19)
        Me.optDocumentoFallecidoNo.TabIndex = 64
        Me.optDocumentoFallecidoNo.TabStop = True
        Me.optDocumentoFallecidoNo.Text = "NO"
        Me.optDocumentoFallecidoNo.UseVisualStyleBackColor = True
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(147, 15)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "Documento del Fallecido:"
        'txtHora
        Me.txtHora.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.Location = New System.Drawing.Point(337, 26)
        Me.txtHora.MaxLength = 6
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(43, 22)
        Me.txtHora.TabIndex = 19
        Me.txtHora.Text = "88:88"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(292, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 16)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "Hora:"
        'cmdImprimir
        Me.cmdImprimir.Location = New System.Drawing.Point(68, 2)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(66, 21)
        Me.cmdImprimir.TabIndex = 20
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = True
        'frmDatosServicio
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 670)
        Me.Controls.Add(Me.cmdImprimir)
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdGuardar)
        Me.Controls.Add(Me.cmbTomadoPor)
        Me.Controls.Add(Me.txtNumeroPresupuesto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpFecha)
        Me.MaximizeBox = False
        Me.Name = "frmDatosServicio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Presupuesto"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
