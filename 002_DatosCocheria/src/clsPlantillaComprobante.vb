Imports MySql.Data.MySqlClient

''' <summary>
''' Each template row is tied to a health-insurance provider through CodObraSocial and to one
''' voucher of type "PL" through serie, sucursal and numero.
''' </summary>
Public Class clsPlantillaComprobante
    'Clase que contiene los métodos para conectarse con mysql
    Private oBase As clsBaseMySql
    Private mCodigo As Integer
    Private mCodObraSocial As Integer
    'Codigo de obra social
    Private mDescripcion As String
    'Descripcion de la plantilla
    Private mComprobante As clsComprobante
    'Objeto Comprobante auxiliar

    Public Sub New()
        Me.oBase = New clsBaseMySql
        Me.Inicializar()
    End Sub

    Public Property Codigo() As Integer
        Get
            Return mCodigo
        End Get
        Set(ByVal value As Integer)
            mCodigo = value
        End Set
    End Property

    Public Property CodObraSocial() As Integer
        Get
            Return mCodObraSocial
        End Get
        Set(ByVal value As Integer)
            mCodObraSocial = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return mDescripcion
        End Get
        Set(ByVal value As String)
            mDescripcion = value
        End Set
    End Property

    Public Property Comprobante() As clsComprobante
        'Comprobante auxiliar para guardar datos del comprobante
        Get
            Return mComprobante
        End Get
        Set(ByVal value As clsComprobante)
            mComprobante = value
        End Set
    End Property

    ''' <summary>
    ''' Codigo is left untouched, so after a failed lookup it keeps its earlier value.
    ''' </summary>
    Private Sub Inicializar()
        'Inicializa las variables
        Me.mComprobante = New clsComprobante
        ' Every template voucher is of type "PL"; saving, deleting and mapping all rely on
        ' this value.
        Me.mComprobante.Tipo = "PL"
        Me.mDescripcion = ""
        Me.mCodObraSocial = 0
    End Sub

    Private Function EscaparTexto(ByVal pTexto As String) As String
        'Escapa el texto para usarlo dentro de una consulta
        If String.IsNullOrEmpty(pTexto) Then Return pTexto
        Return MySqlHelper.EscapeString(pTexto)
    End Function

    ''' <summary>
    ''' The code and voucher number are computed before the insert is built, so the template row
    ''' and its voucher carry the same number. The voucher is saved first, then the template
    ''' row.
    ''' </summary>
    Public Sub Guardar()
        'Obtiene el siguiente numero de plantilla
        Me.Codigo = SugerirCodigoPlantilla()
        'Obtiene el siguiente numero de comprobante
        Me.mComprobante.Numero = Me.mComprobante.SugerirNumero
        'SQL
        'Inserta en la tabla de plantillascomprobantes
        Dim strInsert As String
        ' Tipo is always written as 'PL', while serie, sucursal and numero copy the voucher's
        ' values to link the two rows.
        strInsert = "insert into plantillascomprobantes(codigo, codObraSocial,descripcion,tipo,serie,sucursal,numero) VALUES (" & Me.Codigo & "," & Me.CodObraSocial & ",'" & EscaparTexto(Me.Descripcion) & "','PL','" & EscaparTexto(Me.mComprobante.Serie) & "','" & Me.mComprobante.Sucursal & "','" & Me.mComprobante.Numero & "')"
        'Guarda el comprobante con los mismos valores
        Me.mComprobante.Guardar()
        'Ejecuta el SQL
        Me.oBase.EjecutarNoQuery(strInsert)
    End Sub

    Public Sub Modificar()
        Dim strUpdate As String
        'SQL
        'Crea la consulta
        strUpdate = "update plantillascomprobantes set descripcion='" & EscaparTexto(Me.Descripcion) & "', codObraSocial = " & Me.CodObraSocial & " where codigo = " & Me.Codigo
        Me.mComprobante.Modificar()
        oBase.EjecutarNoQuery(strUpdate)
    End Sub

    ''' <summary>
    ''' The voucher is marked as deleted and the template row is removed for good. Any failure
    ''' reaches the caller as an exception, so this never returns False.
    ''' </summary>
    Public Function Eliminar() As Boolean
        'Liga la plantilla y su comprobante para luego borrarlos
        Try
            Me.Comprobante.Tipo = "PL"
            Me.Comprobante.EliminarLogica()
            Me.oBase.EjecutarNoQuery("delete from plantillascomprobantes where codigo=" & Me.Codigo)
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The next code is the highest code plus one, for example 7 becomes 8. Gaps left by
    ''' deletions are not reused.
    ''' </summary>
    Private Function SugerirCodigoPlantilla() As Integer
        Dim dsSugerir As DataSet
        'Obtiene el siguiente codigo
        dsSugerir = oBase.EjecutarQuery("select max(codigo) from plantillascomprobantes ")
        If dsSugerir.Tables(0).Rows.Count = 0 Then
            'Si no hay filas, el codigo es el primero
            SugerirCodigoPlantilla = 1
        Else
            'Si hay filas, el codigo es el siguiente al maximo
            If IsDBNull(dsSugerir.Tables(0).Rows(0)(0)) Then
                'Si no hay maximo, el codigo es el primero
                SugerirCodigoPlantilla = 1
            Else
                ' max() on an empty table gives one NULL row, which the branch above turns
                ' into 1.
                SugerirCodigoPlantilla = CInt(dsSugerir.Tables(0).Rows(0)(0)) + 1
            End If
        End If
    End Function

    ''' <summary>
    ''' A template counts as found only when exactly one row matches. Otherwise the fields are
    ''' reset and False is returned.
    ''' </summary>
    Public Function BuscarUno(ByVal pCodigo As Integer) As Boolean
        Dim strSql As String
        Dim dsBusqueda As DataSet
        Dim respuesta As clsPlantillaComprobante
        'SQL
        'Crea la consulta
        strSql = "select * from plantillascomprobantes where codigo = " & pCodigo
        'Hace la consulta
        dsBusqueda = oBase.EjecutarQuery(strSql)
        'Si hay una sola fila, se lee
        If dsBusqueda.Tables(0).Rows.Count = 1 Then
            'Mapea
            respuesta = Me.MapearPlantilla(dsBusqueda.Tables(0).Rows(0))
            Me.Codigo = respuesta.Codigo
            Me.Descripcion = respuesta.Descripcion
            Me.CodObraSocial = respuesta.CodObraSocial
            ' The voucher object built by the mapping is shared, not copied.
            Me.Comprobante = respuesta.Comprobante
            Return True
        Else
            'No hay filas
            Inicializar()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each row is mapped separately, and each mapping runs its own voucher lookup.
    ''' </summary>
    Public Function BuscarTodos() As List(Of clsPlantillaComprobante)
        Dim lisTodos As New List(Of clsPlantillaComprobante)
        Dim dsTodos As DataSet
        'SQL
        Dim strBuscarTodos As String
        strBuscarTodos = "select * from plantillascomprobantes "
        dsTodos = oBase.EjecutarQuery(strBuscarTodos)
        For Each drwFila As DataRow In dsTodos.Tables(0).Rows
            Dim unaPlantilla As New clsPlantillaComprobante
            'Mapea la plantilla con los datos
            unaPlantilla = MapearPlantilla(drwFila)
            'Agrega la plantilla a la colección
            lisTodos.Add(unaPlantilla)
            unaPlantilla = Nothing
        Next
        Return lisTodos
    End Function

    ''' <summary>
    ''' Builds and returns a new instance and leaves the current object unchanged.
    ''' </summary>
    Private Function MapearPlantilla(ByVal pDataRow As DataRow) As clsPlantillaComprobante
        Dim respuesta As New clsPlantillaComprobante
        'Nuevo comprobante
        Dim unComprobante As New clsComprobante
        With respuesta
            'Datos Generales
            .Codigo = Me.oBase.SacarNulo(pDataRow("codigo"))
            .Descripcion = Me.oBase.SacarNulo(pDataRow("descripcion"))
            .CodObraSocial = Me.oBase.SacarNulo(pDataRow("codobrasocial"))
            'Datos del comprobante asociado
            .Comprobante = unComprobante
            .Comprobante.Tipo = "PL"
            .Comprobante.Serie = Me.oBase.SacarNulo(pDataRow("serie"))
            .Comprobante.Sucursal = Me.oBase.SacarNulo(pDataRow("sucursal"))
            .Comprobante.Numero = Me.oBase.SacarNulo(pDataRow("numero"))
            ' Loads the rest of the voucher using its four key values.
            .Comprobante.BuscarUno(.Comprobante.Tipo, .Comprobante.Serie, CStr(.Comprobante.Sucursal), CStr(.Comprobante.Numero))
        End With
        Return respuesta
    End Function

End Class
