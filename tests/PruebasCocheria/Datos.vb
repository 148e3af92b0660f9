Imports MySql.Data.MySqlClient

''' <summary>
''' Registros de prueba guardados con las clases de datos, como lo hacen los formularios.
''' </summary>
Friend Module Datos

    Public Const SUCURSAL_PRUEBA As Integer = 9

    Public Function GuardarServicio(strExtinto As String, Optional datFecha As Date = Nothing, Optional intObraSocial2 As Integer = 0) As clsServicio
        Dim oServicio As New clsServicio
        With oServicio
            .NumeroPresupuesto = .SugerirNumero()
            .Fecha = If(datFecha = Nothing, Today, datFecha)
            .CodTomadoPor = 1
            .CodObraSocial1 = 1
            .CodObraSocial2 = intObraSocial2
            .CodCementerio = 1
            .Extinto.Nombres = strExtinto
            .Extinto.Apellidos = "Fernández"
            .Solicitante1.Nombres = "Rosa"
            .Solicitante2.Nombres = "Raúl"
            .Localidad = "Ciudad Ejemplo"
            .Importe = 1500.5
            .DocumentoFallecido = True
            .Guardar()
        End With
        Return oServicio
    End Function

    Public Function GuardarFactura(strSerie As String, Optional datFecha As Date = Nothing) As clsComprobante
        Dim oFactura As New clsComprobante With {.Tipo = "FA", .Serie = strSerie, .Sucursal = SUCURSAL_PRUEBA,
            .Fecha = If(datFecha = Nothing, Today, datFecha), .Senior = "Cliente Ejemplo", .Detalle1 = "Servicio",
            .Importe1 = "100,00", .PorcentajeIVA = "21", .Subtotal = "100,00", .Impuestos = "21,00", .Total = 121,
            .ResponsableInscripto = True, .Contado = True}
        oFactura.Numero = oFactura.SugerirNumero()
        oFactura.Guardar()
        Return oFactura
    End Function

    Public Function PuertoBase() As String
        Return New MySqlConnectionStringBuilder(clsBaseMySql.CadenaConexion()).Port.ToString()
    End Function

End Module
