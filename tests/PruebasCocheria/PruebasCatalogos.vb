''' <summary>
''' Checks the catalogue classes against the test database: clsConfig insert, update, listing and
''' delete; listings of people, companies and entities split by identi code; logical deletion of a
''' person; and the connection test class. Several expectations rest on rows already in the
''' database, such as four employees and the document types DNI, LE, LC and Pasaporte, so those rows
''' must be present and unchanged. The config name is random so that reruns never hit the duplicate
''' check.
''' </summary>
Public Class PruebasCatalogos

    <Fact>
    Public Sub ConfigSeAgregaCambiaYEliminaYRechazaElNombreRepetido()
        Dim strNombre = "PRUEBA_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim oConfig As New clsConfig With {.Categoria = "PRUEBAS", .Nombre = strNombre, .Valor = "uno"}
        ' Guardar(True) inserts; a second insert with the same Nombre must throw the duplicate
        ' message.
        oConfig.Guardar(True)
        Dim ex = Assert.Throws(Of Exception)(Sub() oConfig.Guardar(True))
        Assert.Equal("Ya existe un Config con el Nombre indicado", ex.Message)

        oConfig.Valor = "dos"
        oConfig.Categoria = "OTRA"
        ' Guardar() without True updates by Nombre. The reads show that Valor changed while
        ' Categoria stayed "PRUEBAS", so this path leaves Categoria alone.
        oConfig.Guardar()
        Dim oLeida As New clsConfig
        Assert.True(oLeida.BuscarUno(strNombre))
        Assert.Equal("dos", oLeida.Valor)
        Assert.Equal("PRUEBAS", oLeida.Categoria)
        Assert.Contains(oLeida.BuscarTodos(), Function(c) c.Nombre = strNombre)

        oConfig.Eliminar()
        Assert.False(oLeida.BuscarUno(strNombre))
        ' A failed lookup also clears the fields, setting Valor back to empty.
        Assert.Equal("", oLeida.Valor)
    End Sub

    <Fact>
    Public Sub PersonasEmpresasYEntidadesSeListanPorIdenti()
        Dim oEmpleado As New clsEmpleado
        Assert.Equal({"Ana"}, oEmpleado.BuscarTodosAdministrativos().Select(Function(p) p.Nombres))
        Assert.Equal({"Juan"}, oEmpleado.BuscarTodosFurgon().Select(Function(p) p.Nombres))
        Assert.Equal({"Juan"}, oEmpleado.BuscarTodosFunebre().Select(Function(p) p.Nombres))
        Assert.Equal({"Luis"}, oEmpleado.BuscarTodosPorta().Select(Function(p) p.Nombres))
        Assert.Equal({"Luis", "Marta"}, oEmpleado.BuscarTodosRemis().Select(Function(p) p.Nombres))
        Assert.Equal(4, oEmpleado.BuscarTodos().Count)
        Assert.True(oEmpleado.BuscarUno(2))
        Assert.Equal("Pérez, Juan", oEmpleado.NombreCompleto)
        ' Code 2 is the employee Juan, yet clsFamiliar does not find it, so each lookup stays
        ' within its own kind.
        Assert.False(New clsFamiliar().BuscarUno(2))

        Assert.Equal({"Obra Social Provincial", "Obra Social Nacional"}, New clsObraSocial().BuscarTodos().Select(Function(e) e.RazonSocial))
        Assert.Equal({"Cementerio Municipal"}, New clsCementerio().BuscarTodos().Select(Function(e) e.RazonSocial))
        Dim oFuneraria As New clsFuneraria
        Assert.True(oFuneraria.BuscarUno(1))
        Assert.Equal("Calle Ejemplo 100", oFuneraria.Domicilio)
        Assert.False(New clsCementerio().BuscarUno(2))

        Assert.Equal({"DNI", "LE", "LC", "Pasaporte"}, New clsTipoDocumento().BuscarTodos().Select(Function(e) e.Descricpcion))
        Assert.Equal(4, New clsParentesco().BuscarTodos().Count)
        Dim oAtaud As New clsTipoAtaud
        Assert.True(oAtaud.BuscarUno(2))
        Assert.True(oAtaud.ConMetalica)
        ' Unknown identi codes are rejected at construction: "XX" for entities and "EM" for
        ' companies.
        Assert.Throws(Of Exception)(Function() New clsEntidad("XX"))
        Assert.Throws(Of Exception)(Function() New clsEmpresa("EM"))
    End Sub

    <Fact>
    Public Sub PersonaEliminadaNoSeEncuentraNiSeModifica()
        Dim oFamiliar As New clsFamiliar With {.Nombres = "Elsa", .Apellidos = "Vega", .EsChoferRemis = True}
        oFamiliar.Guardar()
        Dim oLeido As New clsFamiliar
        Assert.True(oLeido.BuscarUno(oFamiliar.Codigo))
        Assert.Equal("Vega, Elsa", oLeido.NombreCompleto)
        Assert.True(oLeido.EsChoferRemis)
        oLeido.EliminarLogica()
        Assert.False(New clsFamiliar().BuscarUno(oFamiliar.Codigo))
        Assert.Throws(Of Exception)(Sub() oFamiliar.Modificar())
    End Sub

    <Fact>
    Public Sub PruebaConectCuentaLasFilasDeTabla()
        Dim intFilas = New clsBaseMySql().EjecutarQuery("select count(*) from tabla").Tables(0).Rows(0)(0)
        Assert.Equal(CInt(intFilas), New clsPruebaConect().BuscarUno("Server = 127.0.0.1;", PuertoBase()))
        ' Port 1 must fail; any exception type is accepted.
        Assert.ThrowsAny(Of Exception)(Function() New clsPruebaConect().BuscarUno("Server = 127.0.0.1;", "1"))
    End Sub

End Class
