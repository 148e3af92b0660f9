''' <summary>
''' xUnit tests that drive frmDatosServicio and frmServicios through their controls and then check
''' what reached the database. ServicioCompleto saves a fully filled clsServicio, Leer reloads one
''' by Codigo, and AssertMismoServicio compares two instances property by property through
''' reflection. Each form runs inside a Dialogos whose Textos collect the messages shown, in order,
''' and whose scripted answers reply to prompts and opened forms. Services are saved first and then
''' found again by their NumeroPresupuesto range.
''' </summary>
Public Class PruebasPresupuestos

    ''' <summary>
    ''' Success message of a save, compared against the texts Dialogos collected.
    ''' </summary>
    Private Const GUARDADO As String = "El Presupuesto fue guardado con exito"

    ''' <summary>
    ''' Un servicio con todos los datos que muestra el formulario, cada uno distinto del valor inicial.
    ''' </summary>
    Private Shared Function ServicioCompleto() As clsServicio
        Dim oServicio As New clsServicio
        With oServicio
            ' The number comes from SugerirNumero so that it is still free, since Guardar throws
            ' on a number already in use.
            .NumeroPresupuesto = .SugerirNumero()
            .Fecha = Today.AddDays(-2) : .Hora = "10:30" : .CodTomadoPor = 1
            .Extinto.Nombres = "Jorge" : .Extinto.Apellidos = "Paz" : .Extinto.TipoDoc = 2 : .Extinto.NumeroDoc = "11222333" : .Extinto.Domicilio = "Calle 1"
            .Solicitante1.Nombres = "Inés" : .Solicitante1.Apellidos = "Paz" : .Solicitante1.TipoDoc = 1 : .Solicitante1.NumeroDoc = "30111222"
            .Solicitante1.Domicilio = "Calle 2" : .Solicitante1.TelefonoFijo = "4000-0001" : .Parentesco1 = 1
            .Solicitante2.Nombres = "Tomás" : .Solicitante2.Apellidos = "Paz" : .Solicitante2.TipoDoc = 4 : .Solicitante2.NumeroDoc = "X1"
            .Solicitante2.Domicilio = "Calle 3" : .Solicitante2.TelefonoFijo = "4000-0002" : .Parentesco2 = 4
            .Localidad = "Pueblo Muestra" : .Nacimiento = #3/4/1940# : .EstadoCivil = "Casado" : .Conyuge = "Marta"
            .Padre = "Pedro" : .Madre = "Lucía" : .Nacionalidad = "Argentina" : .CodObraSocial1 = 2 : .CodObraSocial2 = 1
            .Causa = "M" : .RetiradoDe = "Hospital" : .CodVelatorio = 1 : .Velatorio = "Otra sala" : .Sala = "B"
            .FechaSepelio = Today.AddDays(-1) : .HoraSepelio = "16:00" : .OrdenRetiro = "77" : .CodCementerio = 1 : .Sepultura = "T"
            .DocumentoFallecido = True : .TituloNichoParcela = True : .ReciboSueldo = True : .Responso = True
            .Coronas = 3 : .CodTipoAtaud = 2 : .CodChoferFurgon = 2 : .CodChoferFunebre = 2 : .CodChoferPorta = 3
            .CodChoferRemis1 = 3 : .CodChoferRemis2 = 4 : .CodChoferRemis3 = 4
            .Observaciones = "Sin observaciones" : .RetiraDocumentacion = "Inés" : .Importe = 1500.5 : .Impuestos = 315.1
            ' Guardar leaves Codigo set on the instance, and callers pass it to Leer to reload the
            ' stored row.
            .Guardar()
        End With
        Return oServicio
    End Function

    ''' <summary>
    ''' Person-typed properties come back as separate objects, so they are compared through a fixed
    ''' list of clsPersona fields rather than by reference. Every other property uses Object.Equals,
    ''' which also matches two Nothing values, and the message names the failing property.
    ''' </summary>
    Private Shared Sub AssertMismoServicio(oEsperado As clsServicio, oLeido As clsServicio)
        For Each p In GetType(clsServicio).GetProperties()
            If GetType(clsPersona).IsAssignableFrom(p.PropertyType) Then
                For Each strDato In {"Nombres", "Apellidos", "TipoDoc", "NumeroDoc", "Domicilio", "TelefonoFijo", "Codigo"}
                    Dim q = GetType(clsPersona).GetProperty(strDato)
                    Assert.True(Equals(q.GetValue(p.GetValue(oEsperado)), q.GetValue(p.GetValue(oLeido))), p.Name & "." & strDato)
                Next
            Else
                Assert.True(Equals(p.GetValue(oEsperado), p.GetValue(oLeido)), p.Name & ": " & CStr(p.GetValue(oLeido)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Boolean from BuscarUno is dropped, so an unknown code returns an instance that was never
    ''' filled.
    ''' </summary>
    Private Shared Function Leer(intCodigo As Integer) As clsServicio
        Dim oServicio As New clsServicio
        oServicio.BuscarUno(intCodigo)
        Return oServicio
    End Function

    <Fact>
    Public Sub NuevoPresupuestoValidaSeGuardaYElSegundoGuardarLoActualiza()
        Using dlg As New Dialogos(), frm As New frmDatosServicio
            frm.NuevaServicio()
            frm.Show()
            Dim intNumero = New clsServicio().SugerirNumero()
            Assert.Equal(CStr(intNumero), frm.txtNumeroPresupuesto.Text)
            Assert.Equal({"Obra Social Provincial", "Obra Social Nacional"}, frm.cmbObraSocial1.Items.Cast(Of String))
            Assert.Equal({"Ana"}, frm.cmbTomadoPor.Items.Cast(Of String))
            Assert.Equal(-1, frm.cmbObraSocial1.SelectedIndex)

            ' Four saves in a row: the first fails on Tomado Por, the second on the missing obra
            ' social, the third inserts, and the fourth, after Localidad changes, updates that
            ' same row, which is why the search below finds a single service holding "Segunda".
            frm.cmdGuardar.PerformClick()
            frm.cmbTomadoPor.SelectedIndex = 0
            frm.txtExtintotNombre.Text = "Carlos"
            frm.txtExtintoApellido.Text = "Luna"
            frm.cmdGuardar.PerformClick()
            frm.cmbObraSocial1.SelectedIndex = 1
            frm.cmdGuardar.PerformClick()
            frm.txtLocalidad.Text = "Segunda"
            frm.cmdGuardar.PerformClick()
            Assert.Equal({"Debe completar el campo Tomado Por.", "Debe indicar Obra Social.", GUARDADO, GUARDADO}, dlg.Textos)

            ' cFechaVacia on both dates turns the date filter off, and equal from and to numbers
            ' narrow the result to this budget.
            Dim lst = New clsServicio().BuscarTodos(cFechaVacia, cFechaVacia, "", "", intNumero, intNumero)
            Assert.Single(lst)
            Assert.Equal("Segunda", lst(0).Localidad)
            Assert.Equal("Carlos", lst(0).Extinto.Nombres)
            Assert.Equal(lst(0).Codigo, lst(0).Extinto.CodigoServicio)
            ' Index 1 of cmbObraSocial1 is "Obra Social Nacional", stored as code 2.
            Assert.Equal(2, lst(0).CodObraSocial1)
        End Using
    End Sub

    <Fact>
    Public Sub BuscarListaPorNumeroObraSocialYFecha()
        Dim oHoy = GuardarServicio("Lista")
        Dim oViejo = GuardarServicio("Anterior", Today.AddDays(-40), 2)
        ' Clearing the cemetery on today's service leaves its cemetery column empty, while the
        ' older one shows a name.
        Dim oSinCementerio = Leer(oHoy.Codigo)
        oSinCementerio.CodCementerio = 0
        oSinCementerio.Modificar()
        Using dlg As New Dialogos(), frm As New frmServicios
            frm.Show()
            frm.txtNumeroDesde.Text = oHoy.NumeroPresupuesto
            frm.txtNumeroHasta.Text = oViejo.NumeroPresupuesto
            ' Re-reads the list on each call and joins the number with sub-item 2, so that every
            ' row compares as one string.
            Dim Filas = Function() frm.lstServicios.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text).ToList()
            ' With the from-date off, the number range alone finds both; checking it again drops
            ' the service dated 40 days back.
            frm.chkFechaPrespuestoDesde.Checked = False
            frm.cmdBuscar.PerformClick()
            Assert.Equal({oHoy.NumeroPresupuesto & " Lista, Fernández", oViejo.NumeroPresupuesto & " Anterior, Fernández"}, Filas())
            Assert.Equal("", frm.lstServicios.Items(0).SubItems(4).Text)
            frm.chkFechaPrespuestoDesde.Checked = True
            frm.cmdBuscar.PerformClick()
            Assert.Equal({oHoy.NumeroPresupuesto & " Lista, Fernández"}, Filas())
            frm.chkFechaPrespuestoDesde.Checked = False
            frm.chkObraSocial.Checked = True
            frm.cmbObraSocial.SelectedIndex = 1
            frm.cmdBuscar.PerformClick()
            Assert.Equal({oViejo.NumeroPresupuesto & " Anterior, Fernández"}, Filas())
            Assert.Equal("Cementerio Municipal", frm.lstServicios.Items(0).SubItems(4).Text)
            Assert.Empty(dlg.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ModificarMuestraElServicioGuardadoYGuardarConservaSusDatos()
        ' Reloading makes the expected values the stored ones rather than those set in memory.
        Dim oOriginal = Leer(ServicioCompleto().Codigo)
        ' Dialogos hands this action the form that cmdModificar opens; it checks that the saved
        ' values reached the controls, then saves without changes and closes the form.
        Dim Modificar As Action(Of Form) = Sub(f)
                                               Dim frm = DirectCast(f, frmDatosServicio)
                                               ' Importe 1500.5 shows with a dot for thousands and
                                               ' a comma for decimals.
                                               Assert.Equal("1.500,50", frm.txtImporte.Text)
                                               Assert.Equal("Ataúd con caja metálica", frm.cmbTipoAtaud.Text)
                                               Assert.Equal("Otra sala", frm.txtDomicilioVelatorio.Text)
                                               Assert.True(frm.optMuerteViolenta.Checked)
                                               Assert.True(frm.optReciboSocioNo.Checked)
                                               frm.cmdGuardar.PerformClick()
                                               frm.Close()
                                           End Sub
        Using dlg As New Dialogos(Modificar), frm As New frmServicios
            frm.Show()
            frm.txtNumeroDesde.Text = oOriginal.NumeroPresupuesto
            frm.txtNumeroHasta.Text = oOriginal.NumeroPresupuesto
            frm.cmdBuscar.PerformClick()
            frm.lstServicios.Items(0).Selected = True
            frm.cmdModificar.PerformClick()
            Assert.Equal({GUARDADO}, dlg.Textos)
        End Using
        ' Saving an untouched form must leave every stored property as it was.
        AssertMismoServicio(oOriginal, Leer(oOriginal.Codigo))
    End Sub

    <Fact>
    Public Sub EliminarPideConfirmacionYContraseniaYQuedaComoEliminado()
        Dim oServicio = GuardarServicio("Eliminar")
        Using dlg As New Dialogos(Dialogos.Contrasenia(clsFuncionesCocheria.CONTRASENA_ADMIN())), frm As New frmServicios
            frm.Show()
            frm.txtNumeroDesde.Text = oServicio.NumeroPresupuesto
            frm.txtNumeroHasta.Text = oServicio.NumeroPresupuesto
            ' Listing deleted rows too keeps the service visible after deletion, so its status
            ' column can be checked.
            frm.optEliminadosTodos.Checked = True
            frm.cmdBuscar.PerformClick()
            frm.lstServicios.Items(0).Selected = True
            frm.cmdEliminar.PerformClick()
            Assert.Equal({"¿Seguro desea Eliminar el Servicio " & oServicio.NumeroPresupuesto & "?", "El servicio fue Eliminado"}, dlg.Textos)
            Assert.Equal("-Eliminado-", frm.lstServicios.Items(0).SubItems(7).Text)
        End Using
        ' Deletion only marks the row: it can still be read and has Eliminado set.
        Assert.True(Leer(oServicio.Codigo).Eliminado)
    End Sub

    <Fact>
    Public Sub ImprimirSacaLaOrdenYLaHojaDeDocumentacion()
        Dim intAntes = CantidadPdfs()
        Using dlg As New Dialogos(), frm As New frmDatosServicio
            frm.ModificarServicio(Leer(ServicioCompleto().Codigo))
            frm.Show()
            frm.cmdImprimir.PerformClick()
            Assert.Empty(dlg.Textos)
        End Using
        ' Waits for two new files beyond the earlier count, the order first; 2.5 cm at 72 points
        ' per 2.54 cm is about 70.9 points, checked within 3 points either way.
        Dim strPdfs = EsperarPdfs(intAntes, 2)
        Assert.Equal(2, strPdfs.Length)
        ' El extinto de la orden va en CmAPuntos(2.5): 2,5 cm del borde izquierdo.
        Assert.InRange(PosicionX(strPdfs(0), "Paz, Jorge"), 2.5 * 72 / 2.54 - 3, 2.5 * 72 / 2.54 + 3)
    End Sub

    <Fact>
    Public Sub AyudasDelFormulario()
        Using dlg As New Dialogos(), frm As New frmDatosServicio
            frm.NuevaServicio()
            frm.Show()
            ' Choosing a velatorio fills in its address.
            frm.cmbVelatorio.SelectedIndex = 0
            Assert.Equal("Calle Ejemplo 100", frm.txtDomicilioVelatorio.Text)

            Disparar(frm.lblMetalicaTierra, "Click", EventArgs.Empty)
            Assert.Equal("Tierra", frm.lblMetalicaTierra.Text)
            Disparar(frm.lblMetalicaTierra, "Click", EventArgs.Empty)
            Assert.Equal("Con Metalica", frm.lblMetalicaTierra.Text)

            ' A letter is marked handled so it never reaches the amount, and a dot is rewritten to
            ' a comma in the event itself.
            Dim eLetra As New KeyPressEventArgs("a"c)
            Disparar(frm.txtImporte, "KeyPress", eLetra)
            Assert.True(eLetra.Handled)
            Dim ePunto As New KeyPressEventArgs("."c)
            Disparar(frm.txtImpuestos, "KeyPress", ePunto)
            Assert.Equal(","c, ePunto.KeyChar)
            frm.txtImporte.Text = "1234,5"
            ' Leaving the box reformats a valid amount with two decimals and a thousands dot,
            ' while text that isn't a number stays as typed.
            Disparar(frm.txtImporte, "LostFocus", EventArgs.Empty)
            Assert.Equal("1.234,50", frm.txtImporte.Text)
            frm.txtImporte.Text = "mil pes"
            Disparar(frm.txtImporte, "LostFocus", EventArgs.Empty)
            Assert.Equal("mil pes", frm.txtImporte.Text)

            ' Button10 asks for confirmation: No keeps the form shown and Yes hides it.
            dlg.Respuesta = DialogResult.No
            frm.Button10.PerformClick()
            Assert.True(frm.Visible)
            dlg.Respuesta = DialogResult.Yes
            frm.Button10.PerformClick()
            Assert.False(frm.Visible)
        End Using
    End Sub

End Class
