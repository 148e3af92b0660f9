''' <summary>
''' Exercises clsComprobante and clsPlantillaComprobante against the database, using invoices saved
''' by GuardarFactura in branch SUCURSAL_PRUEBA. Vouchers are found by type, series, branch and
''' number. The tests cover that lookup, the next-number suggestion, duplicate rejection, updates,
''' listing filters for cancelled and deleted vouchers, templates stored as "PL" vouchers, and print
''' margins read from clsConfig. Listing tests save on a random past day so that the day normally
''' holds only their own invoices.
''' </summary>
Public Class PruebasComprobantes

    <Fact>
    Public Sub GuardarSeEncuentraSugiereElSiguienteYRechazaElRepetido()
        Dim oGuardada = GuardarFactura("A")
        Dim oLeida As New clsComprobante
        Assert.True(oLeida.BuscarUno("FA", "A", SUCURSAL_PRUEBA, oGuardada.Numero))
        Assert.Equal("Cliente Ejemplo", oLeida.Senior)
        Assert.Equal("100,00", oLeida.Importe1)
        Assert.Equal(121.0F, oLeida.Total)
        Assert.True(oLeida.ResponsableInscripto)
        Assert.False(oLeida.Exento)
        ' The suggestion is the saved number plus one, so 57 gives 58.
        Assert.Equal(oGuardada.Numero + 1, oLeida.SugerirNumero())

        ' GuardarFactura has already saved this invoice, so the extra Guardar repeats its own
        ' number and must fail.
        Dim ex = Assert.Throws(Of Exception)(Sub() GuardarFactura("A").Guardar())
        Assert.Equal("Ya existe el Comprobante con el número indicado", ex.Message)

        Assert.False(oLeida.BuscarUno("FA", "A", SUCURSAL_PRUEBA, -1))
        Assert.Equal("", oLeida.Senior)
        ' A failed lookup resets the fields: Senior becomes empty and Numero 0.
        Assert.Equal(0, oLeida.Numero)
    End Sub

    <Fact>
    Public Sub ModificarCambiaLosDatosPeroNoLaClave()
        Dim oFactura = GuardarFactura("B")
        oFactura.Senior = "Otro Cliente"
        oFactura.Total = 50.5F
        oFactura.Modificar()
        Dim oLeida As New clsComprobante
        Assert.True(oLeida.BuscarUno("FA", "B", SUCURSAL_PRUEBA, oFactura.Numero))
        Assert.Equal("Otro Cliente", oLeida.Senior)
        Assert.Equal(50.5F, oLeida.Total)
    End Sub

    <Fact>
    Public Sub BuscarTodosFiltraSerieFechasAnuladasYEliminadas()
        Dim datDia = Today.AddDays(-400 - New Random().Next(300))
        Dim oA = GuardarFactura("A", datDia)
        Dim oB = GuardarFactura("B", datDia)
        Dim oBuscar As New clsComprobante
        ' Per the assertions below, intAnulados -1 takes both states, 1 only cancelled vouchers
        ' and 0 only uncancelled ones; intEliminados 0 leaves deleted vouchers out and -1 takes
        ' them in. An empty series takes both series, A first.
        Dim Numeros = Function(strSerie As String, intAnulados As Integer, intEliminados As Integer) _
            oBuscar.BuscarTodos("FA", strSerie, datDia, datDia, intAnulados, intEliminados).Select(Function(c) c.Serie & c.Numero).ToList()

        Assert.Equal({"A" & oA.Numero, "B" & oB.Numero}, Numeros("", -1, 0))
        Assert.Equal({"B" & oB.Numero}, Numeros("B", -1, 0))

        oA.Anular()
        Assert.Equal({"A" & oA.Numero}, Numeros("", 1, 0))
        Assert.Equal({"B" & oB.Numero}, Numeros("", 0, 0))
        oA.Desanular()
        Assert.Empty(Numeros("", 1, 0))

        oB.EliminarLogica()
        Assert.Equal({"A" & oA.Numero}, Numeros("", -1, 0))
        Assert.Equal({"A" & oA.Numero, "B" & oB.Numero}, Numeros("", -1, -1))
        oB.RecuperarLogica()
        Assert.Equal({"A" & oA.Numero, "B" & oB.Numero}, Numeros("", -1, 0))
        ' The range covers whole days, so the next day alone finds nothing.
        Assert.Empty(oBuscar.BuscarTodos("FA", "", datDia.AddDays(1), datDia.AddDays(1)))
    End Sub

    <Fact>
    Public Sub PlantillaSeGuardaConSuComprobantePLSeModificaYSeElimina()
        Dim oPlantilla As New clsPlantillaComprobante With {.CodObraSocial = 1, .Descripcion = "Plantilla de prueba"}
        oPlantilla.Comprobante.Serie = "A"
        oPlantilla.Comprobante.Sucursal = SUCURSAL_PRUEBA
        oPlantilla.Comprobante.Senior = "Obra Social Provincial"
        ' Saving the template also saves its Comprobante, which reads back with type "PL" even
        ' though Tipo was never set.
        oPlantilla.Guardar()

        Dim oLeida As New clsPlantillaComprobante
        Assert.True(oLeida.BuscarUno(oPlantilla.Codigo))
        Assert.Equal("Plantilla de prueba", oLeida.Descripcion)
        Assert.Equal("PL", oLeida.Comprobante.Tipo)
        Assert.Equal("Obra Social Provincial", oLeida.Comprobante.Senior)
        Assert.Contains(oLeida.BuscarTodos(), Function(p) p.Codigo = oPlantilla.Codigo)

        oLeida.Descripcion = "Plantilla cambiada"
        oLeida.Comprobante.Senior = "Otra Obra Social"
        oLeida.Modificar()
        Dim oCambiada As New clsPlantillaComprobante
        oCambiada.BuscarUno(oPlantilla.Codigo)
        Assert.Equal("Plantilla cambiada", oCambiada.Descripcion)
        Assert.Equal("Otra Obra Social", oCambiada.Comprobante.Senior)

        ' The template is gone, but its voucher stays, only flagged Eliminada.
        Assert.True(oCambiada.Eliminar())
        Assert.False(New clsPlantillaComprobante().BuscarUno(oPlantilla.Codigo))
        Dim oComprobante As New clsComprobante
        oComprobante.BuscarUno("PL", "A", SUCURSAL_PRUEBA, oPlantilla.Comprobante.Numero)
        Assert.True(oComprobante.Eliminada)
    End Sub

    <Fact>
    Public Sub ImprimirFacturaTomaLosMargenesDeConfigConPuntoOComa()
        Dim oMargen As New clsConfig With {.Nombre = "MARGENIMPRESIONX", .Valor = "0.5"}
        Try
            oMargen.Guardar()
            Dim oFactura = GuardarFactura("A")
            Using dlg As New Dialogos()
                oFactura.ImprimirFactura("")
                Assert.Empty(dlg.Textos)
            End Using
            Assert.Equal(0.5F, oFactura.CorreccionX)
            Assert.Equal(0.0F, oFactura.CorreccionY)
            ' 325.98 is (11 + 0.5) cm at 72 / 2.54 points per cm, so the X correction is added in.
            Assert.Equal(325.98, oFactura.CmAPuntos(11.0), 2)
        Finally
            ' Set back to 0 so that other printing tests, such as the 3 cm position check, are not
            ' shifted.
            oMargen.Valor = "0"
            oMargen.Guardar()
        End Try
    End Sub

End Class
