' Edits one funeral service budget on a Windows form. NuevaServicio or ModificarServicio fills the
' combo boxes from lookup lists and copies a clsServicio onto the controls; cmdGuardar_Click then
' validates, rebuilds a clsServicio from the controls and inserts or updates it. Each combo's item
' positions match a form-level list filled by CargarCombos, and codes are turned into positions
' and back through those lists, so CargarCombos has to run before MapearControles. The form fields
' blnNuevo and mCodigo decide between insert and update, and after the first insert the form
' switches to updating that same record. Printing builds the service from the controls in the same
' way as saving.
Imports DatosCocheria

Partial Public Class frmDatosServicio
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Starts a blank service. CargarCombos must run before MapearControles, because the mapping
    ''' looks up codes in the lists that CargarCombos fills.
    ''' </summary>
    Public Sub NuevaServicio()
        blnNuevo = True
        Dim oServicio As New clsServicio
        ' A code of 0 marks a service that has no stored record yet; MapearControles then copies
        ' the fresh object's Codigo into mCodigo again.
        Me.mCodigo = 0
        ' Both date pickers open on the current date and time instead of whatever dates a new
        ' clsServicio holds.
        oServicio.Fecha = Now
        oServicio.FechaSepelio = Now
        Me.CargarCombos()
        Me.MapearControles(oServicio)
        Me.txtNumeroPresupuesto.Enabled = True
        ' The suggested number is written after MapearControles, so the mapping cannot overwrite
        ' it with the object's NumeroPresupuesto.
        Me.txtNumeroPresupuesto.Text = oServicio.SugerirNumero
        oServicio = Nothing
    End Sub
    ''' <summary>
    ''' Loads a stored service for editing. Setting blnNuevo to False makes cmdGuardar_Click call
    ''' Modificar, and MapearControles keeps oServicio.Codigo in mCodigo so the update targets that
    ''' record.
    ''' </summary>
    Public Sub ModificarServicio(ByVal oServicio As clsServicio)
        blnNuevo = False
        Me.CargarCombos()
        Me.MapearControles(oServicio)
    End Sub

    ''' <summary>
    ''' Checks the required fields in screen order and stops at the first one that fails, with a
    ''' message and focus on that field. Numeric boxes such as Coronas and the amounts are not
    ''' checked here, so bad text in them surfaces later as a conversion error in MapearServicio.
    ''' </summary>
    Private Function Validar() As Boolean
        If Me.txtNumeroPresupuesto.Text = "" Then
            MsgBox("Debe ingresar Número de Presupuesto.", MsgBoxStyle.Information)
            Me.txtNumeroPresupuesto.Focus()
            Return False
        End If
        If Me.cmbTomadoPor.Text = "" Then
            MsgBox("Debe completar el campo Tomado Por.", MsgBoxStyle.Information)
            Me.cmbTomadoPor.Focus()
            Return False
        End If
        If Me.txtExtintotNombre.Text = "" Then
            MsgBox("Debe ingresar Nombre de extinto.", MsgBoxStyle.Information)
            Me.txtExtintotNombre.Focus()
            Return False
        End If
        If Me.txtExtintoApellido.Text = "" Then
            MsgBox("Debe ingresar Apellido de extinto.", MsgBoxStyle.Information)
            Me.txtExtintoApellido.Focus()
            Return False
        End If
        ' Obra Social 1 must be an entry picked from the list; text that leaves SelectedIndex at
        ' -1 is rejected as well, and MapearServicio relies on this when it indexes
        ' colObraSociales without a check.
        If Me.cmbObraSocial1.Text = "" Or Me.cmbObraSocial1.SelectedIndex = -1 Then
            MsgBox("Debe indicar Obra Social.", MsgBoxStyle.Information)
            Me.cmbObraSocial1.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shared by both amount boxes. The key is adjusted or rejected before it reaches the box.
    ''' </summary>
    Private Sub txtTextosNumericos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImporte.KeyPress, txtImpuestos.KeyPress
        Dim iKeyAscii As Short = Asc(e.KeyChar)
        ' Turns '.' into ',' so either key types the comma decimal separator used in "0,00".
        ' iKeyAscii still holds the code of the key as pressed, and that code is what SoloNumeros
        ' receives.
        If Chr(iKeyAscii) = "." Then
            e.KeyChar = ","
        End If
        ' Enter moves focus to the next control by sending Tab, which also fires the LostFocus
        ' formatting of the box being left.
        If iKeyAscii = System.Windows.Forms.Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

        ' SoloNumeros is given the box's current text together with the key, and a returned 0
        ' means the key is refused; setting Handled keeps that character out of the box.
        iKeyAscii = clsFuncionesCocheria.SoloNumeros(iKeyAscii, False, CType(sender, System.Windows.Forms.TextBox).Text)

        If iKeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' An empty box becomes "0,00" first, because FormatNumber cannot format an empty string. Any
    ''' numeric value is then rewritten with two decimals, e.g. "12,5" becomes "12,50"; pasted text
    ''' that is not a number stays as typed, and Guardar reports it.
    ''' </summary>
    Private Sub txtNumericos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporte.LostFocus, txtImpuestos.LostFocus
        If CType(sender, System.Windows.Forms.TextBox).Text = "" Then
            CType(sender, System.Windows.Forms.TextBox).Text = "0,00"
        End If
        If IsNumeric(CType(sender, System.Windows.Forms.TextBox).Text) Then
            CType(sender, System.Windows.Forms.TextBox).Text = FormatNumber(CType(sender, System.Windows.Forms.TextBox).Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' The form closes only after the user answers Yes. No leaves the form open with its unsaved
    ''' edits.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim rta As MsgBoxResult
        rta = MsgBox("¿Seguro desesa Salir?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, Me.Text)
        If rta = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Nothing is built or saved unless Validar passes. Any exception from the conversions in
    ''' MapearServicio or from Guardar/Modificar is shown, and Exit Sub skips the success message.
    ''' </summary>
    Private Sub cmdGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGuardar.Click
        If Validar() Then
            Try
                Dim oServicio As clsServicio
                oServicio = MapearServicio()
                If blnNuevo Then
                    oServicio.Guardar()
                    ' The code that Guardar leaves in the object is kept, and blnNuevo is cleared.
                    ' A second click on Guardar therefore calls Modificar on the same record
                    ' instead of inserting it again.
                    Me.mCodigo = oServicio.Codigo
                    blnNuevo = False
                Else
                    oServicio.Modificar()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            MsgBox("El Presupuesto fue guardado con exito")
        End If
    End Sub

    ''' <summary>
    ''' Shows "Tierra" on lblMetalicaTierra.
    ''' </summary>
    Private Sub MostrarTierra(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.lblMetalicaTierra.Text = "Tierra"
    End Sub

    ''' <summary>
    ''' Shows "Con Metalica" on lblMetalicaTierra.
    ''' </summary>
    Private Sub MostrarConMetalica(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.lblMetalicaTierra.Text = "Con Metalica"
    End Sub

    ''' <summary>
    ''' Each click switches the label between "Con Metalica" and "Tierra".
    ''' </summary>
    Private Sub lblMetalicaTierra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMetalicaTierra.Click
        ' Any text other than exactly "Con Metalica", an empty label included, switches the label
        ' to "Con Metalica".
        If Me.lblMetalicaTierra.Text = "Con Metalica" Then
            MostrarTierra(sender, e)
        Else
            MostrarConMetalica(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Prints the service as it stands on the form, saved or not.
    ''' </summary>
    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        Try
            ' Validar is not called here. An empty Número de Presupuesto or Coronas, or no Obra
            ' Social 1 selected, makes MapearServicio throw, and the message box shows that error
            ' instead of printing.
            MapearServicio().ImprimirServicio()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen funeraria's address goes to the wake address box, where it can still be edited.
    ''' </summary>
    Private Sub cmbVelatorio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVelatorio.SelectedIndexChanged
        ' SelectedIndex is -1 when the selection is cleared, for example by SeleccionarCombo with
        ' code 0; the address box then keeps its text.
        If Not cmbVelatorio.SelectedIndex = -1 Then
            ' The combo position equals the position in colVelatorios, because CargarCombos adds
            ' the names in list order.
            Me.txtDomicilioVelatorio.Text = Me.colVelatorios(Me.cmbVelatorio.SelectedIndex).Domicilio
        End If
    End Sub

    ''' <summary>
    ''' Each lookup list is loaded into a form field, and its display text is added to one or more
    ''' combos in the same order, so combo item i is list element i. Tipos de documento feed three
    ''' combos, obras sociales two, parentescos two and remis drivers three. Items are appended to
    ''' whatever the combos already hold.
    ''' </summary>
    Private Sub CargarCombos()
        Dim oTipoDoc As New clsTipoDocumento
        Dim oFuneraria As New clsFuneraria
        Dim oObraSocial As New clsObraSocial
        Dim oCementerio As New clsCementerio
        Dim oParentesco As New clsParentesco
        Dim oTipoAtaud As New clsTipoAtaud
        Dim oEmpleado As New clsEmpleado

        Me.colTiposDoc = oTipoDoc.BuscarTodos
        Dim oTipoDocItem As clsEntidad
        For Each oTipoDocItem In colTiposDoc
            Me.cmbTiposDoc.Items.Add(oTipoDocItem.Descricpcion)
            Me.cmbTipoDoc_1.Items.Add(oTipoDocItem.Descricpcion)
            Me.cmbTipoDoc_2.Items.Add(oTipoDocItem.Descricpcion)
        Next
        Me.colObraSociales = oObraSocial.BuscarTodos
        Dim oObraSocialItem As clsEmpresa
        For Each oObraSocialItem In colObraSociales
            Me.cmbObraSocial1.Items.Add(oObraSocialItem.RazonSocial)
            Me.cmbObraSocial2.Items.Add(oObraSocialItem.RazonSocial)
        Next
        Me.colVelatorios = oFuneraria.BuscarTodos
        Dim oVelatorioItem As clsEmpresa
        For Each oVelatorioItem In colVelatorios
            Me.cmbVelatorio.Items.Add(oVelatorioItem.RazonSocial)
        Next
        Me.colCementerios = oCementerio.BuscarTodos
        Dim oCementerioItem As clsEmpresa
        For Each oCementerioItem In Me.colCementerios
            Me.cmbCementerio.Items.Add(oCementerioItem.RazonSocial)
        Next
        Me.colParentescos = oParentesco.BuscarTodos
        Dim oParentescoItem As clsEntidad
        For Each oParentescoItem In Me.colParentescos
            Me.cmbParentescoSolicitante1.Items.Add(oParentescoItem.Descricpcion)
            Me.cmbParentescoSolicitante2.Items.Add(oParentescoItem.Descricpcion)
        Next
        Me.colTiposAtaud = oTipoAtaud.BuscarTodos
        Dim oTipoAtaudItem As clsEntidad
        For Each oTipoAtaudItem In colTiposAtaud
            Me.cmbTipoAtaud.Items.Add(oTipoAtaudItem.Descricpcion)
        Next
        ' Employees are fetched per role, and each role list feeds only its own combos. The same
        ' person can sit at different positions in different lists, so each combo's code must be
        ' looked up in its own role list.
        Me.colEmpleadosAdmins = oEmpleado.BuscarTodosAdministrativos
        Me.colEmpleadosFurgon = oEmpleado.BuscarTodosFurgon
        Me.colEmpleadosFunebre = oEmpleado.BuscarTodosFunebre
        Me.colEmpleadosRemis = oEmpleado.BuscarTodosRemis
        Me.colEmpleadosPorta = oEmpleado.BuscarTodosPorta

        Dim oEmpleadoAdmin As clsPersona
        For Each oEmpleadoAdmin In Me.colEmpleadosAdmins
            Me.cmbTomadoPor.Items.Add(oEmpleadoAdmin.Nombres)
        Next
        Dim oEmpleadoFunebre As clsPersona
        For Each oEmpleadoFunebre In colEmpleadosFunebre
            Me.cmbFunebre.Items.Add(oEmpleadoFunebre.Nombres)
        Next
        Dim oEmpleadoFurgon As clsPersona
        For Each oEmpleadoFurgon In colEmpleadosFurgon
            Me.cmbFurgon.Items.Add(oEmpleadoFurgon.Nombres)
        Next

        Dim oEmpleadoPorta As clsPersona
        For Each oEmpleadoPorta In colEmpleadosPorta
            Me.cmbPorta.Items.Add(oEmpleadoPorta.Nombres)
        Next

        Dim oEmpleadoRemis As clsPersona
        For Each oEmpleadoRemis In colEmpleadosRemis
            Me.cmbRemis1.Items.Add(oEmpleadoRemis.Nombres)
            Me.cmbRemis2.Items.Add(oEmpleadoRemis.Nombres)
            Me.cmbRemis3.Items.Add(oEmpleadoRemis.Nombres)
        Next
    End Sub

    ''' <summary>
    ''' When no element has the code the functions return -1, so the combo shows no item.
    ''' </summary>
    Private Function BuscarIndiceColPersona(ByVal pCodigo As Integer, ByVal colColeccion As List(Of clsPersona)) As Integer
        ' A linear search that returns the first matching position; if codes repeat, the earlier
        ' element wins.
        For i As Integer = 0 To colColeccion.Count - 1
            If colColeccion(i).Codigo = pCodigo Then
                Return i
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' The same first-match search as BuscarIndiceColPersona, over clsEmpresa lists: obras
    ''' sociales, funerarias and cementerios.
    ''' </summary>
    Private Function BuscarIndiceColEmpresa(ByVal pCodigo As Integer, ByVal colColeccion As List(Of clsEmpresa)) As Integer
        For i As Integer = 0 To colColeccion.Count - 1
            If colColeccion(i).Codigo = pCodigo Then
                Return i
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' The same first-match search over clsEntidad lists: tipos de documento, parentescos and tipos
    ''' de ataúd.
    ''' </summary>
    Private Function BuscarIndiceColEntidad(ByVal pCodigo As Integer, ByVal colColeccion As List(Of clsEntidad)) As Integer
        For i As Integer = 0 To colColeccion.Count - 1
            If colColeccion(i).Codigo = pCodigo Then
                Return i
            End If
        Next
        Return -1
    End Function


    ''' <summary>
    ''' A code of 0 leaves the combo unselected; any other code selects the index found in the
    ''' parallel list.
    ''' </summary>
    Private Sub SeleccionarCombo(ByVal cmbCombo As ComboBox, ByVal pCodigo As Integer, ByVal intIndice As Integer)
        ' A nonzero code that is missing from the list arrives as intIndice -1, so that combo also
        ' ends up unselected.
        If pCodigo = 0 Then
            cmbCombo.SelectedIndex = -1
        Else
            cmbCombo.SelectedIndex = intIndice
        End If
    End Sub

    ''' <summary>
    ''' Puts every field of the service on the controls, the inverse of MapearServicio. Codigo is
    ''' kept in mCodigo so Guardar updates the same service.
    ''' </summary>
    Private Sub MapearControles(ByVal oServicio As clsServicio)
        With oServicio
            Me.mCodigo = .Codigo
            Me.txtNumeroPresupuesto.Text = .NumeroPresupuesto
            Me.dtpFecha.Value = .Fecha
            Me.txtHora.Text = .Hora
            ' Each code is searched in the list that filled its combo. For example, if
            ' CodTomadoPor belongs to the third element of colEmpleadosAdmins, index 2 is
            ' selected.
            SeleccionarCombo(Me.cmbTomadoPor, .CodTomadoPor, BuscarIndiceColPersona(.CodTomadoPor, Me.colEmpleadosAdmins))

            Me.txtExtintotNombre.Text = .Extinto.Nombres
            Me.txtExtintoApellido.Text = .Extinto.Apellidos
            SeleccionarCombo(Me.cmbTiposDoc, .Extinto.TipoDoc, BuscarIndiceColEntidad(.Extinto.TipoDoc, Me.colTiposDoc))
            Me.txtNumeroDoc.Text = .Extinto.NumeroDoc
            Me.txtDomicilio.Text = .Extinto.Domicilio

            Me.txtNombreSolicitante1.Text = .Solicitante1.Nombres
            Me.txtApellidoSolicitante1.Text = .Solicitante1.Apellidos
            SeleccionarCombo(Me.cmbTipoDoc_1, .Solicitante1.TipoDoc, BuscarIndiceColEntidad(.Solicitante1.TipoDoc, Me.colTiposDoc))
            Me.txtNumeroDoc_1.Text = .Solicitante1.NumeroDoc
            Me.txtDomicilioSolicitante1.Text = .Solicitante1.Domicilio
            Me.txtTelFijoSolicitante1.Text = .Solicitante1.TelefonoFijo
            SeleccionarCombo(Me.cmbParentescoSolicitante1, .Parentesco1, BuscarIndiceColEntidad(.Parentesco1, Me.colParentescos))

            Me.txtNombreSolicitante2.Text = .Solicitante2.Nombres
            Me.txtApellidoSolicitante2.Text = .Solicitante2.Apellidos
            SeleccionarCombo(Me.cmbTipoDoc_2, .Solicitante2.TipoDoc, BuscarIndiceColEntidad(.Solicitante2.TipoDoc, Me.colTiposDoc))
            Me.txtNumeroDoc_2.Text = .Solicitante2.NumeroDoc
            Me.txtDomicilioSolicitante2.Text = .Solicitante2.Domicilio
            Me.txtTelFijoSolicitante2.Text = .Solicitante2.TelefonoFijo
            SeleccionarCombo(Me.cmbParentescoSolicitante2, .Parentesco2, BuscarIndiceColEntidad(.Parentesco2, Me.colParentescos))

            Me.txtLocalidad.Text = .Localidad
            Me.dtpFechaNacimiento.Value = .Nacimiento
            ' Estado civil is set as plain text, with no list lookup, and MapearServicio reads the
            ' text back the same way.
            Me.cmbEstadoCivil.Text = .EstadoCivil
            Me.txtConyuge.Text = .Conyuge
            Me.txtPadre.Text = .Padre
            Me.txtMadre.Text = .Madre
            Me.txtNacionalidad.Text = .Nacionalidad
            SeleccionarCombo(Me.cmbObraSocial1, .CodObraSocial1, BuscarIndiceColEmpresa(.CodObraSocial1, Me.colObraSociales))
            SeleccionarCombo(Me.cmbObraSocial2, .CodObraSocial2, BuscarIndiceColEmpresa(.CodObraSocial2, Me.colObraSociales))
            ' Causa is a single letter: only "M" checks Muerte violenta, and any other value,
            ' empty included, shows Enfermedad. The second line sets the other option explicitly
            ' so the pair matches.
            Me.optMuerteViolenta.Checked = (.Causa = "M")
            Me.optEnfermedad.Checked = Not Me.optMuerteViolenta.Checked
            Me.txtCuerpoRetiradoDe.Text = .RetiradoDe
            ' The combo fills the wake address with the funeraria's; the stored text goes after it.
            SeleccionarCombo(Me.cmbVelatorio, .CodVelatorio, BuscarIndiceColEmpresa(.CodVelatorio, Me.colVelatorios))
            Me.txtDomicilioVelatorio.Text = .Velatorio
            Me.txtSala.Text = .Sala
            Me.dtpFechaSepelio.Value = .FechaSepelio
            Me.txtHoraSepelio.Text = .HoraSepelio
            Me.txtOrdenRetiro.Text = .OrdenRetiro
            SeleccionarCombo(Me.cmbCementerio, .CodCementerio, BuscarIndiceColEmpresa(.CodCementerio, Me.colCementerios))
            ' Sepultura works the same way: "P" checks Panteón, and any other value checks Tierra.
            Me.optPanteon.Checked = (.Sepultura = "P")
            Me.optTierra.Checked = Not Me.optPanteon.Checked

            ' Each yes/no flag sets both its Si and No options explicitly; MapearServicio reads
            ' back only the Si option.
            Me.optDocumentoFallecidoSi.Checked = .DocumentoFallecido
            Me.optDocumentoFallecidoNo.Checked = Not .DocumentoFallecido
            Me.optLibretaCasamientoSi.Checked = .LibretaCasamiento
            Me.optLibretaCasamientoNo.Checked = Not .LibretaCasamiento
            Me.optTituloNichoParcelaSi.Checked = .TituloNichoParcela
            Me.optTituloNichoParcelaNo.Checked = Not .TituloNichoParcela
            Me.optReciboSocioSi.Checked = .ReciboSocio
            Me.optReciboSocioNo.Checked = Not .ReciboSocio
            Me.optReciboSueldoSi.Checked = .ReciboSueldo
            Me.optReciboSueldoNo.Checked = Not .ReciboSueldo
            Me.optCarnetOSSi.Checked = .CarnetObraSocial
            Me.optCarnetOSNo.Checked = Not .CarnetObraSocial
            Me.optResponsoSi.Checked = .Responso
            Me.optResponsoNo.Checked = Not .Responso
            Me.optAvisoDiarioSi.Checked = .AvisoDiario
            Me.optAvisoDiarioNo.Checked = Not .AvisoDiario
            Me.txtCoronas.Text = .Coronas
            SeleccionarCombo(Me.cmbTipoAtaud, .CodTipoAtaud, BuscarIndiceColEntidad(.CodTipoAtaud, Me.colTiposAtaud))

            SeleccionarCombo(Me.cmbFunebre, .CodChoferFunebre, BuscarIndiceColPersona(.CodChoferFunebre, Me.colEmpleadosFunebre))
            SeleccionarCombo(Me.cmbFurgon, .CodChoferFurgon, BuscarIndiceColPersona(.CodChoferFurgon, Me.colEmpleadosFurgon))
            SeleccionarCombo(Me.cmbPorta, .CodChoferPorta, BuscarIndiceColPersona(.CodChoferPorta, Me.colEmpleadosPorta))
            SeleccionarCombo(Me.cmbRemis1, .CodChoferRemis1, BuscarIndiceColPersona(.CodChoferRemis1, Me.colEmpleadosRemis))
            SeleccionarCombo(Me.cmbRemis2, .CodChoferRemis2, BuscarIndiceColPersona(.CodChoferRemis2, Me.colEmpleadosRemis))
            SeleccionarCombo(Me.cmbRemis3, .CodChoferRemis3, BuscarIndiceColPersona(.CodChoferRemis3, Me.colEmpleadosRemis))
            Me.txtObservaciones.Text = .Observaciones
            Me.txtRetiraDocumentacion.Text = .RetiraDocumentacion
            ' FormatNumber uses the current culture with two decimals. With a comma-decimal
            ' culture, an Importe of 12.5 shows as "12,50", the same form txtNumericos_LostFocus
            ' produces.
            Me.txtImporte.Text = FormatNumber(.Importe, 2)
            Me.txtImpuestos.Text = FormatNumber(.Impuestos, 2)
        End With
    End Sub

    ''' <summary>
    ''' Builds a new clsServicio from the controls, the inverse of MapearControles; both saving and
    ''' printing use it. Failed conversions throw to the caller.
    ''' </summary>
    Private Function MapearServicio() As clsServicio
        Dim oServicio As New clsServicio

        With oServicio
            ' mCodigo is 0 for a new service and the stored code after a load or the first save,
            ' which is what lets Modificar find the record.
            .Codigo = Me.mCodigo
            ' CInt throws on non-numeric text. Validar only rules out an empty box.
            .NumeroPresupuesto = CInt(Me.txtNumeroPresupuesto.Text)
            .Fecha = Me.dtpFecha.Value
            .Hora = Me.txtHora.Text
            ' For optional combos, no selection means the property is never assigned and keeps the
            ' value the new clsServicio starts with. Otherwise the combo position is mapped to a
            ' list element, for example the third admin gives colEmpleadosAdmins(2).Codigo.
            If Not cmbTomadoPor.SelectedIndex = -1 Then
                .CodTomadoPor = Me.colEmpleadosAdmins(Me.cmbTomadoPor.SelectedIndex).Codigo
            End If
            .Extinto.Nombres = Me.txtExtintotNombre.Text
            .Extinto.Apellidos = Me.txtExtintoApellido.Text
            If Not cmbTiposDoc.SelectedIndex = -1 Then
                .Extinto.TipoDoc = CInt(Me.colTiposDoc(Me.cmbTiposDoc.SelectedIndex).Codigo)
            End If
            .Extinto.NumeroDoc = Me.txtNumeroDoc.Text
            .Extinto.Domicilio = Me.txtDomicilio.Text

            .Solicitante1.Nombres = Me.txtNombreSolicitante1.Text
            .Solicitante1.Apellidos = Me.txtApellidoSolicitante1.Text
            If Not cmbTipoDoc_1.SelectedIndex = -1 Then
                .Solicitante1.TipoDoc = CInt(Me.colTiposDoc(Me.cmbTipoDoc_1.SelectedIndex).Codigo)
            End If
            .Solicitante1.NumeroDoc = Me.txtNumeroDoc_1.Text
            .Solicitante1.Domicilio = Me.txtDomicilioSolicitante1.Text
            .Solicitante1.TelefonoFijo = Me.txtTelFijoSolicitante1.Text
            If Not Me.cmbParentescoSolicitante1.SelectedIndex = -1 Then
                .Parentesco1 = CInt(Me.colParentescos(Me.cmbParentescoSolicitante1.SelectedIndex).Codigo)
            End If

            .Solicitante2.Nombres = Me.txtNombreSolicitante2.Text
            .Solicitante2.Apellidos = Me.txtApellidoSolicitante2.Text
            If Not cmbTipoDoc_2.SelectedIndex = -1 Then
                .Solicitante2.TipoDoc = CInt(Me.colTiposDoc(Me.cmbTipoDoc_2.SelectedIndex).Codigo)
            End If
            .Solicitante2.NumeroDoc = Me.txtNumeroDoc_2.Text
            .Solicitante2.Domicilio = Me.txtDomicilioSolicitante2.Text
            .Solicitante2.TelefonoFijo = Me.txtTelFijoSolicitante2.Text
            If Not Me.cmbParentescoSolicitante2.SelectedIndex = -1 Then
                .Parentesco2 = CInt(Me.colParentescos(Me.cmbParentescoSolicitante2.SelectedIndex).Codigo)
            End If

            .Localidad = Me.txtLocalidad.Text
            .Nacimiento = Me.dtpFechaNacimiento.Value
            .EstadoCivil = Me.cmbEstadoCivil.Text
            .Conyuge = Me.txtConyuge.Text
            .Padre = Me.txtPadre.Text
            .Madre = Me.txtMadre.Text
            .Nacionalidad = Me.txtNacionalidad.Text
            ' Unlike the optional combos there is no -1 check here; it relies on Obra Social 1
            ' being the field Validar requires, with an item of the list chosen.
            .CodObraSocial1 = Me.colObraSociales(Me.cmbObraSocial1.SelectedIndex).Codigo
            If Not cmbObraSocial2.SelectedIndex = -1 Then
                .CodObraSocial2 = Me.colObraSociales(Me.cmbObraSocial2.SelectedIndex).Codigo
            End If
            ' Writes the single-letter codes that MapearControles reads back: "M" or "E" here, and
            ' "P" or "T" for Sepultura below.
            .Causa = CStr(IIf(Me.optMuerteViolenta.Checked, "M", "E"))
            .RetiradoDe = Me.txtCuerpoRetiradoDe.Text
            If Not cmbVelatorio.SelectedIndex = -1 Then
                .CodVelatorio = Me.colVelatorios(Me.cmbVelatorio.SelectedIndex).Codigo
            End If
            .Velatorio = Me.txtDomicilioVelatorio.Text
            .Sala = Me.txtSala.Text
            .FechaSepelio = Me.dtpFechaSepelio.Value
            .HoraSepelio = Me.txtHoraSepelio.Text
            .OrdenRetiro = Me.txtOrdenRetiro.Text
            If Not cmbCementerio.SelectedIndex = -1 Then
                .CodCementerio = Me.colCementerios(Me.cmbCementerio.SelectedIndex).Codigo
            End If
            .Sepultura = CStr(IIf(Me.optPanteon.Checked, "P", "T"))

            .DocumentoFallecido = Me.optDocumentoFallecidoSi.Checked
            .LibretaCasamiento = Me.optLibretaCasamientoSi.Checked
            .TituloNichoParcela = Me.optTituloNichoParcelaSi.Checked
            .ReciboSocio = Me.optReciboSocioSi.Checked
            .ReciboSueldo = Me.optReciboSueldoSi.Checked
            .CarnetObraSocial = Me.optCarnetOSSi.Checked
            .Responso = Me.optResponsoSi.Checked
            .AvisoDiario = Me.optAvisoDiarioSi.Checked
            ' CInt throws on an empty or non-numeric Coronas box, and the caller's Catch shows the
            ' message.
            .Coronas = CInt(Me.txtCoronas.Text)
            If Not cmbTipoAtaud.SelectedIndex = -1 Then
                .CodTipoAtaud = CInt(Me.colTiposAtaud(Me.cmbTipoAtaud.SelectedIndex).Codigo)
            End If


            If Not cmbFunebre.SelectedIndex = -1 Then
                .CodChoferFunebre = Me.colEmpleadosFunebre(Me.cmbFunebre.SelectedIndex).Codigo
            End If
            If Not cmbFurgon.SelectedIndex = -1 Then
                .CodChoferFurgon = Me.colEmpleadosFurgon(Me.cmbFurgon.SelectedIndex).Codigo
            End If
            If Not cmbPorta.SelectedIndex = -1 Then
                .CodChoferPorta = Me.colEmpleadosPorta(Me.cmbPorta.SelectedIndex).Codigo
            End If
            If Not cmbRemis1.SelectedIndex = -1 Then
                .CodChoferRemis1 = Me.colEmpleadosRemis(Me.cmbRemis1.SelectedIndex).Codigo
            End If
            If Not cmbRemis2.SelectedIndex = -1 Then
                .CodChoferRemis2 = Me.colEmpleadosRemis(Me.cmbRemis2.SelectedIndex).Codigo
            End If
            If Not cmbRemis3.SelectedIndex = -1 Then
                .CodChoferRemis3 = Me.colEmpleadosRemis(Me.cmbRemis3.SelectedIndex).Codigo
            End If
            .Observaciones = Me.txtObservaciones.Text
            .RetiraDocumentacion = Me.txtRetiraDocumentacion.Text
            ' CDbl parses with the current culture, so "1.234,50" becomes 1234.5 under a culture
            ' that uses ',' for decimals and '.' for grouping. Pasted text that LostFocus left
            ' unformatted because it is not numeric throws here.
            .Importe = CDbl(Me.txtImporte.Text)
            .Impuestos = CDbl(Me.txtImpuestos.Text)

        End With

        Return oServicio

    End Function

End Class
