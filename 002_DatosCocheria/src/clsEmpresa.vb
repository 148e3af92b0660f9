' Represents rows of the empresas table, whose identi column splits the table into kinds. An
' instance is bound to "OS", "CE" or "FU" when it is built, and every query filters on that value.
' BuscarTodos and BuscarUno read only rows whose fechaBajaLogica equals the empty date, and
' MapearEmpresa turns each row into a new instance of the same kind.
Imports MySql.Data.MySqlClient

Public Class clsEmpresa

#Region " PART. DECLARACION "

    Private oBase As New clsBaseMySql

    Private mCodigo As Integer
    Private mRazonSocial As String
    Private mDomicilio As String
    Private mIdenti As String
    ''' <summary>
    ''' The queries match only rows where this equals cFechaVacia, which is 1 January 1900.
    ''' </summary>
    Private mFechaBajaLogica As Date

#End Region

#Region " PART. CONSTRUCTOR & DESTRUCTOR "

    ''' <summary>
    ''' Any other code throws, with the rejected value in the message. Identi cannot change
    ''' afterwards: it has no setter and Inicializar leaves it alone.
    ''' </summary>
    Public Sub New(ByVal pIdenti As String)

        If pIdenti <> "OS" And pIdenti <> "CE" And pIdenti <> "FU" Then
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

    Public Property Codigo() As Integer
        Get
            Return mCodigo
        End Get
        Set(ByVal Value As Integer)
            mCodigo = Value
        End Set
    End Property

    Public Property RazonSocial() As String
        Get
            Return mRazonSocial
        End Get
        Set(ByVal Value As String)
            mRazonSocial = Value
        End Set
    End Property

    Public Property Domicilio() As String
        Get
            Return mDomicilio
        End Get
        Set(ByVal Value As String)
            mDomicilio = Value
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

    Public Function BuscarTodos() As Generic.List(Of clsEmpresa)
        Dim oLista As New Generic.List(Of clsEmpresa)
        Dim dtsDatos As DataSet
        Dim strQuery As String

        ' With Identi "OS", the filter becomes identi = 'OS' and fechaBajaLogica = '1900-01-01',
        ' because cFechaVacia is formatted with strFormatoFechaMySql.
        strQuery = "select * from empresas " & _
                   "where identi = '" & Me.Identi & "' " & _
                   "and fechaBajaLogica = '" & Format(clsFuncionesCocheria.cFechaVacia, clsFuncionesCocheria.strFormatoFechaMySql) & "'"

        dtsDatos = oBase.EjecutarQuery(strQuery)
        Dim drwDato As DataRow

        For Each drwDato In dtsDatos.Tables(0).Rows
            Dim oObjetoBase As New clsEmpresa(mIdenti)
            oObjetoBase = MapearEmpresa(drwDato)
            oLista.Add(oObjetoBase)
            oObjetoBase = Nothing
        Next

        Return oLista

    End Function


    ''' <summary>
    ''' pCodigo is an Integer and goes into the SQL unquoted. Exactly one match fills this instance;
    ''' any other count resets the fields and returns False.
    ''' </summary>
    Public Function BuscarUno(ByVal pCodigo As Integer) As Boolean

        Dim dtsDatos As DataSet
        Dim strQuery As String = "select * from empresas " & _
                                 "where identi='" & Me.Identi & _
                                 "' and codigo = " & pCodigo & _
                                 " and fechaBajaLogica = '" & Format(clsFuncionesCocheria.cFechaVacia, clsFuncionesCocheria.strFormatoFechaMySql) & "'"


        dtsDatos = oBase.EjecutarQuery(strQuery)
        If dtsDatos.Tables(0).Rows.Count = 1 Then
            Dim oEmpresa As clsEmpresa = MapearEmpresa(dtsDatos.Tables(0).Rows(0))
            Me.Codigo = oEmpresa.Codigo
            Me.Domicilio = oEmpresa.Domicilio
            Me.RazonSocial = oEmpresa.RazonSocial
            Me.FechaBajaLogica = oEmpresa.FechaBajaLogica
            Return True
        End If
        Me.Inicializar()
        Return False

    End Function

#Region " MÉTODOS PRIVADOS DE LA CLASE "

    ''' <summary>
    ''' Identi comes from this instance, not from the row. Each column passes through SacarNulo and
    ''' is then converted implicitly to the property type.
    ''' </summary>
    Private Function MapearEmpresa(ByVal pDataRow As DataRow) As clsEmpresa
        Dim oEmpresa As New clsEmpresa(mIdenti)
        With oEmpresa
            .Codigo = oBase.SacarNulo(pDataRow("codigo"))
            .RazonSocial = oBase.SacarNulo(pDataRow("razonSocial"))
            .Domicilio = oBase.SacarNulo(pDataRow("domicilio"))
            .FechaBajaLogica = oBase.SacarNulo(pDataRow("fechaBajaLogica"))
        End With
        Return oEmpresa
    End Function

    ''' <summary>
    ''' Resets the data fields but not mIdenti, so the instance keeps its kind after a failed
    ''' search.
    ''' </summary>
    Private Sub Inicializar()

        mCodigo = 0
        mDomicilio = ""
        mRazonSocial = ""
        mFechaBajaLogica = clsFuncionesCocheria.cFechaVacia

    End Sub

#End Region

End Class
