' Keeps one printed voucher record as public fields and moves it between those fields, the MySQL
' table comprobantes and a preprinted paper form. BuscarUno, BuscarTodos and MapearComprobante
' read rows into instances, and Guardar and Modificar write them back with parameterised commands.
' Anular, Desanular, EliminarLogica and RecuperarLogica flip a single flag column by key. Each row
' is identified by tipo, serie, sucursal and numero together, and every statement that targets one
' row filters on all four. ImprimirFactura loads the margin corrections from configuration and
' then prints one page through ImprimirTexto, which places every field at a fixed centimetre
' position via CmAPuntos.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Partial Public Class clsComprobante
    ''' <summary>
    ''' Each instance owns its own database helper, so every clsComprobante created here, including
    ''' the temporary ones in Guardar and MapearComprobante, builds another clsBaseMySql.
    ''' </summary>
    Private oBase As New clsBaseMySql
    ''' <summary>
    ''' Tipo, Serie, Sucursal and Numero together form the key used in every WHERE clause here, and
    ''' Guardar refuses to insert a second row with the same four values.
    ''' </summary>
    Public Tipo As String
    Public Serie As String
    Public Sucursal As Integer
    Public Numero As Integer
    Public Anulada As Boolean
    Public Eliminada As Boolean
    Public Fecha As Date
    Public Senior As String
    Public Domicilio As String
    Public Localidad As String
    Public Cuit As String
    Public PorcentajeIVA As String
    Public Contado As Boolean
    Public CtaCte As Boolean
    Public RemitoNro As String
    Public ResponsableInscripto As Boolean
    Public Exento As Boolean
    Public ConsumidorFinal As Boolean
    Public Monotributo As Boolean
    Public NoResponsable As Boolean
    ''' <summary>
    ''' The thirteen Detalle fields pair by number with the thirteen Importe fields below: detailN
    ''' and importN are stored in matching columns and printed on the same form row, 1 cm apart per
    ''' row.
    ''' </summary>
    Public Detalle1 As String
    Public Detalle2 As String
    Public Detalle3 As String
    Public Detalle4 As String
    Public Detalle5 As String
    Public Detalle6 As String
    Public Detalle7 As String
    Public Detalle8 As String
    Public Detalle9 As String
    Public Detalle10 As String
    Public Detalle11 As String
    Public Detalle12 As String
    Public Detalle13 As String
    ''' <summary>
    ''' Amounts are kept as text and printed as stored; only Total is numeric, and it is the only
    ''' amount reformatted when printing.
    ''' </summary>
    Public Importe1 As String
    Public Importe2 As String
    Public Importe3 As String
    Public Importe4 As String
    Public Importe5 As String
    Public Importe6 As String
    Public Importe7 As String
    Public Importe8 As String
    Public Importe9 As String
    Public Importe10 As String
    Public Importe11 As String
    Public Importe12 As String
    Public Importe13 As String
    Public Subtotal As String
    Public Impuestos As String
    ''' <summary>
    ''' Single, filled by implicit conversion from the total column in MapearComprobante and sent as
    ''' a Decimal parameter on insert and update.
    ''' </summary>
    Public Total As Single


    ''' <summary>
    ''' Series "A" switches the print layout: it marks only the ResponsableInscripto box, moves the
    ''' Contado and CtaCte marks, and is the only case that prints Subtotal, Impuestos and
    ''' PorcentajeIVA.
    ''' </summary>
    Public ReadOnly Property EsTipo_A() As Boolean
        Get
            Return (Serie = "A")
        End Get
    End Property

    ''' <summary>
    ''' Turns a position in centimetres on the form into points for the page, adding the
    ''' configured correction first, so the correction is in centimetres too. For example, 11.3 with
    ''' CorreccionX = 0.2 gives (11.3 + 0.2) * 72 / 2.54 = 326 pt. Callers pass 0 for the second
    ''' argument, which converts to False and selects the Y correction.
    ''' </summary>
    Public Function CmAPuntos(ByVal cm As Single, Optional ByVal x As Boolean = True) As Single
        If x Then
            Return ((cm + CorreccionX) * 72 / 2.54)
        Else
            Return ((cm + CorreccionY) * 72 / 2.54)
        End If
    End Function

    ''' <summary>
    ''' Page offsets in centimetres added by CmAPuntos to every position. They start at 0 and are
    ''' overwritten only when ImprimirFactura finds the matching configuration key, so a missing key
    ''' keeps whatever value the instance already held.
    ''' </summary>
    Public CorreccionX As Single = 0
    Public CorreccionY As Single = 0
    ''' <summary>
    ''' Prints this instance's current field values as a single page on the named printer, or on the
    ''' default printer when the name is empty. Any failure, including a configuration value that
    ''' cannot convert to Single, is caught and shown in a message box rather than passed to the
    ''' caller.
    ''' </summary>
    Public Sub ImprimirFactura(ByVal strImpresora As String)
        Try
            Dim document As New Printing.PrintDocument
            Dim oConfig As New DatosCocheria.clsConfig

            ' The stored value has its dots replaced by commas before the implicit conversion to
            ' Single, which follows the current culture, so a value such as 0.2 becomes "0,2" for
            ' a culture whose decimal separator is a comma.
            If oConfig.BuscarUno("MARGENIMPRESIONX") Then
                CorreccionX = Replace(oConfig.Valor, ".", ",")
            End If
            If oConfig.BuscarUno("MARGENIMPRESIONY") Then
                CorreccionY = Replace(oConfig.Valor, ".", ",")
            End If

            ' The handler must be attached before Print, since Print raises PrintPage and
            ' ImprimirTexto does all the drawing from this instance's fields.
            AddHandler document.PrintPage, AddressOf ImprimirTexto
            If strImpresora <> "" Then
                document.PrinterSettings.PrinterName = strImpresora
            End If
            ' Portrait is forced so the centimetre positions in ImprimirTexto line up with the
            ' form as it is fed.
            document.DefaultPageSettings.Landscape = False
            document.Print()
        Catch ex As Exception
            MsgBox("clsFacturacion.ImprimirFactura: " & ex.ToString)
        End Try
    End Sub
#Region "Funciones y Métodos privados"

    ''' <summary>
    ''' Builds a fresh object from one comprobantes row, passing every column through
    ''' oBase.SacarNulo before the implicit conversion to the field's type. It leaves Me untouched;
    ''' BuscarUno copies the result into Me field by field.
    ''' </summary>
    Private Function MapearComprobante(ByVal pRow As DataRow) As clsComprobante
        Dim oComp As New clsComprobante
        With oComp
            .Tipo = oBase.SacarNulo(pRow("tipo"))
            .Serie = oBase.SacarNulo(pRow("serie"))
            .Sucursal = oBase.SacarNulo(pRow("sucursal"))
            .Numero = oBase.SacarNulo(pRow("numero"))
            .Fecha = oBase.SacarNulo(pRow("fecha"))
            .Senior = oBase.SacarNulo(pRow("senior"))
            .Domicilio = oBase.SacarNulo(pRow("domicilio"))
            .Localidad = oBase.SacarNulo(pRow("localidad"))
            .Cuit = oBase.SacarNulo(pRow("cuit"))
            .RemitoNro = oBase.SacarNulo(pRow("remitoNro"))
            .PorcentajeIVA = oBase.SacarNulo(pRow("porcentajeIVA"))
            ' Flag columns are compared with the text "1", matching the "1" and "0" strings that
            ' Guardar and Modificar write; any other value, such as "0", yields False.
            .Anulada = (oBase.SacarNulo(pRow("anulada")) = "1")
            ' The column is named eliminado while the field is Eliminada; the same column name is
            ' used by EliminarLogica, RecuperarLogica and the insert.
            .Eliminada = (oBase.SacarNulo(pRow("eliminado")) = "1")
            .Contado = (oBase.SacarNulo(pRow("contado")) = "1")
            .CtaCte = (oBase.SacarNulo(pRow("ctaCte")) = "1")
            .ResponsableInscripto = (oBase.SacarNulo(pRow("responsableInscripto")) = "1")
            .Exento = (oBase.SacarNulo(pRow("exento")) = "1")
            .ConsumidorFinal = (oBase.SacarNulo(pRow("consumidorFinal")) = "1")
            .Monotributo = (oBase.SacarNulo(pRow("monotributo")) = "1")
            .NoResponsable = (oBase.SacarNulo(pRow("noResponsable")) = "1")

            .Detalle1 = oBase.SacarNulo(pRow("detalle1"))
            .Detalle2 = oBase.SacarNulo(pRow("detalle2"))
            .Detalle3 = oBase.SacarNulo(pRow("detalle3"))
            .Detalle4 = oBase.SacarNulo(pRow("detalle4"))
            .Detalle5 = oBase.SacarNulo(pRow("detalle5"))
            .Detalle6 = oBase.SacarNulo(pRow("detalle6"))
            .Detalle7 = oBase.SacarNulo(pRow("detalle7"))
            .Detalle8 = oBase.SacarNulo(pRow("detalle8"))
            .Detalle9 = oBase.SacarNulo(pRow("detalle9"))
            .Detalle10 = oBase.SacarNulo(pRow("detalle10"))
            .Detalle11 = oBase.SacarNulo(pRow("detalle11"))
            .Detalle12 = oBase.SacarNulo(pRow("detalle12"))
            .Detalle13 = oBase.SacarNulo(pRow("detalle13"))

            .Importe1 = oBase.SacarNulo(pRow("importe1"))
            .Importe2 = oBase.SacarNulo(pRow("importe2"))
            .Importe3 = oBase.SacarNulo(pRow("importe3"))
            .Importe4 = oBase.SacarNulo(pRow("importe4"))
            .Importe5 = oBase.SacarNulo(pRow("importe5"))
            .Importe6 = oBase.SacarNulo(pRow("importe6"))
            .Importe7 = oBase.SacarNulo(pRow("importe7"))
            .Importe8 = oBase.SacarNulo(pRow("importe8"))
            .Importe9 = oBase.SacarNulo(pRow("importe9"))
            .Importe10 = oBase.SacarNulo(pRow("importe10"))
            .Importe11 = oBase.SacarNulo(pRow("importe11"))
            .Importe12 = oBase.SacarNulo(pRow("importe12"))
            .Importe13 = oBase.SacarNulo(pRow("importe13"))

            .Subtotal = oBase.SacarNulo(pRow("subtotal"))
            .Impuestos = oBase.SacarNulo(pRow("impuestos"))
            ' Total is the only amount converted to a number here, by implicit conversion to
            ' Single.
            .Total = oBase.SacarNulo(pRow("total"))
        End With
        Return oComp
    End Function

    ''' <summary>
    ''' Deja el comprobante vacío, como un Comprobante nuevo, cuando BuscarUno no lo encuentra.
    ''' </summary>
    Private Sub Initialize()
        Tipo = ""
        Serie = ""
        Sucursal = 0
        Numero = 0
        Anulada = False
        Eliminada = False
        Fecha = cFechaVacia()
        Senior = ""
        Domicilio = ""
        Localidad = ""
        Cuit = ""
        PorcentajeIVA = ""
        Contado = False
        CtaCte = False
        RemitoNro = ""
        ResponsableInscripto = False
        Exento = False
        ConsumidorFinal = False
        Monotributo = False
        NoResponsable = False
        Detalle1 = ""
        Detalle2 = ""
        Detalle3 = ""
        Detalle4 = ""
        Detalle5 = ""
        Detalle6 = ""
        Detalle7 = ""
        Detalle8 = ""
        Detalle9 = ""
        Detalle10 = ""
        Detalle11 = ""
        Detalle12 = ""
        Detalle13 = ""
        Importe1 = ""
        Importe2 = ""
        Importe3 = ""
        Importe4 = ""
        Importe5 = ""
        Importe6 = ""
        Importe7 = ""
        Importe8 = ""
        Importe9 = ""
        Importe10 = ""
        Importe11 = ""
        Importe12 = ""
        Importe13 = ""
        Subtotal = ""
        Impuestos = ""
        Total = 0
    End Sub
#End Region

#Region "Funciones y Métodos públicos"

    ''' <summary>
    ''' Returns every row matching the optional filters, mapped through MapearComprobante, with no
    ''' ordering clause. Empty tipo or serie and the cFechaVacia value for a date each skip that
    ''' filter. intAnulados -1, the default, ignores the anulada column, while intEliminados
    ''' defaults to 0 so deleted rows are hidden unless the caller passes 1 or -1.
    ''' </summary>
    Public Function BuscarTodos(ByVal strTipo As String, ByVal strSerie As String, ByVal datFechaDesde As Date, ByVal datFechaHasta As Date, Optional ByVal intAnulados As Integer = -1, Optional ByVal intEliminados As Integer = 0) As List(Of clsComprobante)
        Dim lstResultado As New List(Of clsComprobante)
        Dim cSQL As String = "select * from comprobantes "
        ' Left unassigned so that, with no filters, it stays empty and the query runs with no
        ' WHERE clause; concatenating onto it still works because VB treats Nothing as an empty
        ' string in &.
        Dim vWhere As String
        Dim oDB As DataSet
        If strTipo <> "" Then
            ' Each condition starts with " and " so they can be chained freely; the first one is
            ' cut off below.
            vWhere = vWhere & " and tipo='" & Escapar(strTipo) & "' "
        End If
        If strSerie <> "" Then
            vWhere = vWhere & " and serie ='" & Escapar(strSerie) & "' "
        End If
        If intAnulados <> -1 Then
            ' The flag value is compared as quoted text, the same form in which the flags are
            ' written.
            vWhere = vWhere & " and anulada = '" & intAnulados & "' "
        End If
        If intEliminados <> -1 Then
            vWhere = vWhere & " and eliminado = '" & intEliminados & "' "
        End If
        ' Both bounds are inclusive; dates are formatted with strFormatoFechaMySql before being
        ' placed in quotes.
        If datFechaDesde <> cFechaVacia() Then
            vWhere = vWhere & " and fecha >= '" & Format(datFechaDesde, strFormatoFechaMySql) & "' "
        End If
        If datFechaHasta <> cFechaVacia() Then
            vWhere = vWhere & " and fecha <= '" & Format(datFechaHasta, strFormatoFechaMySql) & "' "
        End If
        ' Mid from position 5 drops the leading " and" of the first condition: " and tipo='F' "
        ' becomes " tipo='F' ", giving "where  tipo='F' ".
        If vWhere <> "" Then
            vWhere = "where " & Mid(vWhere, 5)
        End If
        oDB = oBase.EjecutarQuery(cSQL & vWhere)
        ' Only the first table of the DataSet is read; an empty result gives an empty list, never
        ' Nothing.
        For Each oRow As DataRow In oDB.Tables(0).Rows
            lstResultado.Add(MapearComprobante(oRow))
        Next
        Return lstResultado
    End Function

    ''' <summary>
    ''' Soft delete: marks the row with eliminado '1' so BuscarTodos with its default intEliminados
    ''' of 0 stops returning it. It returns True whenever the update does not throw, whether or not
    ''' a row matched the key.
    ''' </summary>
    Public Function EliminarLogica() As Boolean
        Try
            Me.Eliminada = True
            ' Text key parts are escaped and quoted, while Sucursal and Numero are Integers and
            ' are concatenated as bare numbers.
            oBase.EjecutarNoQuery("update comprobantes set eliminado = '1' where tipo='" & Escapar(Tipo) & "' and serie = '" & Escapar(Serie) & "' and sucursal=" & Sucursal & " and numero = " & Numero)
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reverses EliminarLogica by writing eliminado '0' for the same four-part key, and it also
    ''' returns True whenever no exception is raised.
    ''' </summary>
    Public Function RecuperarLogica() As Boolean
        Try
            Me.Eliminada = False
            oBase.EjecutarNoQuery("update comprobantes set eliminado = '0' where tipo='" & Escapar(Tipo) & "' and serie = '" & Escapar(Serie) & "' and sucursal=" & Sucursal & " and numero = " & Numero)
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads the row with this key into Me and returns True; with no match it resets Me through
    ''' Initialize and returns False. All four arguments are strings, compared as quoted literals,
    ''' so integer callers such as Guardar are converted implicitly. If more than one row matches,
    ''' only the first is used.
    ''' </summary>
    Public Function BuscarUno(ByVal pTipo As String, ByVal pSerie As String, ByVal pSucursal As String, ByVal pNumero As String) As Boolean
        Dim oDB As DataSet = oBase.EjecutarQuery("select * from comprobantes where tipo = '" & Escapar(pTipo) & "' and serie ='" & Escapar(pSerie) & "' and sucursal ='" & Escapar(pSucursal) & "' and numero = '" & Escapar(pNumero) & "'")
        If oDB.Tables(0).Rows.Count > 0 Then
            Dim oItem As New clsComprobante
            oItem = MapearComprobante(oDB.Tables(0).Rows(0))
            ' Every data field is copied onto Me, but oBase, CorreccionX and CorreccionY are left
            ' as they were.
            With Me
                Me.Tipo = oItem.Tipo
                Me.Serie = oItem.Serie
                Me.Numero = oItem.Numero
                Me.Sucursal = oItem.Sucursal
                Me.Anulada = oItem.Anulada
                Me.Eliminada = oItem.Eliminada
                Me.Fecha = oItem.Fecha
                Me.Senior = oItem.Senior
                Me.Domicilio = oItem.Domicilio
                Me.Localidad = oItem.Localidad
                Me.Cuit = oItem.Cuit
                Me.PorcentajeIVA = oItem.PorcentajeIVA
                Me.Contado = oItem.Contado
                Me.CtaCte = oItem.CtaCte
                Me.RemitoNro = oItem.RemitoNro
                Me.ResponsableInscripto = oItem.ResponsableInscripto
                Me.Exento = oItem.Exento
                Me.ConsumidorFinal = oItem.ConsumidorFinal
                Me.Monotributo = oItem.Monotributo
                Me.NoResponsable = oItem.NoResponsable
                Me.Detalle1 = oItem.Detalle1
                Me.Detalle2 = oItem.Detalle2
                Me.Detalle3 = oItem.Detalle3
                Me.Detalle4 = oItem.Detalle4
                Me.Detalle5 = oItem.Detalle5
                Me.Detalle6 = oItem.Detalle6
                Me.Detalle7 = oItem.Detalle7
                Me.Detalle8 = oItem.Detalle8
                Me.Detalle9 = oItem.Detalle9
                Me.Detalle10 = oItem.Detalle10
                Me.Detalle11 = oItem.Detalle11
                Me.Detalle12 = oItem.Detalle12
                Me.Detalle13 = oItem.Detalle13
                Me.Importe1 = oItem.Importe1
                Me.Importe2 = oItem.Importe2
                Me.Importe3 = oItem.Importe3
                Me.Importe4 = oItem.Importe4
                Me.Importe5 = oItem.Importe5
                Me.Importe6 = oItem.Importe6
                Me.Importe7 = oItem.Importe7
                Me.Importe8 = oItem.Importe8
                Me.Importe9 = oItem.Importe9
                Me.Importe10 = oItem.Importe10
                Me.Importe11 = oItem.Importe11
                Me.Importe12 = oItem.Importe12
                Me.Importe13 = oItem.Importe13
                Me.Subtotal = oItem.Subtotal
                Me.Impuestos = oItem.Impuestos
                Me.Total = oItem.Total
            End With
            Return True
        Else
            ' Clearing on a miss means a failed lookup never leaves fields from an earlier record
            ' in place.
            Me.Initialize()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets Anulada in memory and writes anulada '1' for this key. Unlike the soft delete, this
    ''' flag is only filtered in BuscarTodos when the caller asks for it.
    ''' </summary>
    Public Sub Anular()
        Me.Anulada = True
        Dim strSql As String = "update comprobantes set anulada='1' where tipo='" & Escapar(Me.Tipo) & "' and serie = '" & Escapar(Me.Serie) & "' and sucursal=" & Me.Sucursal & " and numero = " & Me.Numero
        oBase.EjecutarNoQuery(strSql)
    End Sub

    ''' <summary>
    ''' Writes anulada '0' for the current key and clears the in-memory flag, undoing Anular.
    ''' </summary>
    Public Sub Desanular()
        Me.Anulada = False
        Dim strSql As String = "update comprobantes set anulada='0' where tipo='" & Escapar(Me.Tipo) & "' and serie = '" & Escapar(Me.Serie) & "' and sucursal=" & Me.Sucursal & " and numero = " & Me.Numero
        oBase.EjecutarNoQuery(strSql)
    End Sub

    ''' <summary>
    ''' Inserts this instance as a new row. It throws if a row with the same tipo, serie, sucursal
    ''' and numero already exists, so existing rows change only through Modificar or the flag
    ''' methods.
    ''' </summary>
    Public Sub Guardar()
        Dim cmdIngresar As MySqlCommand
        ' The existence check runs on a separate object because BuscarUno overwrites its own
        ' fields on a hit and clears them on a miss; calling it on Me would wipe the values about
        ' to be inserted.
        Dim oExistente As New clsComprobante
        If oExistente.BuscarUno(Me.Tipo, Me.Serie, Me.Sucursal, Me.Numero) Then
            Throw New System.Exception("Ya existe el Comprobante con el número indicado")
        End If
        With Me
            ' generarCampos leaves a trailing comma after detalle13 and importe13, which the
            ' literal "subtotal" that follows relies on. The column list and the VALUES list must
            ' keep the same order, 19 leading columns, 13 details, 13 amounts and then subtotal,
            ' impuestos, total, eliminado.
            Dim cSql As String = "insert into COMPROBANTES(tipo,serie,sucursal,numero,anulada,fecha,senior,domicilio,localidad,cuit,remitoNro," & _
            "porcentajeIVA,contado, ctaCte,responsableInscripto,exento,consumidorFinal, monotributo,noResponsable," & generarCampos("detalle") & generarCampos("importe") & "subtotal,impuestos,total,eliminado) " & "VALUES " & _
            "(@TIPO,@SERIE,@SUCURSAL,@NUMERO,@ANULADA,@FECHA,@SENIOR,@DOMICILIO,@LOCALIDAD,@CUIT,@REMITONRO,@PROCENTAJEIVA,@CONTADO,@CTACTE,@RESPONSABLEINSCRIPTO," & _
            "@EXENTO,@CONSUMIDORFINAL,@MONOTRIBUTO,@NORESPONSABLE," & generarCampos("@DETALLE") & generarCampos("@IMPORTE") & "@SUBTOTAL,@IMPUESTOS,@TOTAL,@ELIMINADO)"
            ' The connection comes from oBase.Conectar; this method neither opens nor closes it
            ' explicitly.
            cmdIngresar = New MySqlCommand(cSql, oBase.Conectar)

            cmdIngresar.Parameters.Add("@TIPO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@SERIE", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@SUCURSAL", MySqlDbType.Int32) '//int
            cmdIngresar.Parameters.Add("@NUMERO", MySqlDbType.Int32) '//int
            cmdIngresar.Parameters.Add("@ANULADA", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@FECHA", MySqlDbType.Date)
            cmdIngresar.Parameters.Add("@SENIOR", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@DOMICILIO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@LOCALIDAD", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CUIT", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@REMITONRO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@PROCENTAJEIVA", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CONTADO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CTACTE", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@RESPONSABLEINSCRIPTO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@EXENTO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CONSUMIDORFINAL", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@MONOTRIBUTO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@NORESPONSABLE", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@ELIMINADO", MySqlDbType.VarChar)

            ' Adds @DETALLE1..@DETALLE13 and @IMPORTE1..@IMPORTE13 as VarChar, the names used in
            ' the VALUES list built by generarCampos("@DETALLE") and generarCampos("@IMPORTE").
            generarParametros("@DETALLE", cmdIngresar)
            generarParametros("@IMPORTE", cmdIngresar)

            cmdIngresar.Parameters.Add("@SUBTOTAL", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@IMPUESTOS", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@TOTAL", MySql.Data.MySqlClient.MySqlDbType.Decimal)

            ' Parameters are matched by name, so the order of assignment need not follow the order
            ' of the SQL text.
            cmdIngresar.Parameters("@TIPO").Value = .Tipo
            cmdIngresar.Parameters("@SERIE").Value = .Serie
            cmdIngresar.Parameters("@SUCURSAL").Value = .Sucursal
            cmdIngresar.Parameters("@NUMERO").Value = .Numero
            ' Booleans are stored as the strings "1" and "0", the form MapearComprobante reads
            ' back.
            cmdIngresar.Parameters("@ANULADA").Value = IIf(.Anulada, "1", "0")
            cmdIngresar.Parameters("@FECHA").Value = .Fecha
            cmdIngresar.Parameters("@SENIOR").Value = .Senior
            cmdIngresar.Parameters("@DOMICILIO").Value = .Domicilio
            cmdIngresar.Parameters("@LOCALIDAD").Value = .Localidad
            cmdIngresar.Parameters("@CUIT").Value = .Cuit
            cmdIngresar.Parameters("@REMITONRO").Value = .RemitoNro
            cmdIngresar.Parameters("@PROCENTAJEIVA").Value = .PorcentajeIVA
            cmdIngresar.Parameters("@CONTADO").Value = IIf(.Contado, "1", "0")
            cmdIngresar.Parameters("@CTACTE").Value = IIf(.CtaCte, "1", "0")
            cmdIngresar.Parameters("@RESPONSABLEINSCRIPTO").Value = IIf(.ResponsableInscripto, "1", "0")
            cmdIngresar.Parameters("@EXENTO").Value = IIf(.Exento, "1", "0")
            cmdIngresar.Parameters("@CONSUMIDORFINAL").Value = IIf(.ConsumidorFinal, "1", "0")
            cmdIngresar.Parameters("@MONOTRIBUTO").Value = IIf(.Monotributo, "1", "0")
            cmdIngresar.Parameters("@NORESPONSABLE").Value = IIf(.NoResponsable, "1", "0")

            cmdIngresar.Parameters("@DETALLE1").Value = .Detalle1
            cmdIngresar.Parameters("@DETALLE2").Value = .Detalle2
            cmdIngresar.Parameters("@DETALLE3").Value = .Detalle3
            cmdIngresar.Parameters("@DETALLE4").Value = .Detalle4
            cmdIngresar.Parameters("@DETALLE5").Value = .Detalle5
            cmdIngresar.Parameters("@DETALLE6").Value = .Detalle6
            cmdIngresar.Parameters("@DETALLE7").Value = .Detalle7
            cmdIngresar.Parameters("@DETALLE8").Value = .Detalle8
            cmdIngresar.Parameters("@DETALLE9").Value = .Detalle9
            cmdIngresar.Parameters("@DETALLE10").Value = .Detalle10
            cmdIngresar.Parameters("@DETALLE11").Value = .Detalle11
            cmdIngresar.Parameters("@DETALLE12").Value = .Detalle12
            cmdIngresar.Parameters("@DETALLE13").Value = .Detalle13

            cmdIngresar.Parameters("@IMPORTE1").Value = .Importe1
            cmdIngresar.Parameters("@IMPORTE2").Value = .Importe2
            cmdIngresar.Parameters("@IMPORTE3").Value = .Importe3
            cmdIngresar.Parameters("@IMPORTE4").Value = .Importe4
            cmdIngresar.Parameters("@IMPORTE5").Value = .Importe5
            cmdIngresar.Parameters("@IMPORTE6").Value = .Importe6
            cmdIngresar.Parameters("@IMPORTE7").Value = .Importe7
            cmdIngresar.Parameters("@IMPORTE8").Value = .Importe8
            cmdIngresar.Parameters("@IMPORTE9").Value = .Importe9
            cmdIngresar.Parameters("@IMPORTE10").Value = .Importe10
            cmdIngresar.Parameters("@IMPORTE11").Value = .Importe11
            cmdIngresar.Parameters("@IMPORTE12").Value = .Importe12
            cmdIngresar.Parameters("@IMPORTE13").Value = .Importe13

            cmdIngresar.Parameters("@SUBTOTAL").Value = .Subtotal
            cmdIngresar.Parameters("@IMPUESTOS").Value = .Impuestos
            cmdIngresar.Parameters("@TOTAL").Value = .Total
            ' The deletion flag is written from the current field, so a new row can be inserted
            ' already marked as deleted if Eliminada is True.
            cmdIngresar.Parameters("@ELIMINADO").Value = IIf(.Eliminada, "1", "0")
            ' A duplicate key that slips past the check above, or any database error, propagates
            ' to the caller, since this method has no Try block.
            cmdIngresar.ExecuteNonQuery()
        End With
    End Sub

    ''' <summary>
    ''' Rewrites every data column of the row whose four-part key matches Me. The key columns,
    ''' anulada and eliminado are not in the SET list, so those change only through Guardar or the
    ''' flag methods. If no row has this key, the update simply affects nothing and raises no error.
    ''' </summary>
    Public Sub Modificar()
        Dim cmdIngresar As MySqlCommand
        With Me
            ' generarCamposParametrosUpdate produces
            ' "detalle1=@DETALLE1,...,detalle13=@DETALLE13," and likewise for importe; the
            ' trailing comma is consumed by "subtotal=@SUBTOTAL," that follows.
            Dim cSql As String = "update comprobantes set " & _
            "fecha=@FECHA," & _
            "senior = @SENIOR ," & _
            "domicilio=@DOMICILIO," & _
            "localidad=@LOCALIDAD," & _
            "cuit=@CUIT," & _
            "remitoNro=@REMITONRO, " & _
            "porcentajeIVA=@PORCENTAJEIVA ," & _
            "contado=@CONTADO," & _
            "ctaCte=@CTACTE," & _
            "responsableInscripto=@RESPONSABLEINSCRIPTO," & _
            "exento=@EXENTO," & _
            "consumidorFinal=@CONSUMIDORFINAL, " & _
            "monotributo=@MONOTRIBUTO," & _
            "noResponsable=@NORESPONSABLE, " & _
            generarCamposParametrosUpdate("detalle") & generarCamposParametrosUpdate("importe") & _
            "subtotal=@SUBTOTAL," & _
            "impuestos=@IMPUESTOS," & _
            "total=@TOTAL " & _
            " where tipo=@TIPO and serie=@SERIE and sucursal=@SUCURSAL and numero=@NUMERO "
            ' Same connection source as Guardar; the parameter names here must match the
            ' upper-case ones produced by generarCamposParametrosUpdate.
            cmdIngresar = New MySqlCommand(cSql, oBase.Conectar)

            cmdIngresar.Parameters.Add("@FECHA", MySqlDbType.Date)
            cmdIngresar.Parameters.Add("@SENIOR", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@DOMICILIO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@LOCALIDAD", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CUIT", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@REMITONRO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@PORCENTAJEIVA", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CONTADO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CTACTE", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@RESPONSABLEINSCRIPTO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@EXENTO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@CONSUMIDORFINAL", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@MONOTRIBUTO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@NORESPONSABLE", MySqlDbType.VarChar)
            generarParametros("@DETALLE", cmdIngresar)
            generarParametros("@IMPORTE", cmdIngresar)
            cmdIngresar.Parameters.Add("@SUBTOTAL", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@IMPUESTOS", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@TOTAL", MySql.Data.MySqlClient.MySqlDbType.Decimal)
            ' The four key parameters feed only the WHERE clause and are declared after the SET
            ' values; order does not matter because binding is by name.
            cmdIngresar.Parameters.Add("@TIPO", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@SERIE", MySqlDbType.VarChar)
            cmdIngresar.Parameters.Add("@SUCURSAL", MySqlDbType.Int32) '//int
            cmdIngresar.Parameters.Add("@NUMERO", MySqlDbType.Int32) '//int

            cmdIngresar.Parameters("@TIPO").Value = .Tipo
            cmdIngresar.Parameters("@SERIE").Value = .Serie
            cmdIngresar.Parameters("@SUCURSAL").Value = .Sucursal
            cmdIngresar.Parameters("@NUMERO").Value = .Numero
            cmdIngresar.Parameters("@FECHA").Value = .Fecha
            cmdIngresar.Parameters("@SENIOR").Value = .Senior
            cmdIngresar.Parameters("@DOMICILIO").Value = .Domicilio
            cmdIngresar.Parameters("@LOCALIDAD").Value = .Localidad
            cmdIngresar.Parameters("@CUIT").Value = .Cuit
            cmdIngresar.Parameters("@REMITONRO").Value = .RemitoNro
            cmdIngresar.Parameters("@PORCENTAJEIVA").Value = .PorcentajeIVA
            cmdIngresar.Parameters("@CONTADO").Value = IIf(.Contado, "1", "0")
            cmdIngresar.Parameters("@CTACTE").Value = IIf(.CtaCte, "1", "0")
            cmdIngresar.Parameters("@RESPONSABLEINSCRIPTO").Value = IIf(.ResponsableInscripto, "1", "0")
            cmdIngresar.Parameters("@EXENTO").Value = IIf(.Exento, "1", "0")
            cmdIngresar.Parameters("@CONSUMIDORFINAL").Value = IIf(.ConsumidorFinal, "1", "0")
            cmdIngresar.Parameters("@MONOTRIBUTO").Value = IIf(.Monotributo, "1", "0")
            cmdIngresar.Parameters("@NORESPONSABLE").Value = IIf(.NoResponsable, "1", "0")

            cmdIngresar.Parameters("@DETALLE1").Value = .Detalle1
            cmdIngresar.Parameters("@DETALLE2").Value = .Detalle2
            cmdIngresar.Parameters("@DETALLE3").Value = .Detalle3
            cmdIngresar.Parameters("@DETALLE4").Value = .Detalle4
            cmdIngresar.Parameters("@DETALLE5").Value = .Detalle5
            cmdIngresar.Parameters("@DETALLE6").Value = .Detalle6
            cmdIngresar.Parameters("@DETALLE7").Value = .Detalle7
            cmdIngresar.Parameters("@DETALLE8").Value = .Detalle8
            cmdIngresar.Parameters("@DETALLE9").Value = .Detalle9
            cmdIngresar.Parameters("@DETALLE10").Value = .Detalle10
            cmdIngresar.Parameters("@DETALLE11").Value = .Detalle11
            cmdIngresar.Parameters("@DETALLE12").Value = .Detalle12
            cmdIngresar.Parameters("@DETALLE13").Value = .Detalle13

            cmdIngresar.Parameters("@IMPORTE1").Value = .Importe1
            cmdIngresar.Parameters("@IMPORTE2").Value = .Importe2
            cmdIngresar.Parameters("@IMPORTE3").Value = .Importe3
            cmdIngresar.Parameters("@IMPORTE4").Value = .Importe4
            cmdIngresar.Parameters("@IMPORTE5").Value = .Importe5
            cmdIngresar.Parameters("@IMPORTE6").Value = .Importe6
            cmdIngresar.Parameters("@IMPORTE7").Value = .Importe7
            cmdIngresar.Parameters("@IMPORTE8").Value = .Importe8
            cmdIngresar.Parameters("@IMPORTE9").Value = .Importe9
            cmdIngresar.Parameters("@IMPORTE10").Value = .Importe10
            cmdIngresar.Parameters("@IMPORTE11").Value = .Importe11
            cmdIngresar.Parameters("@IMPORTE12").Value = .Importe12
            cmdIngresar.Parameters("@IMPORTE13").Value = .Importe13

            cmdIngresar.Parameters("@SUBTOTAL").Value = .Subtotal
            cmdIngresar.Parameters("@IMPUESTOS").Value = .Impuestos
            cmdIngresar.Parameters("@TOTAL").Value = .Total
            cmdIngresar.ExecuteNonQuery()
        End With
    End Sub

    ''' <summary>
    ''' Proposes the next number as the highest existing numero plus one for the current Tipo, Serie
    ''' and Sucursal, counting deleted and voided rows too. With numbers up to 57 it returns 58.
    ''' Nothing is reserved, so two callers can get the same number and the second Guardar will then
    ''' throw.
    ''' </summary>
    Public Function SugerirNumero() As Integer
        Dim oDB As DataSet = oBase.EjecutarQuery("select max(numero) from comprobantes where tipo = '" & Escapar(Me.Tipo) & "' and serie='" & Escapar(Me.Serie) & "' and sucursal = " & Me.Sucursal)
        ' MAX without GROUP BY still returns one row, with NULL when no rows match, so that NULL
        ' check below is the one that handles an empty series.
        If oDB.Tables(0).Rows.Count = 0 Then
            Return 1
        Else
            If IsDBNull(oDB.Tables(0).Rows(0).Item(0)) Then
                Return 1
            Else
                ' CInt converts the aggregate, whatever numeric type the driver returns, before
                ' adding one.
                Return (CInt(oDB.Tables(0).Rows(0).Item(0)) + 1)
            End If
        End If
    End Function

#End Region


#Region "Métodos auxiliares"
    ''' <summary>
    ''' Produces "prefix1,prefix2,...,prefix13," with a trailing comma; used with column names and
    ''' with parameter names, so the count 13 must match the Detalle and Importe fields.
    ''' </summary>
    Private Function generarCampos(ByVal strCadena As String) As String
        Dim strCampos As String = ""
        For i As Integer = 1 To 13
            strCampos = strCampos & strCadena & i & ","
        Next
        Return strCampos
    End Function

    ''' <summary>
    ''' Adds prefix1..prefix13 as VarChar parameters to the given command and returns the same
    ''' command, which the callers ignore because the command is changed in place.
    ''' </summary>
    Private Function generarParametros(ByVal strNombreParametro As String, ByVal oCommnad As MySqlCommand) As MySqlCommand
        For i As Integer = 1 To 13
            oCommnad.Parameters.Add(strNombreParametro & i, MySqlDbType.VarChar)
        Next
        Return oCommnad
    End Function

    Private Function generarCamposParametrosUpdate(ByVal strNombreParametro As String) As String
        Dim strCampos As String = ""
        For i As Integer = 1 To 13
            strCampos = strCampos & strNombreParametro & i & "=@" & UCase(strNombreParametro) & i & ","
        Next
        Return strCampos
    End Function

    ''' <summary>
    ''' Turns Nothing into an empty string before MySqlHelper.EscapeString, which escapes characters
    ''' such as quotes for use inside a quoted SQL literal; values built with it are always placed
    ''' between single quotes.
    ''' </summary>
    Private Function Escapar(ByVal strValor As String) As String
        If strValor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(strValor)
    End Function
#End Region

#Region "Métodos locales auxiliares"
    ''' <summary>
    ''' PrintPage handler attached by ImprimirFactura: draws the current fields at fixed centimetre
    ''' positions on a preprinted form and reports a single page. Every X goes through CmAPuntos
    ''' with the default argument and every Y with 0, so both margin corrections shift the whole
    ''' layout.
    ''' </summary>
    Private Sub ImprimirTexto(ByVal sender As Object, ByVal ePrint As System.Drawing.Printing.PrintPageEventArgs)
        ' Utilizar el punto como unidad.
        ePrint.Graphics.PageUnit = GraphicsUnit.Point

        ' The two fonts are created per page and disposed at the end; the black brush is a shared
        ' system brush and is not disposed.
        Dim fuente As New Font("Arial", 10.3, FontStyle.Regular)
        Dim fontDetalle As New Font("Arial", 10, FontStyle.Regular)
        Dim pincel As Brush = Brushes.Black
        Dim grafico As Graphics = ePrint.Graphics
        'Coordenadas : datos
        Dim FechaY As Single = 5.4
        Dim TotalY As Single = 25.8
        Dim detalleX As Single = 1.5
        Dim importeX As Single = 16.5

        ' Shared by the non-A client category marks and the CUIT, so moving it shifts all of them
        ' together.
        Dim posInscriptoExentoY As Single = 8.3
        With grafico
            ' Day and month are drawn as plain numbers with no leading zero, so the 5th prints as
            ' "5", not "05".
            .DrawString(Fecha.Day, fuente, pincel, CmAPuntos(11.3), CmAPuntos(FechaY, 0)) 'Día
            .DrawString(Fecha.Month, fuente, pincel, CmAPuntos(12.4), CmAPuntos(FechaY, 0)) 'Mes
            ' Mid from position 3 keeps the last two digits of the year: 2024 becomes "24".
            .DrawString(Mid(Fecha.Year, 3), fuente, pincel, CmAPuntos(13.5), CmAPuntos(FechaY, 0)) 'Año
            .DrawString(Senior, fuente, pincel, CmAPuntos(3), CmAPuntos(6.6, 0)) 'Senior
            .DrawString(Domicilio, fontDetalle, pincel, CmAPuntos(3.7), CmAPuntos(7.4, 0)) 'Domicilio
            .DrawString(Localidad, fontDetalle, pincel, CmAPuntos(13.3), CmAPuntos(7.4, 0)) 'Localidad
            ' Series A marks only the registered taxpayer box, 0.1 cm lower than the row used for
            ' the other categories; an unset flag draws an empty string, leaving the box blank.
            If EsTipo_A Then
                .DrawString(IIf(ResponsableInscripto, "X", ""), fuente, pincel, CmAPuntos(6), CmAPuntos(8.4, 0))
            Else
                .DrawString(IIf(Exento, "X", ""), fuente, pincel, CmAPuntos(4.2), CmAPuntos(posInscriptoExentoY, 0))
                .DrawString(IIf(Monotributo, "X", ""), fuente, pincel, CmAPuntos(9.2), CmAPuntos(posInscriptoExentoY, 0))
                .DrawString(IIf(NoResponsable, "X", ""), fuente, pincel, CmAPuntos(11.4), CmAPuntos(posInscriptoExentoY, 0))
                .DrawString(IIf(ConsumidorFinal, "X", ""), fuente, pincel, CmAPuntos(6.6), CmAPuntos(posInscriptoExentoY, 0))
            End If
            ' The CUIT is drawn on every invoice, at the same height as the category marks.
            .DrawString(Cuit, fuente, pincel, CmAPuntos(14), CmAPuntos(posInscriptoExentoY, 0))
            .DrawString(RemitoNro, fuente, pincel, CmAPuntos(14.5), CmAPuntos(9.3, 0)) 'Remito
            ' The payment-type marks sit at different places on the two forms: 7.8 and 10.4 cm at
            ' 9.3 cm down for series A, 8.3 and 11.5 cm at 9.2 cm otherwise.
            If EsTipo_A Then
                .DrawString(IIf(Contado, "X", ""), fuente, pincel, CmAPuntos(7.8), CmAPuntos(9.3, 0))
                .DrawString(IIf(CtaCte, "X", ""), fuente, pincel, CmAPuntos(10.4), CmAPuntos(9.3, 0))
            Else
                .DrawString(IIf(Contado, "X", ""), fuente, pincel, CmAPuntos(8.3), CmAPuntos(9.2, 0))
                .DrawString(IIf(CtaCte, "X", ""), fuente, pincel, CmAPuntos(11.5), CmAPuntos(9.2, 0))


            End If


            ' DETALLE
            .DrawString(Detalle1, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(11.0, 0))
            ' Detail lines step 1 cm down per row; for example, row 1 at 11 cm with CorreccionY 0
            ' lands at 11 * 72 / 2.54 ≈ 311.8 pt.
            .DrawString(Detalle2, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(12, 0))
            .DrawString(Detalle3, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(13, 0))
            .DrawString(Detalle4, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(14, 0))
            .DrawString(Detalle5, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(15, 0))
            .DrawString(Detalle6, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(16, 0))
            .DrawString(Detalle7, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(17, 0))
            .DrawString(Detalle8, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(18, 0))
            .DrawString(Detalle9, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(19, 0))
            .DrawString(Detalle10, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(20, 0))
            .DrawString(Detalle11, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(21, 0))
            .DrawString(Detalle12, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(22, 0))
            .DrawString(Detalle13, fuente, pincel, CmAPuntos(detalleX), CmAPuntos(23, 0))
            ' IMPORTES
            .DrawString(Importe1, fuente, pincel, CmAPuntos(importeX), CmAPuntos(11, 0))
            ' Amounts share the rows of their detail lines and start at 16.5 cm, the same X as the
            ' total.
            .DrawString(Importe2, fuente, pincel, CmAPuntos(importeX), CmAPuntos(12, 0))
            .DrawString(Importe3, fuente, pincel, CmAPuntos(importeX), CmAPuntos(13, 0))
            .DrawString(Importe4, fuente, pincel, CmAPuntos(importeX), CmAPuntos(14, 0))
            .DrawString(Importe5, fuente, pincel, CmAPuntos(importeX), CmAPuntos(15, 0))
            .DrawString(Importe6, fuente, pincel, CmAPuntos(importeX), CmAPuntos(16, 0))
            .DrawString(Importe7, fuente, pincel, CmAPuntos(importeX), CmAPuntos(17, 0))
            .DrawString(Importe8, fuente, pincel, CmAPuntos(importeX), CmAPuntos(18, 0))
            .DrawString(Importe9, fuente, pincel, CmAPuntos(importeX), CmAPuntos(19, 0))
            .DrawString(Importe10, fuente, pincel, CmAPuntos(importeX), CmAPuntos(20, 0))
            .DrawString(Importe11, fuente, pincel, CmAPuntos(importeX), CmAPuntos(21, 0))
            .DrawString(Importe12, fuente, pincel, CmAPuntos(importeX), CmAPuntos(22, 0))
            .DrawString(Importe13, fuente, pincel, CmAPuntos(importeX), CmAPuntos(23, 0))
            ' Subtotal, taxes and the VAT percentage appear only on series A; other series print
            ' only the total.
            If EsTipo_A Then
                .DrawString(Subtotal, fuente, pincel, CmAPuntos(1.8), CmAPuntos(TotalY, 0))
                .DrawString(Impuestos, fuente, pincel, CmAPuntos(5.2), CmAPuntos(TotalY, 0))
                .DrawString(PorcentajeIVA, fuente, pincel, CmAPuntos(13.1), CmAPuntos(TotalY, 0))
            End If


            ' Total is the only value reformatted, always with two decimals, so 1234.5 prints with
            ' ".50" or ",50" depending on the current culture.
            .DrawString(FormatNumber(Total, 2), fuente, pincel, CmAPuntos(16.5), CmAPuntos(TotalY, 0))
            ' Only one page is ever produced; any text beyond the form's 13 rows has no place to
            ' go.
            ePrint.HasMorePages = False
        End With
        ' The fonts are disposed after drawing because a new pair is created on every call.
        fuente.Dispose()
        fontDetalle.Dispose()
    End Sub
#End Region


End Class
