' Holds one row of the personas table in memory and reads and writes it through clsBaseMySql, with
' every query scoped to the Identi code fixed at construction. Searches select on identi plus
' fechaBajaLogica equal to cFechaVacia, so only rows not yet logically deleted come back, and
' MapearPersona turns each DataRow into a new clsPersona. BuscarUno copies the mapped values into
' the current instance, while the BuscarTodos methods return new instances in a list. Guardar
' inserts a row and takes the generated Codigo. Modificar updates by identi and Codigo after
' checking the row is active, and EliminarLogica stamps a date in fechaBajaLogica instead of
' deleting.
Option Strict On
Option Explicit On
Public Class clsPersona
    ''' <summary>
    ''' Each instance creates its own clsBaseMySql in the constructor and runs every query and
    ''' command of the class through it; instances built by MapearPersona get their own.
    ''' </summary>
    Private oBase As clsBaseMySql
    ''' <summary>
    ''' One of EX, EM or FA, checked in the constructor and never changed afterwards; it is the
    ''' identi filter of every select, update and insert, and Inicializar leaves it alone.
    ''' </summary>
    Private mIdenti As String
    ''' <summary>
    ''' Generated by the database: 0 until Guardar reads LastInsertedId or BuscarUno loads a row,
    ''' and it is the key Modificar and EliminarLogica match on together with Identi.
    ''' </summary>
    Private mCodigo As Integer
    Private mCodigoServicio As Integer
    Private mNombres As String
    Private mApellidos As String
    Private mTipoDoc As Integer
    Private mNumeroDoc As String
    Private mDomicilio As String
    Private mTelefonoFijo As String
    Private mTelefonoParticular As String
    Private mCodigoFuneraria As Integer

    ''' <summary>
    ''' Role flags, stored as 1 or 0; each one has its own BuscarTodos method filtering on it, and
    ''' the flags are independent, so one person can appear in several of those lists.
    ''' </summary>
    Private mEsAdministrativo As Boolean
    Private mEsChoferFurgon As Boolean
    Private mEsChoferFunebre As Boolean
    Private mEsChoferPorta As Boolean
    Private mEsChoferRemis As Boolean

    ''' <summary>
    ''' cFechaVacia here marks an active row; EliminarLogica replaces it with the deletion date, and
    ''' rows holding any other value are skipped by every search.
    ''' </summary>
    Private mFechaBajaLogica As Date

    ''' <summary>
    ''' Validates the code before anything else, so an unknown value such as ZZ raises an exception
    ''' before oBase is created.
    ''' </summary>
    Public Sub New(ByVal pIdenti As String)
        If pIdenti <> "EX" And pIdenti <> "EM" And pIdenti <> "FA" Then
            Throw New Exception("El Parametro Identi no es reconocido(" & pIdenti & ")")
        End If
        ' Defaults are set first; mIdenti is assigned afterwards because Inicializar does not
        ' cover it.
        Inicializar()
        Me.mIdenti = pIdenti
        oBase = New clsBaseMySql()
    End Sub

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
    Public Property CodigoServicio() As Integer
        Get
            Return mCodigoServicio
        End Get
        Set(ByVal Value As Integer)
            mCodigoServicio = Value
        End Set
    End Property
    Public Property TipoDoc() As Integer
        Get
            Return mTipoDoc
        End Get
        Set(ByVal Value As Integer)
            mTipoDoc = Value
        End Set
    End Property
    Public Property NumeroDoc() As String
        Get
            Return mNumeroDoc
        End Get
        Set(ByVal Value As String)
            mNumeroDoc = Value
        End Set
    End Property

    Public Property Nombres() As String
        Get
            Return mNombres
        End Get
        Set(ByVal Value As String)
            mNombres = Value
        End Set
    End Property

    Public Property Apellidos() As String
        Get
            Return mApellidos
        End Get
        Set(ByVal Value As String)
            mApellidos = Value
        End Set
    End Property

    ''' <summary>
    ''' Surname first with a comma when a surname exists: Apellidos X and Nombres Y give "X, Y";
    ''' with Apellidos empty only "Y" is returned. Nombres is not checked, so Apellidos X with empty
    ''' Nombres gives "X, ".
    ''' </summary>
    Public ReadOnly Property NombreCompleto() As String
        Get
            If mApellidos <> "" Then
                Return mApellidos & ", " & mNombres
            Else
                Return mNombres
            End If
        End Get
    End Property


    Public Property Domicilio() As String
        Get
            Return mDomicilio
        End Get
        Set(ByVal Value As String)
            mDomicilio = Value
        End Set
    End Property

    Public Property TelefonoFijo() As String
        Get
            Return mTelefonoFijo
        End Get
        Set(ByVal Value As String)
            mTelefonoFijo = Value
        End Set
    End Property

    Public Property TelefonoParticular() As String
        Get
            Return mTelefonoParticular
        End Get
        Set(ByVal Value As String)
            mTelefonoParticular = Value
        End Set
    End Property

    Public Property CodigoFuneraria() As Integer
        Get
            Return mCodigoFuneraria
        End Get
        Set(ByVal Value As Integer)
            mCodigoFuneraria = Value
        End Set
    End Property

    Public Property EsAdministrativo() As Boolean
        Get
            Return mEsAdministrativo
        End Get
        Set(ByVal Value As Boolean)
            mEsAdministrativo = Value
        End Set
    End Property

    Public Property EsChoferFurgon() As Boolean
        Get
            Return mEsChoferFurgon
        End Get
        Set(ByVal Value As Boolean)
            mEsChoferFurgon = Value
        End Set
    End Property

    Public Property EsChoferFunebre() As Boolean
        Get
            Return mEsChoferFunebre
        End Get
        Set(ByVal Value As Boolean)
            mEsChoferFunebre = Value
        End Set
    End Property

    Public Property EsChoferPorta() As Boolean
        Get
            Return mEsChoferPorta
        End Get
        Set(ByVal Value As Boolean)
            mEsChoferPorta = Value
        End Set
    End Property

    Public Property EsChoferRemis() As Boolean
        Get
            Return mEsChoferRemis
        End Get
        Set(ByVal Value As Boolean)
            mEsChoferRemis = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays cFechaVacia for active persons; Guardar ignores this value and always inserts
    ''' cFechaVacia, and Modificar does not write it.
    ''' </summary>
    Public Property FechaBajaLogica() As Date
        Get
            Return mFechaBajaLogica
        End Get
        Set(ByVal Value As Date)
            mFechaBajaLogica = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets every field except mIdenti and oBase to zero, empty strings, False and cFechaVacia;
    ''' the constructor and a failed BuscarUno both rely on it, so a new field needs a line here to
    ''' be cleared after a failed search.
    ''' </summary>
    Private Sub Inicializar()
        mCodigo = 0
        mCodigoServicio = 0
        mTipoDoc = 0
        mNumeroDoc = ""
        mNombres = ""
        mApellidos = ""
        mDomicilio = ""
        mTelefonoFijo = ""
        mTelefonoParticular = ""
        mCodigoFuneraria = 0
        mEsAdministrativo = False
        mEsChoferFurgon = False
        mEsChoferFunebre = False
        mEsChoferPorta = False
        mEsChoferRemis = False
        mFechaBajaLogica = cFechaVacia
    End Sub

    ''' <summary>
    ''' Loads the active person with the given Codigo and the current Identi into this instance and
    ''' returns True; anything other than exactly one matching row clears the instance through
    ''' Inicializar and returns False, so after a miss Codigo reads 0.
    ''' </summary>
    Public Function BuscarUno(ByVal pCodigo As Integer) As Boolean
        Dim ds As DataSet
        Dim oPersona As clsPersona
        ' Only rows whose fechaBajaLogica equals cFechaVacia, formatted with strFormatoFechaMySql,
        ' qualify, so a logically deleted person is reported as not found.
        Dim strQuery As String = "select * from personas where identi='" & Identi & "' and codigo = " & pCodigo & " and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"


        ds = oBase.EjecutarQuery(strQuery)
        If ds.Tables(0).Rows.Count = 1 Then
            ' MapearPersona builds a separate instance whose values are copied field by field into
            ' Me, so a field added to the class must also be added to this list or it keeps its
            ' previous value after a search.
            oPersona = MapearPersona(ds.Tables(0).Rows(0))
            Me.Codigo = oPersona.Codigo
            Me.TipoDoc = oPersona.TipoDoc
            Me.NumeroDoc = oPersona.NumeroDoc
            Me.CodigoServicio = oPersona.CodigoServicio
            Me.Nombres = oPersona.Nombres
            Me.Apellidos = oPersona.Apellidos
            Me.Domicilio = oPersona.Domicilio
            Me.TelefonoFijo = oPersona.TelefonoFijo
            Me.TelefonoParticular = oPersona.TelefonoParticular
            Me.CodigoFuneraria = oPersona.CodigoFuneraria
            Me.EsAdministrativo = oPersona.EsAdministrativo
            Me.EsChoferFunebre = oPersona.EsChoferFunebre
            Me.EsChoferFurgon = oPersona.EsChoferFurgon
            Me.EsChoferPorta = oPersona.EsChoferPorta
            Me.EsChoferRemis = oPersona.EsChoferRemis
            Me.FechaBajaLogica = oPersona.FechaBajaLogica
            Return True
        Else
            Inicializar()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns every active person of this Identi with esAdministrativo set, each as a new
    ''' instance, or an empty list when none match; the current instance's fields are not changed.
    ''' </summary>
    Public Function BuscarTodosAdministrativos() As List(Of clsPersona)
        Dim listadoPersonas As New List(Of clsPersona)
        Dim ds As DataSet
        Dim ofilaPersona As DataRow
        Dim oPersona As clsPersona

        ' strQueryAUX is the same Identi plus active-row filter used by BuscarTodos; only the flag
        ' condition appended next differs between these list methods.
        Dim strQueryAUX As String = "select * from personas where identi = '" & Identi & "' and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"
        Dim strQueryPrincipal As String = strQueryAUX & " and esAdministrativo = 1"

        ds = oBase.EjecutarQuery(strQueryPrincipal)
        For Each ofilaPersona In ds.Tables(0).Rows
            oPersona = New clsPersona(mIdenti)
            ' MapearPersona returns a fresh instance, and that is what goes into the list.
            oPersona = MapearPersona(ofilaPersona)
            listadoPersonas.Add(oPersona)
            oPersona = Nothing
        Next
        Return listadoPersonas
    End Function

    ''' <summary>
    ''' Same as BuscarTodosAdministrativos but filtering on esChoferFurgon.
    ''' </summary>
    Public Function BuscarTodosFurgon() As List(Of clsPersona)
        Dim listadoPersonas As New List(Of clsPersona)
        Dim ds As DataSet
        Dim ofilaPersona As DataRow
        Dim oPersona As clsPersona

        Dim strQueryAUX As String = "select * from personas where identi = '" & Identi & "' and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"
        Dim strQueryPrincipal As String = strQueryAUX & " and esChoferFurgon = 1"

        ds = oBase.EjecutarQuery(strQueryPrincipal)
        For Each ofilaPersona In ds.Tables(0).Rows
            oPersona = New clsPersona(mIdenti)
            oPersona = MapearPersona(ofilaPersona)
            listadoPersonas.Add(oPersona)
            oPersona = Nothing
        Next
        Return listadoPersonas
    End Function

    ''' <summary>
    ''' Same as BuscarTodosAdministrativos but filtering on esChoferFunebre.
    ''' </summary>
    Public Function BuscarTodosFunebre() As List(Of clsPersona)
        Dim listadoPersonas As New List(Of clsPersona)
        Dim ds As DataSet
        Dim ofilaPersona As DataRow
        Dim oPersona As clsPersona

        Dim strQueryAUX As String = "select * from personas where identi = '" & Identi & "' and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"
        Dim strQueryPrincipal As String = strQueryAUX & " and esChoferFunebre = 1"

        ds = oBase.EjecutarQuery(strQueryPrincipal)
        For Each ofilaPersona In ds.Tables(0).Rows
            oPersona = New clsPersona(mIdenti)
            oPersona = MapearPersona(ofilaPersona)
            listadoPersonas.Add(oPersona)
            oPersona = Nothing
        Next
        Return listadoPersonas
    End Function

    ''' <summary>
    ''' Same as BuscarTodosAdministrativos but filtering on esChoferPorta.
    ''' </summary>
    Public Function BuscarTodosPorta() As List(Of clsPersona)
        Dim listadoPersonas As New List(Of clsPersona)
        Dim ds As DataSet
        Dim ofilaPersona As DataRow
        Dim oPersona As clsPersona

        Dim strQueryAUX As String = "select * from personas where identi = '" & Identi & "' and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"
        Dim strQueryPrincipal As String = strQueryAUX & " and esChoferPorta = 1"

        ds = oBase.EjecutarQuery(strQueryPrincipal)
        For Each ofilaPersona In ds.Tables(0).Rows
            oPersona = New clsPersona(mIdenti)
            oPersona = MapearPersona(ofilaPersona)
            listadoPersonas.Add(oPersona)
            oPersona = Nothing
        Next
        Return listadoPersonas
    End Function

    ''' <summary>
    ''' Same as BuscarTodosAdministrativos but filtering on esChoferRemis.
    ''' </summary>
    Public Function BuscarTodosRemis() As List(Of clsPersona)
        Dim listadoPersonas As New List(Of clsPersona)
        Dim ds As DataSet
        Dim ofilaPersona As DataRow
        Dim oPersona As clsPersona

        Dim strQueryAUX As String = "select * from personas where identi = '" & Identi & "' and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"
        Dim strQueryPrincipal As String = strQueryAUX & " and esChoferRemis = 1"

        ds = oBase.EjecutarQuery(strQueryPrincipal)
        For Each ofilaPersona In ds.Tables(0).Rows
            oPersona = New clsPersona(mIdenti)
            oPersona = MapearPersona(ofilaPersona)
            listadoPersonas.Add(oPersona)
            oPersona = Nothing
        Next
        Return listadoPersonas
    End Function

    ''' <summary>
    ''' Returns all active persons of this Identi whatever their role flags, in the order the
    ''' database returns them, since the query has no order by.
    ''' </summary>
    Public Function BuscarTodos() As List(Of clsPersona)
        Dim listadoPersonas As New List(Of clsPersona)
        Dim ds As DataSet
        Dim ofilaPersona As DataRow
        Dim oPersona As clsPersona

        Dim strQueryAUX As String = "select * from personas where identi = '" & Identi & "' and fechaBajaLogica = '" & Format(cFechaVacia, strFormatoFechaMySql) & "'"

        ds = oBase.EjecutarQuery(strQueryAUX)
        For Each ofilaPersona In ds.Tables(0).Rows
            oPersona = New clsPersona(mIdenti)
            oPersona = MapearPersona(ofilaPersona)
            listadoPersonas.Add(oPersona)
            oPersona = Nothing
        Next
        Return listadoPersonas
    End Function


    ''' <summary>
    ''' Builds a new clsPersona with the caller's Identi from one personas row; each column goes
    ''' through oBase.SacarNulo before the explicit CInt, CStr, CBool or CDate that Option Strict
    ''' requires. The row must contain every column named here, which select * provides.
    ''' </summary>
    Private Function MapearPersona(ByVal pDataRow As DataRow) As clsPersona
        Dim oPersona As New clsPersona(Identi)

        oPersona.Codigo = CInt(oBase.SacarNulo(pDataRow.Item("codigo")))
        oPersona.TipoDoc = CInt(oBase.SacarNulo(pDataRow.Item("tipodoc")))
        oPersona.NumeroDoc = CStr(oBase.SacarNulo(pDataRow.Item("numerodoc")))
        oPersona.CodigoServicio = CInt(oBase.SacarNulo(pDataRow.Item("codigoServicio")))
        oPersona.Nombres = CStr(oBase.SacarNulo(pDataRow.Item("nombres")))
        oPersona.Apellidos = CStr(oBase.SacarNulo(pDataRow.Item("apellidos")))
        oPersona.Domicilio = CStr(oBase.SacarNulo(pDataRow.Item("domicilio")))
        oPersona.TelefonoFijo = CStr(oBase.SacarNulo(pDataRow.Item("telefonoFijo")))
        oPersona.TelefonoParticular = CStr(oBase.SacarNulo(pDataRow.Item("telefonoParticular")))
        ' The column read here is codfuneraria, which Guardar and Modificar write under
        ' codFuneraria.
        oPersona.CodigoFuneraria = CInt(oBase.SacarNulo(pDataRow.Item("codfuneraria")))

        ' Flags that Guardar and Modificar write as "1" or "0" are read back here through CBool.
        oPersona.EsAdministrativo = CBool(oBase.SacarNulo(pDataRow.Item("esAdministrativo")))
        oPersona.EsChoferFurgon = CBool(oBase.SacarNulo(pDataRow.Item("esChoferFurgon")))
        oPersona.EsChoferFunebre = CBool(oBase.SacarNulo(pDataRow.Item("esChoferFunebre")))
        oPersona.EsChoferPorta = CBool(oBase.SacarNulo(pDataRow.Item("esChoferPorta")))
        oPersona.EsChoferRemis = CBool(oBase.SacarNulo(pDataRow.Item("esChoferRemis")))

        oPersona.FechaBajaLogica = CDate(oBase.SacarNulo(pDataRow.Item("fechaBajaLogica")))
        Return oPersona
    End Function

    ''' <summary>
    ''' Inserts this person as a new active row. Codigo is not sent, so any value it already holds
    ''' is replaced by the generated one after the insert, and calling this twice on the same
    ''' instance adds two rows.
    ''' </summary>
    Public Sub Guardar()
        Dim oComando As MySql.Data.MySqlClient.MySqlCommand
        Dim strInsert As String
        ' fechaBajaLogica is written as the formatted cFechaVacia literal rather than from
        ' FechaBajaLogica, so a new row is always active whatever that property holds.
        strInsert = "insert into PERSONAS(identi,codigoServicio,tipodoc,numerodoc,nombres,apellidos,domicilio,telefonoFijo,telefonoParticular,codFuneraria,esAdministrativo, EsChoferFurgon, EsChoferFunebre, EsChoferPorta, EsChoferRemis,FechaBajaLogica) VALUES (@IDENTI,@CODIGOSERVICIO,@TIPODOC,@NUMERODOC,@NOMBRES,@APELLIDOS,@DOMICILIO,@TELEFONOFIJO,@TELEFONOPARTICULAR,@CODFUNERARIA,@ESADMINISTRATIVO,@ESCHOFERFURGON, @ESCHOFERFUNEBRE, @ESCHOFERPORTA, @ESCHOFERREMIS,'" & Format(cFechaVacia, strFormatoFechaMySql) & "')"

        ' oBase.Conectar supplies the connection this command runs on, and LastInsertedId below is
        ' read from this same command.
        oComando = New MySql.Data.MySqlClient.MySqlCommand(strInsert, oBase.Conectar)

        oComando.Parameters.Add("@IDENTI", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@CODIGOSERVICIO", MySql.Data.MySqlClient.MySqlDbType.Int32)
        oComando.Parameters.Add("@TIPODOC", MySql.Data.MySqlClient.MySqlDbType.Int16)
        oComando.Parameters.Add("@NUMERODOC", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@NOMBRES", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@APELLIDOS", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@DOMICILIO", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@TELEFONOFIJO", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@TELEFONOPARTICULAR", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@CODFUNERARIA", MySql.Data.MySqlClient.MySqlDbType.Int16)

        oComando.Parameters.Add("@ESADMINISTRATIVO", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERFURGON", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERFUNEBRE", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERPORTA", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERREMIS", MySql.Data.MySqlClient.MySqlDbType.VarChar)

        oComando.Parameters.Item("@IDENTI").Value = Identi
        oComando.Parameters.Item("@CODIGOSERVICIO").Value = CodigoServicio
        oComando.Parameters.Item("@TIPODOC").Value = TipoDoc
        oComando.Parameters.Item("@NUMERODOC").Value = NumeroDoc
        oComando.Parameters.Item("@NOMBRES").Value = Nombres
        oComando.Parameters.Item("@APELLIDOS").Value = Apellidos
        oComando.Parameters.Item("@DOMICILIO").Value = Domicilio
        oComando.Parameters.Item("@TELEFONOFIJO").Value = TelefonoFijo
        oComando.Parameters.Item("@TELEFONOPARTICULAR").Value = TelefonoParticular
        oComando.Parameters.Item("@CODFUNERARIA").Value = CodigoFuneraria

        ' Booleans travel as the strings "1" and "0", matching the = 1 filters of the BuscarTodos
        ' methods; IIf yields an Object, which the parameter Value accepts.
        oComando.Parameters.Item("@ESADMINISTRATIVO").Value = IIf(EsAdministrativo = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERFURGON").Value = IIf(EsChoferFurgon = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERFUNEBRE").Value = IIf(EsChoferFunebre = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERPORTA").Value = IIf(EsChoferPorta = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERREMIS").Value = IIf(EsChoferRemis = True, "1", "0")

        oComando.ExecuteNonQuery()
        ' The new Codigo is the one this insert was given, whatever other clients insert meanwhile.
        Me.Codigo = CInt(oComando.LastInsertedId)
    End Sub

    ''' <summary>
    ''' Writes all editable fields over the row with this Identi and Codigo. It first loads a
    ''' separate instance through BuscarUno, so a Codigo that does not exist or belongs to a
    ''' logically deleted row raises an exception and nothing is updated; this instance's own values
    ''' are left as they are.
    ''' </summary>
    Public Sub Modificar()
        Dim strUpdate As String
        Dim oComando As MySql.Data.MySqlClient.MySqlCommand
        Dim oPersona As New clsPersona(mIdenti)
        If Not oPersona.BuscarUno(Codigo) Then
            Throw New Exception("No se encuentra la Persona con código" & Codigo & ")")
        End If

        ' fechaBajaLogica is not in the set list, so Modificar never undoes or moves a logical
        ' deletion.
        strUpdate = "update personas set codigoServicio=@CODIGOSERVICIO,tipodoc=@TIPODOC,numeroDoc=@NUMERODOC,nombres=@NOMBRES,apellidos=@APELLIDOS,domicilio=@DOMICILIO,telefonoFijo=@TELEFONOFIJO,telefonoParticular=@TELEFONOPARTICULAR,codFuneraria=@CODFUNERARIA,esAdministrativo=@ESADMINISTRATIVO, EsChoferFurgon=@ESCHOFERFURGON,EsChoferFunebre=@ESCHOFERFUNEBRE, EsChoferPorta=@ESCHOFERPORTA, EsChoferRemis=@ESCHOFERREMIS  where identi=@IDENTI and codigo=@CODIGO"
        oComando = New MySql.Data.MySqlClient.MySqlCommand(strUpdate, oBase.Conectar)
        oComando.Parameters.Add("@CODIGOSERVICIO", MySql.Data.MySqlClient.MySqlDbType.Int32)
        oComando.Parameters.Add("@TIPODOC", MySql.Data.MySqlClient.MySqlDbType.Int16)
        oComando.Parameters.Add("@NUMERODOC", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@NOMBRES", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@APELLIDOS", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@DOMICILIO", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@TELEFONOFIJO", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@TELEFONOPARTICULAR", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@CODFUNERARIA", MySql.Data.MySqlClient.MySqlDbType.Int16)

        oComando.Parameters.Add("@ESADMINISTRATIVO", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERFURGON", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERFUNEBRE", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERPORTA", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@ESCHOFERREMIS", MySql.Data.MySqlClient.MySqlDbType.VarChar)


        ' IDENTI and CODIGO appear only in the where clause, so the row's key never changes here.
        oComando.Parameters.Add("@IDENTI", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@CODIGO", MySql.Data.MySqlClient.MySqlDbType.Int32)

        oComando.Parameters.Item("@CODIGOSERVICIO").Value = CodigoServicio
        oComando.Parameters.Item("@TIPODOC").Value = TipoDoc
        oComando.Parameters.Item("@NUMERODOC").Value = NumeroDoc
        oComando.Parameters.Item("@NOMBRES").Value = Nombres
        oComando.Parameters.Item("@APELLIDOS").Value = Apellidos
        oComando.Parameters.Item("@DOMICILIO").Value = Domicilio
        oComando.Parameters.Item("@TELEFONOFIJO").Value = TelefonoFijo
        oComando.Parameters.Item("@TELEFONOPARTICULAR").Value = TelefonoParticular
        oComando.Parameters.Item("@CODFUNERARIA").Value = CodigoFuneraria

        oComando.Parameters.Item("@ESADMINISTRATIVO").Value = IIf(EsAdministrativo = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERFURGON").Value = IIf(EsChoferFurgon = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERFUNEBRE").Value = IIf(EsChoferFunebre = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERPORTA").Value = IIf(EsChoferPorta = True, "1", "0")
        oComando.Parameters.Item("@ESCHOFERREMIS").Value = IIf(EsChoferRemis = True, "1", "0")

        oComando.Parameters.Item("@IDENTI").Value = Identi
        oComando.Parameters.Item("@CODIGO").Value = Codigo
        oComando.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Marks this person deleted by storing today's date, with the time removed by .Date, in
    ''' fechaBajaLogica; the row stays in the table, but BuscarUno, the BuscarTodos methods and
    ''' Modificar no longer find it. There is no existence check, so a Codigo that matches no row
    ''' updates nothing and raises nothing here.
    ''' </summary>
    Public Sub EliminarLogica()
        Dim strUpdate As String
        Dim oComando As MySql.Data.MySqlClient.MySqlCommand

        ' The property is set before the command runs, so if ExecuteNonQuery throws, this instance
        ' already carries the new date while the row does not.
        FechaBajaLogica = Now.Date
        ' Only the date is concatenated into the text, formatted with strFormatoFechaMySql like
        ' the search filters; identi and codigo go as parameters.
        strUpdate = "update personas set fechaBajaLogica='" & Format(FechaBajaLogica, strFormatoFechaMySql) & "' where identi=@IDENTI and codigo=@CODIGO"
        oComando = New MySql.Data.MySqlClient.MySqlCommand(strUpdate, oBase.Conectar)
        oComando.Parameters.Add("@IDENTI", MySql.Data.MySqlClient.MySqlDbType.VarChar)
        oComando.Parameters.Add("@CODIGO", MySql.Data.MySqlClient.MySqlDbType.Int32)

        oComando.Parameters.Item("@IDENTI").Value = Identi
        oComando.Parameters.Item("@CODIGO").Value = Codigo
        oComando.ExecuteNonQuery()
    End Sub

End Class
