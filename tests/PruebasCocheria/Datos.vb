Imports MySql.Data.MySqlClient

''' <summary>
''' Registros de prueba guardados con las clases de datos, como lo hacen los formularios.
''' </summary>
Friend Module Datos

    ''' <summary>
    ''' Branch used for every test voucher; the PruebasFacturas labels write it as "0009", so
    ''' changing it means changing those labels too.
    ''' </summary>
    Public Const SUCURSAL_PRUEBA As Integer = 9

    ''' <summary>
    ''' Numbers the service with SugerirNumero before Guardar. An omitted date, which is Date's
    ''' default value, becomes Today, and an omitted second obra social stays 0.
    ''' </summary>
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

    ''' <summary>
    ''' Amounts are comma-decimal strings, like the form fields; Total 121 is 100 plus 21 percent
    ''' IVA. Numero is suggested only after the initializer has set Tipo, Serie and Sucursal.
    ''' </summary>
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

''' <summary>
''' Acciones sobre los controles que la prueba no puede pulsar con PerformClick.
''' </summary>
Friend Module Controles

    ''' <summary>
    ''' Invokes Control's protected On method by reflection, so "Click" runs OnClick(e); a name with
    ''' no such method makes GetMethod return Nothing and the call fail.
    ''' </summary>
    Public Sub Disparar(oControl As Control, strEvento As String, e As EventArgs)
        GetType(Control).GetMethod("On" & strEvento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oControl, {e})
    End Sub

    ''' <summary>
    ''' Espera hasta 60 segundos a que la cola PDF deje los archivos indicados en ~/PDF.
    ''' </summary>
    Public Function EsperarPdfs(intAntes As Integer, intNuevos As Integer) As String()
        Dim strCarpeta = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Re-reads the folder on each call, oldest write first, so Skip(intAntes) drops the
        ' earlier files; a missing folder counts as empty.
        Dim Pdfs = Function() If(IO.Directory.Exists(strCarpeta), IO.Directory.GetFiles(strCarpeta, "*.pdf").OrderBy(Function(a) IO.File.GetLastWriteTime(a)).ToArray(), New String() {})
        ' 120 tries of 500 ms make up the 60 seconds; on timeout it returns whatever exists, and
        ' the caller's assertion catches the shortfall.
        For i = 1 To 120
            If Pdfs().Length >= intAntes + intNuevos Then Exit For
            Threading.Thread.Sleep(500)
        Next
        ' Example: intAntes 3, intNuevos 1 and four files return only the newest one.
        Return Pdfs().Skip(intAntes).ToArray()
    End Function

    Public Function CantidadPdfs() As Integer
        Return EsperarPdfs(0, 0).Length
    End Function

    ''' <summary>
    ''' La x, en puntos, donde empieza el texto en el PDF, leída con pdftotext -bbox; -1 si no está.
    ''' </summary>
    Public Function PosicionX(strPdf As String, strTexto As String) As Double
        ' Needs pdftotext on the PATH; the trailing "-" sends its bbox output to standard output.
        Dim oProceso = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & strPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim oPalabras = Text.RegularExpressions.Regex.Matches(oProceso.StandardOutput.ReadToEnd(), "<word xMin=""([\d.]+)""[^>]*>([^<]*)</word>")
        Dim strBuscadas = strTexto.Split(" "c)
        ' Only consecutive exact matches count. Each start leaves room for the whole phrase, so 10
        ' words and a 2-word search try i from 0 to 8.
        For i = 0 To oPalabras.Count - strBuscadas.Length
            Dim intInicio = i
            If strBuscadas.Select(Function(p, j) oPalabras(intInicio + j).Groups(2).Value = p).All(Function(b) b) Then
                ' InvariantCulture reads the point decimal the same way under any current culture.
                Return Double.Parse(oPalabras(i).Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
            End If
        Next
        Return -1
    End Function

End Module
