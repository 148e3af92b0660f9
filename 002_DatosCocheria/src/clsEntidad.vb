' Represents rows of the entidades table, where identi separates the kinds. The constructor
' accepts only "TA", "TD" or "PA", and every query filters on that value plus a fechaBajaLogica
' equal to the empty date. BuscarUno fills the current instance from a single match, while
' BuscarTodos returns new instances; both go through MapearEntidad, which also turns the three
' flag columns into Booleans. Inicializar gives the empty state used at construction and after a
' failed search.
Imports MySql.Data.MySqlClient

Public Class clsEntidad

#Region " PART. DECLARACION "

    Private oBase As clsBaseMySql

    Private mIdenti As String
    ''' <summary>
    ''' Kept as a String even though BuscarUno takes an Integer code; the row value is converted
    ''' implicitly when mapped.
    ''' </summary>
    Private mCodigo As String 'clave CODIGO.
    ''' <summary>
    ''' Filled from the descripcion column; the property keeps the Descricpcion spelling.
    ''' </summary>
    Private mDescricpcion As String
    Private mConMetalica As Boolean
    Private mPersonaFisica As Boolean
    Private mPersonaJuridica As Boolean
    Private mCodProveedor As Integer 'clave CODPROVEEDOR.
    ''' <summary>
    ''' For any row the queries return, this equals cFechaVacia, since both searches filter on that
    ''' date.
    ''' </summary>
    Private mFechaBajaLogica As Date

#End Region

#Region " PART. CONSTRUCTOR & DESTRUCTOR "

    ''' <summary>
    ''' Any other identi throws an exception that names it. oBase has no initializer and is created
    ''' only in this branch, so every query depends on the constructor having completed.
    ''' </summary>
    Public Sub New(ByVal pIdenti As String)

        If pIdenti <> "TA" And pIdenti <> "TD" And pIdenti <> "PA" Then
            Throw New Exception("El Parametro Identi no es reconocido(" & pIdenti & ")")
        Else
            Me.Inicializar()
            mIdenti = pIdenti
            oBase = New clsBaseMySql
        End If

    End Sub

#End Region

#Region " PART. PROPIEDADES "

    Public ReadOnly Property Identi() As String
        Get
            Return mIdenti
        End Get
    End Property

    Public Property Codigo() As String
        Get
            Return mCodigo
        End Get

        Set(ByVal pCodigo As String)
            mCodigo = pCodigo
        End Set
    End Property

    Public Property Descricpcion() As String

        Get
            Return mDescricpcion
        End Get

        Set(ByVal pDescricpcion As String)
            mDescricpcion = pDescricpcion
        End Set
    End Property

    Public Property ConMetalica() As Boolean
        Get
            Return mConMetalica
        End Get

        Set(ByVal pConMetalica As Boolean)
            mConMetalica = pConMetalica
        End Set
    End Property

    Public Property PersonaFisica() As Boolean
        Get
            Return mPersonaFisica
        End Get

        Set(ByVal pPersonaFisica As Boolean)
            mPersonaFisica = pPersonaFisica
        End Set
    End Property

    Public Property PersonaJuridica() As Boolean
        Get
            Return mPersonaJuridica
        End Get

        Set(ByVal pPersonaJuridica As Boolean)
            mPersonaJuridica = pPersonaJuridica
        End Set
    End Property

    Public Property CodProveedor() As Integer
        Get
            Return mCodProveedor
        End Get
        Set(ByVal Value As Integer)
            mCodProveedor = Value
        End Set
    End Property


    Public Property FechaBajaLogica() As Date
        Get
            Return mFechaBajaLogica
        End Get
        Set(ByVal Value As Date)
            mFechaBajaLogica = Value
        End Set
    End Property

#End Region

#Region " PART. MÉTODOS PRIVADOS DE LA CLASE "
    Private Sub Inicializar()

        mCodigo = ""
        mDescricpcion = ""
        mConMetalica = False
        mPersonaFisica = False
        mPersonaJuridica = False
        mCodProveedor = 0
        ' cFechaVacia is 1 January 1900, the same value the queries compare against.
        mFechaBajaLogica = clsFuncionesCocheria.cFechaVacia

    End Sub

#End Region

#Region " PART. MÉTODOS PUBLICOS DE LA CLASE "

    ''' <summary>
    ''' With Identi "PA" and pCodigo 3, the query ends identi='PA' and codigo = 3 and
    ''' fechaBajaLogica = '1900-01-01'. Anything but exactly one row resets the fields and returns
    ''' False.
    ''' </summary>
    Public Function BuscarUno(ByVal pCodigo As Integer) As Boolean

        Dim dtsDatos As DataSet
        Dim strQuery As String = "select * from entidades " & _
                                 "where identi='" & Me.Identi & _
                                 "' and codigo = " & pCodigo & _
                                 " and fechaBajaLogica = '" & Format(clsFuncionesCocheria.cFechaVacia, clsFuncionesCocheria.strFormatoFechaMySql) & "'"

        dtsDatos = oBase.EjecutarQuery(strQuery)
        If dtsDatos.Tables(0).Rows.Count = 1 Then
            Dim oEntidad As clsEntidad = MapearEntidad(dtsDatos.Tables(0).Rows(0))
            Me.Codigo = oEntidad.Codigo
            Me.Descricpcion = oEntidad.Descricpcion
            Me.CodProveedor = oEntidad.CodProveedor
            Me.ConMetalica = oEntidad.ConMetalica
            Me.PersonaFisica = oEntidad.PersonaFisica
            Me.PersonaJuridica = oEntidad.PersonaJuridica
            Me.FechaBajaLogica = oEntidad.FechaBajaLogica
            Return True
        End If
        Me.Inicializar()
        Return False

    End Function


    ''' <summary>
    ''' Returns an empty list when no row of this kind has the empty fechaBajaLogica.
    ''' </summary>
    Public Function BuscarTodos() As Generic.List(Of clsEntidad)
        Dim oLista As New Generic.List(Of clsEntidad)
        Dim dtsDatos As DataSet
        Dim strQuery As String

        strQuery = "select * from entidades " & _
                   "where identi = '" & Me.Identi & "' " & _
                   "and fechaBajaLogica = '" & Format(clsFuncionesCocheria.cFechaVacia, clsFuncionesCocheria.strFormatoFechaMySql) & "'"

        dtsDatos = oBase.EjecutarQuery(strQuery)
        Dim drwDato As DataRow

        For Each drwDato In dtsDatos.Tables(0).Rows
            Dim oObjetoBase As New clsEntidad(mIdenti)
            oObjetoBase = MapearEntidad(drwDato)
            oLista.Add(oObjetoBase)
            oObjetoBase = Nothing
        Next

        Return oLista

    End Function

#End Region

#Region " PART. MÉTODOS PRIVADOS DE LA CLASE "

    ''' <summary>
    ''' The new instance takes Identi from this one, not from the row. A flag column becomes True
    ''' only when its value equals 1; 0 or any other number gives False.
    ''' </summary>
    Private Function MapearEntidad(ByVal pDataRow As DataRow) As clsEntidad
        Dim oEntidad As New clsEntidad(Me.Identi)
        oEntidad.Codigo = oBase.SacarNulo(pDataRow("codigo"))
        oEntidad.Descricpcion = oBase.SacarNulo(pDataRow("descripcion"))
        oEntidad.CodProveedor = oBase.SacarNulo(pDataRow("codProveedor"))
        oEntidad.ConMetalica = IIf(oBase.SacarNulo(pDataRow("conMetalica")) = 1, True, False)
        oEntidad.PersonaFisica = IIf(oBase.SacarNulo(pDataRow("personaFisica")) = 1, True, False)
        oEntidad.PersonaJuridica = IIf(oBase.SacarNulo(pDataRow("personaJuridica")) = 1, True, False)
        oEntidad.FechaBajaLogica = oBase.SacarNulo(pDataRow("fechaBajaLogica"))
        Return oEntidad
    End Function

#End Region

End Class
