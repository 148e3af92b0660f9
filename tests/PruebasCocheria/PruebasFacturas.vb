''' <summary>
''' Drives the invoice forms end to end: frmMain opens frmFacturaDatos behind a password dialog,
''' frmFacturas lists, filters and changes invoices, and frmFacturaDatos prints to a PDF printer.
''' Dialogos answers every message box Yes and records its text, so the tests check the exact
''' message sequence. It also runs queued actions, one at a time, on the modal forms the listing
''' opens. Records go to branch SUCURSAL_PRUEBA, and listing tests use a random past day.
''' </summary>
Public Class PruebasFacturas

    ''' <summary>
    ''' Message expected after every successful save from frmFacturaDatos.
    ''' </summary>
    Private Const GUARDADA As String = "La Factura fue guardada con exito"

    ''' <summary>
    ''' Detail boxes sit inside fraDetalle and are found by name, such as "txtImporte13".
    ''' </summary>
    Private Shared Function Caja(frm As frmFacturaDatos, strNombre As String) As TextBox
        Return DirectCast(frm.fraDetalle.Controls(strNombre), TextBox)
    End Function

    ''' <summary>
    ''' Next FA number for the series in the test branch, to compare with the form's own suggestion.
    ''' </summary>
    Private Shared Function Siguiente(strSerie As String) As Integer
        Return New clsComprobante With {.Tipo = "FA", .Serie = strSerie, .Sucursal = SUCURSAL_PRUEBA}.SugerirNumero()
    End Function

    ''' <summary>
    ''' frmFacturas con la búsqueda limitada al día dado.
    ''' </summary>
    Private Shared Function Listado(datDia As Date) As frmFacturas
        ' Shown first so the form has loaded before the dates are set; both pickers take the same
        ' day.
        Dim frm As New frmFacturas
        frm.Show()
        frm.dtpDesde.Value = datDia
        frm.dtpHasta.Value = datDia
        frm.cmdBuscar.PerformClick()
        Return frm
    End Function

    Private Shared Function Filas(frm As frmFacturas) As List(Of String)
        ' Column 1's label, a space, then columns 8 and 9 joined with nothing between them, e.g.
        ' "FA A 0009 - 00000012 AnuladaElimnada" when both flags show, or a trailing space when
        ' neither does.
        Return frm.lstLista.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(8).Text & i.SubItems(9).Text).ToList()
    End Function

    Private Shared Function Etiqueta(oFactura As clsComprobante) As String
        ' The branch is written as "0009", which holds only while SUCURSAL_PRUEBA is 9; the number
        ' is padded to 8 digits, so 12 gives "00000012".
        Return "FA " & oFactura.Serie & " 0009 - " & Format(oFactura.Numero, "00000000")
    End Function

    <Fact>
    Public Sub NuevaFacturaSugiereNumeroCalculaTotalesYSeGuarda()
        Dim intNumero As Integer
        ' The menu item opens frmContrasenia first; the queued action answers it with the
        ' administrator password.
        Using dlg As New Dialogos(Dialogos.Contrasenia(clsFuncionesCocheria.CONTRASENA_ADMIN())), frmPrincipal As New frmMain
            frmPrincipal.Show()
            frmPrincipal.FacturaLibreToolStripMenuItem.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of frmFacturaDatos).Single()
            Assert.Equal(Today, frm.dtpFecha.Value.Date)
            frm.txtSucursal.Text = SUCURSAL_PRUEBA
            ' Switching series recomputes the suggested number.
            frm.optSerieB.Checked = True
            Assert.Equal(CStr(Siguiente("B")), frm.txtNumero.Text)
            frm.optSerieA.Checked = True
            intNumero = Siguiente("A")
            Assert.Equal(CStr(intNumero), frm.txtNumero.Text)

            ' Saving with an empty Señor(es) only shows the first expected message.
            frm.cmdGuardar.PerformClick()
            frm.txtSenior.Text = "Cliente Nuevo"
            frm.optConsumidorFinal.Checked = True
            Caja(frm, "txtDetalle1").Text = "Servicio de sepelio"
            Caja(frm, "txtImporte1").Text = "100"
            Caja(frm, "txtImporte13").Text = "50"
            frm.txtPorcentajeIVA.Text = "21"
            ' 100 + 50 gives a subtotal of 150,00; 21 percent of that is 31,50; the total is
            ' 181,50, with comma decimals.
            Assert.Equal({"150,00", "31,50", "181,50"}, {frm.txtSubtotal.Text, frm.txtImpuestos.Text, frm.txtTotal.Text})
            frm.cmdGuardar.PerformClick()
            Assert.True(frm.txtNumero.ReadOnly)
            frm.Close()
            Assert.Equal({"Debe ingresar Señor(es).", GUARDADA}, dlg.Textos)
        End Using

        ' A new form with the same key must be rejected and show only the duplicate message.
        Using dlg As New Dialogos(), frm As New frmFacturaDatos
            frm.NuevaFactura()
            frm.Show()
            frm.txtSucursal.Text = SUCURSAL_PRUEBA
            frm.txtNumero.Text = intNumero
            frm.txtSenior.Text = "Repetido"
            frm.cmdGuardar.PerformClick()
            Assert.Equal({"Ya existe el Comprobante con el número indicado"}, dlg.Textos)
        End Using

        Dim oLeida As New clsComprobante
        Assert.True(oLeida.BuscarUno("FA", "A", SUCURSAL_PRUEBA, intNumero))
        ' Fields keep their form text: Importe13 stays "50" as typed, while Subtotal holds the
        ' formatted "150,00".
        Assert.Equal({"Cliente Nuevo", "Servicio de sepelio", "50", "21", "150,00"}, {oLeida.Senior, oLeida.Detalle1, oLeida.Importe13, oLeida.PorcentajeIVA, oLeida.Subtotal})
        Assert.Equal(181.5F, oLeida.Total)
        Assert.True(oLeida.ConsumidorFinal)
        Using dlg As New Dialogos(), frmLista = Listado(Today)
            ' Trailing space, because neither the cancelled column nor the deleted column has
            ' text.
            Assert.Contains("FA A 0009 - " & Format(intNumero, "00000000") & " ", Filas(frmLista))
        End Using
    End Sub

    <Fact>
    Public Sub ListadoFiltraPorSerieYMuestraAnuladasYEliminadas()
        Dim datDia = Today.AddDays(-1000 - New Random().Next(3000))
        Dim oA = GuardarFactura("A", datDia)
        Dim oB = GuardarFactura("B", datDia)
        Using dlg As New Dialogos(), frm = Listado(datDia)
            Assert.Equal({Etiqueta(oA) & " ", Etiqueta(oB) & " "}, Filas(frm))
            Assert.Equal("Comprobantes encontrados: 2", frm.lblCantidad.Text)
            frm.optB.Checked = True
            frm.cmdBuscar.PerformClick()
            Assert.Equal({Etiqueta(oB) & " "}, Filas(frm))

            frm.optA.Checked = True
            ' The search takes every cancellation state and includes deleted invoices.
            frm.optAnuladasTodos.Checked = True
            frm.chkIncluirEliminadas.Checked = True
            frm.cmdBuscar.PerformClick()
            frm.lstLista.Items(0).Selected = True
            Assert.True(frm.cmdAnular.Enabled And frm.cmdEliminar.Enabled And frm.cmdModificar.Enabled)
            frm.cmdAnular.PerformClick()
            Assert.Equal({Etiqueta(oA) & " Anulada"}, Filas(frm))
            frm.lstLista.Items(0).Selected = True
            ' A cancelled invoice can be uncancelled, but not cancelled again or modified.
            Assert.True(frm.cmdDesanular.Enabled And Not frm.cmdAnular.Enabled And Not frm.cmdModificar.Enabled)
            frm.cmdEliminar.PerformClick()
            Assert.Equal({Etiqueta(oA) & " AnuladaElimnada"}, Filas(frm))
            frm.lstLista.Items(0).Selected = True
            frm.cmdDesanular.PerformClick()
            frm.lstLista.Items(0).Selected = True
            ' A deleted invoice offers Recuperar and no longer offers Eliminar.
            Assert.True(frm.cmdRecuperar.Enabled And Not frm.cmdEliminar.Enabled)
            frm.cmdRecuperar.PerformClick()
            Assert.Equal({Etiqueta(oA) & " "}, Filas(frm))

            ' No confirmation for this click appears in the expected messages, so after the
            ' refresh, with no row selected, it must do nothing and A stays uncancelled.
            frm.cmdAnular.PerformClick()
            frm.optAnuladosSis.Checked = True
            frm.chkIncluirEliminadas.Checked = False
            ' With optAnuladosSis and deleted invoices excluded, the search finds nothing and ends
            ' the messages with "No se encontraron comprobantes".
            frm.cmdBuscar.PerformClick()
            Assert.Empty(Filas(frm))
            Assert.Equal({"¿Seguro desea anular el comprobante " & Etiqueta(oA) & "?", "El comprobante fue anulado",
                          "¿Seguro desea Eliminar el comprobante " & Etiqueta(oA) & "?", "El comprobante fue Eliminado",
                          "¿Seguro desea desanular el comprobante " & Etiqueta(oA) & "?", "El comprobante fue desanulado",
                          "¿Seguro desea recuperar el comprobante " & Etiqueta(oA) & "?", "El comprobante fue recuperado",
                          "No se encontraron comprobantes"}, dlg.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub VerCopiarYModificarDesdeElListado()
        Dim datDia = Today.AddDays(-5000 - New Random().Next(3000))
        Dim oOriginal = GuardarFactura("A", datDia)
        Dim intCopia = oOriginal.Numero + 1
        ' Dialogos runs these in queue order, one per modal form: Ver for cmdVer, Copiar for
        ' cmdCopiar and Modificar for cmdModificar.
        Dim Ver As Action(Of Form) = Sub(f)
                                         Dim frm = DirectCast(f, frmFacturaDatos)
                                         Assert.Equal("Cliente Ejemplo", frm.txtSenior.Text)
                                         ' View mode: fields are read-only and saving is disabled.
                                         Assert.True(frm.txtSenior.ReadOnly And Caja(frm, "txtImporte1").ReadOnly)
                                         Assert.False(frm.cmdGuardar.Enabled)
                                         frm.Close()
                                     End Sub
        Dim Copiar As Action(Of Form) = Sub(f)
                                            Dim frm = DirectCast(f, frmFacturaDatos)
                                            ' A copy suggests the next number and keeps the
                                            ' amounts.
                                            Assert.Equal(CStr(intCopia), frm.txtNumero.Text)
                                            Assert.Equal("100,00", Caja(frm, "txtImporte1").Text)
                                            frm.cmdGuardar.PerformClick()
                                            frm.Close()
                                        End Sub
        Dim Modificar As Action(Of Form) = Sub(f)
                                               Dim frm = DirectCast(f, frmFacturaDatos)
                                               ' Modifying locks the number, the branch and the
                                               ' series.
                                               Assert.True(frm.txtNumero.ReadOnly And frm.txtSucursal.ReadOnly And Not frm.optSerieB.Enabled)
                                               frm.txtSenior.Text = "Cliente Modificado"
                                               frm.cmdGuardar.PerformClick()
                                               frm.Close()
                                           End Sub
        Using dlg As New Dialogos(Ver, Copiar, Modificar), frm = Listado(datDia)
            frm.lstLista.Items(0).Selected = True
            frm.cmdVer.PerformClick()
            frm.lstLista.Items(0).Selected = True
            frm.cmdCopiar.PerformClick()
            ' Once the copy is saved, it lists second, after the original.
            frm.lstLista.Items(1).Selected = True
            frm.cmdModificar.PerformClick()
            ' Two saves give two messages; viewing shows none.
            Assert.Equal({GUARDADA, GUARDADA}, dlg.Textos)
            Assert.Equal(Etiqueta(oOriginal) & " Cliente Ejemplo", frm.lstLista.Items(0).SubItems(1).Text & " " & frm.lstLista.Items(0).SubItems(2).Text)
            Assert.Equal("FA A 0009 - " & Format(intCopia, "00000000") & " Cliente Modificado", frm.lstLista.Items(1).SubItems(1).Text & " " & frm.lstLista.Items(1).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ImprimirSacaUnaPaginaEnLaImpresoraElegida()
        ' Counted first, so only the PDF this print adds is checked.
        Dim intAntes = CantidadPdfs()
        Using dlg As New Dialogos(), frm As New frmFacturaDatos
            frm.CargarFactura(GuardarFactura("B"))
            frm.Show()
            ' The printer list preselects the default printer and must include a PDF printer.
            Assert.Equal(clsFuncionesCocheria.ImpresoraPorDefecto(), frm.cmbImpresora.Text)
            Assert.Contains("PDF", frm.cmbImpresora.Items.Cast(Of String))
            ' A leftover MARGENIMPRESIONX correction would move the text beyond the 3-point
            ' tolerance: 0.5 cm is about 14 points.
            frm.cmdImprimir.PerformClick()
            Assert.Empty(dlg.Textos)
        End Using
        ' El Señor(es) va a 3 cm del borde izquierdo.
        Assert.InRange(PosicionX(Assert.Single(EsperarPdfs(intAntes, 1)), "Cliente Ejemplo"), 3 * 72 / 2.54 - 3, 3 * 72 / 2.54 + 3)
    End Sub

End Class
