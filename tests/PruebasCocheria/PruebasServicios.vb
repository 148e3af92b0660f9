''' <summary>
''' xUnit tests of clsServicio persistence without forms: Guardar inserts a service with its extinto
''' and two solicitantes, BuscarUno reloads it by Codigo, Modificar updates it and EliminarLogica
''' marks it deleted. BuscarTodos is checked for its number range, date range, obra social and
''' deleted filters. Each test saves its own services first and then searches within their numbers.
''' </summary>
Public Class PruebasServicios

    <Fact>
    Public Sub GuardarGuardaExtintoYSolicitantesYRechazaUnNumeroUsado()
        Dim oGuardado = GuardarServicio("Pedro")
        Dim oLeido As New clsServicio
        Assert.True(oLeido.BuscarUno(oGuardado.Codigo))
        Assert.Equal(oGuardado.NumeroPresupuesto, oLeido.NumeroPresupuesto)
        Assert.Equal("Pedro", oLeido.Extinto.Nombres)
        Assert.Equal("Rosa", oLeido.Solicitante1.Nombres)
        Assert.Equal("Raúl", oLeido.Solicitante2.Nombres)
        ' The people come back linked to the service through CodigoServicio.
        Assert.Equal(oGuardado.Codigo, oLeido.Extinto.CodigoServicio)
        Assert.Equal(oGuardado.Codigo, oLeido.Solicitante2.CodigoServicio)
        Assert.Equal(1500.5, oLeido.Importe)
        Assert.True(oLeido.DocumentoFallecido)
        Assert.False(oLeido.Responso)
        Assert.Equal(Today, oLeido.Fecha)
        ' The suggestion is one above the number just saved, so a saved 120 gives 121.
        Assert.Equal(oGuardado.NumeroPresupuesto + 1, oLeido.SugerirNumero())

        Dim oRepetido As New clsServicio With {.NumeroPresupuesto = oGuardado.NumeroPresupuesto}
        ' A repeated number throws a plain Exception with this message, and a missing code makes
        ' BuscarUno return False.
        Dim ex = Assert.Throws(Of Exception)(Sub() oRepetido.Guardar())
        Assert.Equal("El Número de Presupuesto se encuentra utilizado. No se puede Guardar.", ex.Message)
        Assert.False(New clsServicio().BuscarUno(-1))
    End Sub

    <Fact>
    Public Sub BuscarTodosFiltraPorNumeroFechaObraSocialYEliminados()
        Dim oHoy = GuardarServicio("Hoy")
        Dim oViejo = GuardarServicio("Viejo", Today.AddDays(-40), 2)
        Dim oBuscar As New clsServicio
        Dim Numeros = Function(lst As List(Of clsServicio)) lst.Select(Function(s) s.NumeroPresupuesto).ToList()

        ' Both ends of the number range are included; the 0 passed as the upper end below leaves
        ' it open, since a lower bound alone still finds both services.
        Dim lstRango = Numeros(oBuscar.BuscarTodos(cFechaVacia, cFechaVacia, "", "", oHoy.NumeroPresupuesto, oViejo.NumeroPresupuesto))
        Assert.Equal({oHoy.NumeroPresupuesto, oViejo.NumeroPresupuesto}, lstRango)
        ' The range from ten days ago to today leaves out the service dated 40 days back.
        Dim lstFecha = Numeros(oBuscar.BuscarTodos(Today.AddDays(-10), Today, "", "", oHoy.NumeroPresupuesto))
        Assert.Equal({oHoy.NumeroPresupuesto}, lstFecha)
        Dim lstObraSocial = Numeros(oBuscar.BuscarTodos(cFechaVacia, cFechaVacia, "", "", oHoy.NumeroPresupuesto, 0, 2))
        Assert.Equal({oViejo.NumeroPresupuesto}, lstObraSocial)

        Dim oEliminar As New clsServicio
        oEliminar.BuscarUno(oViejo.Codigo)
        Assert.True(oEliminar.EliminarLogica())
        Assert.Equal({oHoy.NumeroPresupuesto}, Numeros(oBuscar.BuscarTodos(cFechaVacia, cFechaVacia, "", "", oHoy.NumeroPresupuesto)))
        ' The argument after the obra social picks deleted rows: 1 returns only deleted rows, -1
        ' returns all rows, and leaving it out returns only active ones.
        Assert.Equal({oViejo.NumeroPresupuesto}, Numeros(oBuscar.BuscarTodos(cFechaVacia, cFechaVacia, "", "", oHoy.NumeroPresupuesto, 0, 0, 1)))
        Assert.Equal(2, oBuscar.BuscarTodos(cFechaVacia, cFechaVacia, "", "", oHoy.NumeroPresupuesto, 0, 0, -1).Count)
    End Sub

    <Fact>
    Public Sub ModificarActualizaElServicioYSusPersonas()
        Dim oGuardado = GuardarServicio("Ana")
        Dim oServicio As New clsServicio
        oServicio.BuscarUno(oGuardado.Codigo)
        oServicio.Localidad = "Localidad Modelo"
        oServicio.Extinto.Apellidos = "Sosa"
        oServicio.Impuestos = 210.25
        oServicio.Modificar()

        Dim oLeido As New clsServicio
        oLeido.BuscarUno(oGuardado.Codigo)
        Assert.Equal("Localidad Modelo", oLeido.Localidad)
        Assert.Equal("Sosa", oLeido.Extinto.Apellidos)
        Assert.Equal(210.25, oLeido.Impuestos)
        ' Modificar keeps the extinto's Codigo, so the persons are updated rather than created
        ' again.
        Assert.Equal(oGuardado.Extinto.Codigo, oLeido.Extinto.Codigo)

        ' La misma instancia que lo guardó sigue sirviendo para modificarlo.
        oGuardado.Localidad = "Otra Localidad"
        oGuardado.Modificar()
        oLeido.BuscarUno(oGuardado.Codigo)
        Assert.Equal("Otra Localidad", oLeido.Localidad)

        Dim oInexistente As New clsServicio With {.Codigo = -1}
        ' A Codigo with no row makes Modificar throw this message.
        Dim ex = Assert.Throws(Of Exception)(Sub() oInexistente.Modificar())
        Assert.Equal("El Número de Presupuesto a Modificar no se encuentra.", ex.Message)
    End Sub

End Class
