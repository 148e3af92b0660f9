' Reads and writes rows of the config table, where each row holds a categoria, a nombre and a
' valor, and nombre is the lookup key. BuscarUno loads one row into the current instance and
' BuscarTodos returns every row as new instances. Guardar and Eliminar write the current instance
' back. All of them build SQL text, pass string values through TextoSql, and run it on the
' instance's own clsBaseMySql. MapearConfig is the one place that turns a DataRow into an object.
Imports MySql.Data.MySqlClient


Public Class clsConfig

#Region " PART. DECLARACION "

    Private oBase As New clsBaseMySql

    ' *** Nombres de las propiedades: 
    Private mCategoria As String
    Private mNombre As String
    Private mValor As String

#End Region


#Region " PART. PROPIEDADES "


    Public Property Categoria() As String
        Get
            Return mCategoria
        End Get
        Set(ByVal value As String)
            mCategoria = value
        End Set
    End Property


    Public Property Nombre() As String
        Get
            Return mNombre
        End Get
        Set(ByVal value As String)
            mNombre = value
        End Set
    End Property


    Public Property Valor() As String
        Get
            Return mValor
        End Get
        Set(ByVal value As String)
            mValor = value
        End Set
    End Property


#End Region

#Region " PART. MÉTODOS PRIVADOS DE LA CLASE "

    Private Sub Inicializar()

        mCategoria = ""
        mNombre = ""
        mValor = ""

    End Sub

    ''' <summary>
    ''' Escapes the value with MySqlHelper.EscapeString before it goes between single quotes.
    ''' Nothing becomes an empty string first, so a property that was never set yields '' instead of
    ''' failing.
    ''' </summary>
    Private Shared Function TextoSql(ByVal pTexto As String) As String

        Return MySqlHelper.EscapeString(If(pTexto, ""))

    End Function


#End Region

#Region " PART. MÉTODOS PUBLICOS DE LA CLASE "


    ''' <summary>
    ''' Succeeds only when exactly one row matches. With zero rows, or with more than one, the
    ''' fields are reset to empty strings and False is returned, so a caller never keeps values from
    ''' an earlier search.
    ''' </summary>
    Public Function BuscarUno(ByVal pNombre As String) As Boolean

        Dim strQuery As String
        Dim dtsDatos As DataSet

        strQuery = "select * from config where nombre = '" & TextoSql(pNombre) & "'"
        dtsDatos = oBase.EjecutarQuery(strQuery)

        If dtsDatos.Tables(0).Rows.Count = 1 Then

            Dim objConfig As clsConfig
            objConfig = MapearConfig(dtsDatos.Tables(0).Rows(0))

            Me.Valor = objConfig.Valor
            Me.Nombre = objConfig.Nombre
            Me.Categoria = objConfig.Categoria

            objConfig = Nothing
            Return True
        End If
        Me.Inicializar()
        Return False

    End Function


    Public Function BuscarTodos() As Generic.List(Of clsConfig)

        Dim oLista As New Generic.List(Of clsConfig)
        Dim dtsDatos As DataSet
        Dim drwDato As DataRow


        Dim strQuery As String = "select * from config "
        dtsDatos = oBase.EjecutarQuery(strQuery)

        For Each drwDato In dtsDatos.Tables(0).Rows
            Dim oObjetoBase As New clsConfig()
            oObjetoBase = MapearConfig(drwDato)
            oLista.Add(oObjetoBase)
            oObjetoBase = Nothing
        Next

        Return oLista

    End Function


    ''' <summary>
    ''' Copies the three named columns into a new instance through oBase.SacarNulo; any other column
    ''' returned by select * is ignored.
    ''' </summary>
    Private Function MapearConfig(ByVal pDataRow As DataRow) As clsConfig

        Dim objConfig As New clsConfig
        objConfig.Nombre = oBase.SacarNulo(pDataRow("nombre"))
        objConfig.Valor = oBase.SacarNulo(pDataRow("valor"))
        objConfig.Categoria = oBase.SacarNulo(pDataRow("categoria"))

        Return objConfig

    End Function


    ''' <summary>
    ''' Deletes by the current Nombre and returns True whatever number of rows was affected,
    ''' including none.
    ''' </summary>
    Public Function Eliminar() As Boolean

        Dim strQuery As String = "delete from config where nombre = '" & TextoSql(Me.Nombre) & "'"
        oBase.EjecutarNoQuery(strQuery)
        Return True

    End Function


    Public Function Guardar(Optional ByVal pAlta As Boolean = False)

        Dim strQuery As String
        Dim dtsDatos As DataSet

        ' With pAlta True, a duplicate check runs first and throws if any row already has this
        ' nombre. With pAlta False, an update runs instead.
        If pAlta Then
            'ALTA:
            strQuery = "select * from config where nombre = '" & TextoSql(Me.Nombre) & "'"
            dtsDatos = oBase.EjecutarQuery(strQuery)
            If dtsDatos.Tables(0).Rows.Count > 0 Then
                dtsDatos = Nothing
                Throw New Exception("Ya existe un Config con el Nombre indicado")
            End If
            strQuery = "insert into config(categoria,nombre,valor) " & _
                            "values ('" & TextoSql(Me.Categoria) & "','" & TextoSql(Me.Nombre) & "','" & TextoSql(Me.Valor) & "')"
        Else
            'MODIFICACION:
            strQuery = "update config set " & _
                       "valor = '" & TextoSql(Me.Valor) & "' " & _
                       "where nombre = '" & TextoSql(Me.Nombre) & "'"
        End If

        oBase.EjecutarNoQuery(strQuery)
        Return True

    End Function

#End Region

End Class
