Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

''' <summary>
''' A funeral service stored in the servicios table. The deceased and the two requesters are
''' separate objects, and Guardar and Modificar write them along with the service.
''' </summary>
Public Class clsServicio
    ''' <summary>
    ''' Each instance opens database access through its own clsBaseMySql.
    ''' </summary>
    Dim oBase As clsBaseMySql = New clsBaseMySql

#Region "Propiedades"
    ''' <summary>
    ''' Primary key of the servicios row. It stays 0 on an object built with New until Guardar reads
    ''' LastInsertedId. BuscarUno, EliminarLogica and Modificar locate the row by this value, never
    ''' by NumeroPresupuesto.
    ''' </summary>
    Private mCodigo As Int32
    Public Property Codigo As Int32
        Set(value As Int32)
            mCodigo = value
        End Set
        Get
            Return mCodigo
        End Get
    End Property

    ''' <summary>
    ''' The number users see on the printed order, kept apart from Codigo. Guardar refuses a value
    ''' already held by a non-deleted service, BuscarTodos can filter on a range of it, and
    ''' SugerirNumero proposes the next free one.
    ''' </summary>
    Private mNumeroPresupuesto As Int32
    Public Property NumeroPresupuesto As Int32
        Set(value As Int32)
            mNumeroPresupuesto = value
        End Set
        Get
            Return mNumeroPresupuesto
        End Get
    End Property

    ''' <summary>
    ''' Service date. BuscarTodos filters on it, Guardar and Modificar write it into the SQL text
    ''' through strFormatoFechaMySql, and page 1 prints it as dd/MM/yyyy. A new object holds
    ''' cFechaVacia here.
    ''' </summary>
    Private mFecha As DateTime
    Public Property Fecha As DateTime
        Set(value As DateTime)
            mFecha = value
        End Set
        Get
            Return mFecha
        End Get
    End Property

    ''' <summary>
    ''' Kept as text, not as a time value. It goes to the database as a VarChar parameter and is
    ''' printed exactly as stored, so whatever format the caller enters reaches the page unchanged.
    ''' </summary>
    Private mHora As String
    Public Property Hora As String
        Set(value As String)
            mHora = value
        End Set
        Get
            Return mHora
        End Get
    End Property

    ''' <summary>
    ''' Employee code. Page 1 resolves it with clsEmpleado.BuscarUno and prints that employee's
    ''' NombreCompleto after "Tomado por:".
    ''' </summary>
    Private mCodTomadoPor As Int32
    Public Property CodTomadoPor As Int32
        Set(value As Int32)
            mCodTomadoPor = value
        End Set
        Get
            Return mCodTomadoPor
        End Get
    End Property

    ''' <summary>
    ''' The deceased person. Initialize always creates one, but the setter accepts any object,
    ''' including Nothing. BuscarUno, Guardar, Modificar and page 1 all call members on it, so a
    ''' Nothing here makes each of those calls throw a NullReferenceException.
    ''' </summary>
    Private mExtinto As clsExtinto
    Public Property Extinto As clsExtinto
        Set(value As clsExtinto)
            mExtinto = value
        End Set
        Get
            Return mExtinto
        End Get
    End Property

    ''' <summary>
    ''' Printed beside the deceased's address on page 1. It belongs to the service row, while the
    ''' address itself comes from the Extinto object.
    ''' </summary>
    Private mLocalidad As String
    Public Property Localidad As String
        Set(value As String)
            mLocalidad = value
        End Set
        Get
            Return mLocalidad
        End Get
    End Property

    ''' <summary>
    ''' Birth date stored in the servicios row rather than in Extinto. Guardar and Modificar format
    ''' it with strFormatoFechaMySql, the same way as Fecha and FechaSepelio.
    ''' </summary>
    Private mNacimiento As DateTime
    Public Property Nacimiento As DateTime
        Set(value As DateTime)
            mNacimiento = value
        End Set
        Get
            Return mNacimiento
        End Get
    End Property

    Private mEstadoCivil As String
    Public Property EstadoCivil As String
        Set(value As String)
            mEstadoCivil = value
        End Set
        Get
            Return mEstadoCivil
        End Get
    End Property


    Private mConyuge As String
    Public Property Conyuge As String
        Set(value As String)
            mConyuge = value
        End Set
        Get
            Return mConyuge
        End Get
    End Property

    Private mPadre As String
    Public Property Padre As String
        Set(value As String)
            mPadre = value
        End Set
        Get
            Return mPadre
        End Get
    End Property

    Private mMadre As String
    Public Property Madre As String
        Set(value As String)
            mMadre = value
        End Set
        Get
            Return mMadre
        End Get
    End Property

    Private mNacionalidad As String
    Public Property Nacionalidad As String
        Set(value As String)
            mNacionalidad = value
        End Set
        Get
            Return mNacionalidad
        End Get
    End Property

    ''' <summary>
    ''' Two independent obra social codes. BuscarTodos matches a code found in either slot, and page
    ''' 1 prints each slot's RazonSocial from its own clsObraSocial lookup.
    ''' </summary>
    Private mCodObraSocial1 As Int32
    Public Property CodObraSocial1 As Int32
        Set(value As Int32)
            mCodObraSocial1 = value
        End Set
        Get
            Return mCodObraSocial1
        End Get
    End Property

    Private mCodObraSocial2 As Int32
    Public Property CodObraSocial2 As Int32
        Set(value As Int32)
            mCodObraSocial2 = value
        End Set
        Get
            Return mCodObraSocial2
        End Get
    End Property



    ''' <summary>
    ''' Printing recognises only "E" and "M", and each puts an X in its own box on page 1. Any other
    ''' text is saved and reloaded but marks neither box.
    ''' </summary>
    Private mCausa As String
    Public Property Causa As String
        Set(value As String)
            mCausa = value
        End Set
        Get
            Return mCausa
        End Get
    End Property

    Private mRetiradoDe As String
    Public Property RetiradoDe As String
        Set(value As String)
            mRetiradoDe = value
        End Set
        Get
            Return mRetiradoDe
        End Get
    End Property

    ''' <summary>
    ''' Saved and reloaded independently of the Velatorio text. Nothing in this class keeps the code
    ''' and the text in step with each other.
    ''' </summary>
    Private mCodVelatorio As Int32
    Public Property CodVelatorio As Int32
        Set(value As Int32)
            mCodVelatorio = value
        End Set
        Get
            Return mCodVelatorio
        End Get
    End Property

    Private mVelatorio As String
    Public Property Velatorio As String
        Set(value As String)
            mVelatorio = value
        End Set
        Get
            Return mVelatorio
        End Get
    End Property

    Private mSala As String
    Public Property Sala As String
        Set(value As String)
            mSala = value
        End Set
        Get
            Return mSala
        End Get
    End Property

    ''' <summary>
    ''' Burial date. Guardar and Modificar write it with strFormatoFechaMySql, and page 1 prints it
    ''' as dd/MM/yyyy.
    ''' </summary>
    Private mFechaSepelio As DateTime
    Public Property FechaSepelio As DateTime
        Set(value As DateTime)
            mFechaSepelio = value
        End Set
        Get
            Return mFechaSepelio
        End Get
    End Property

    Private mHoraSepelio As String
    Public Property HoraSepelio As String
        Set(value As String)
            mHoraSepelio = value
        End Set
        Get
            Return mHoraSepelio
        End Get
    End Property

    Private mOrdenRetiro As String
    Public Property OrdenRetiro As String
        Set(value As String)
            mOrdenRetiro = value
        End Set
        Get
            Return mOrdenRetiro
        End Get
    End Property

    ''' <summary>
    ''' Cemetery code. Page 1 prints the RazonSocial of the clsCementerio found by it.
    ''' </summary>
    Private mCodCementerio As Int32
    Public Property CodCementerio As Int32
        Set(value As Int32)
            mCodCementerio = value
        End Set
        Get
            Return mCodCementerio
        End Get
    End Property

    ''' <summary>
    ''' Single-letter code read by both pages. Page 1 marks PANTEON for "P" and TIERRA for "T", and
    ''' page 2 prints "Con Metalica" only for "N". For example, "N" marks no box on page 1, while
    ''' "P" or "T" each print "Tierra" on page 2.
    ''' </summary>
    Private mSepultura As String
    Public Property Sepultura As String
        Set(value As String)
            mSepultura = value
        End Set
        Get
            Return mSepultura
        End Get
    End Property

    ''' <summary>
    ''' First requester, printed in the left column of page 1. Guardar puts Extinto and both
    ''' requesters into one clsPersona array, so each of these objects must be convertible to
    ''' clsPersona.
    ''' </summary>
    Private mSolicitante1 As clsFamiliar
    Public Property Solicitante1 As clsFamiliar
        Set(value As clsFamiliar)
            mSolicitante1 = value
        End Set
        Get
            Return mSolicitante1
        End Get
    End Property

    Private mSolicitante2 As clsFamiliar
    Public Property Solicitante2 As clsFamiliar
        Set(value As clsFamiliar)
            mSolicitante2 = value
        End Set
        Get
            Return mSolicitante2
        End Get
    End Property

    ''' <summary>
    ''' Relationship codes paired with Solicitante1 and Solicitante2 in that order. Page 1 resolves
    ''' each one with its own clsParentesco and prints its Descricpcion.
    ''' </summary>
    Private mParentesco1 As Int32
    Public Property Parentesco1 As Int32
        Set(value As Int32)
            mParentesco1 = value
        End Set
        Get
            Return mParentesco1
        End Get
    End Property
    Private mParentesco2 As Int32
    Public Property Parentesco2 As Int32
        Set(value As Int32)
            mParentesco2 = value
        End Set
        Get
            Return mParentesco2
        End Get
    End Property

    ''' <summary>
    ''' The Boolean properties from here on are stored in Int32 fields, so VB converts on every set
    ''' and get. True is stored as -1 and any non-zero value reads back as True. Database values are
    ''' converted to 0/1 separately in Guardar and Modificar.
    ''' </summary>
    Private mDocumentoFallecido As Int32
    Public Property DocumentoFallecido As Boolean
        Set(value As Boolean)
            mDocumentoFallecido = value
        End Set
        Get
            Return mDocumentoFallecido
        End Get
    End Property

    Private mLibretaCasamiento As Int32
    Public Property LibretaCasamiento As Boolean
        Set(value As Boolean)
            mLibretaCasamiento = value
        End Set
        Get
            Return mLibretaCasamiento
        End Get
    End Property

    Private mTituloNichoParcela As Int32
    Public Property TituloNichoParcela As Boolean
        Set(value As Boolean)
            mTituloNichoParcela = value
        End Set
        Get
            Return mTituloNichoParcela
        End Get
    End Property


    Private mReciboSocio As Int32
    Public Property ReciboSocio As Boolean
        Set(value As Boolean)
            mReciboSocio = value
        End Set
        Get
            Return mReciboSocio
        End Get
    End Property


    Private mReciboSueldo As Int32
    Public Property ReciboSueldo As Boolean
        Set(value As Boolean)
            mReciboSueldo = value
        End Set
        Get
            Return mReciboSueldo
        End Get
    End Property

    Private mCarnetObraSocial As Int32
    Public Property CarnetObraSocial As Boolean
        Set(value As Boolean)
            mCarnetObraSocial = value
        End Set
        Get
            Return mCarnetObraSocial
        End Get
    End Property

    Private mResponso As Int32
    Public Property Responso As Boolean
        Set(value As Boolean)
            mResponso = value
        End Set
        Get
            Return mResponso
        End Get
    End Property


    Private mAvisoDiario As Int32
    Public Property AvisoDiario As Boolean
        Set(value As Boolean)
            mAvisoDiario = value
        End Set
        Get
            Return mAvisoDiario
        End Get
    End Property


    ''' <summary>
    ''' Count of wreaths, printed as a number on page 2 after CORONAS.
    ''' </summary>
    Private mCoronas As Int32
    Public Property Coronas As Int32
        Set(value As Int32)
            mCoronas = value
        End Set
        Get
            Return mCoronas
        End Get
    End Property

    ''' <summary>
    ''' Resolved with clsTipoAtaud when page 2 is drawn, and its Descricpcion is printed after
    ''' ATAUD.
    ''' </summary>
    Private mCodTipoAtaud As Int32
    Public Property CodTipoAtaud As Int32
        Set(value As Int32)
            mCodTipoAtaud = value
        End Set
        Get
            Return mCodTipoAtaud
        End Get
    End Property

    ''' <summary>
    ''' Driver codes for FURGON, FUNEBRE, PORTA and REMIS 1 to 3. Page 2 prints them in that order,
    ''' each resolved to an employee's NombreCompleto.
    ''' </summary>
    Private mCodChoferFurgon As Int32
    Public Property CodChoferFurgon As Int32
        Set(value As Int32)
            mCodChoferFurgon = value
        End Set
        Get
            Return mCodChoferFurgon
        End Get
    End Property

    Private mCodChoferFunebre As Int32
    Public Property CodChoferFunebre As Int32
        Set(value As Int32)
            mCodChoferFunebre = value
        End Set
        Get
            Return mCodChoferFunebre
        End Get
    End Property

    Private mCodChoferPorta As Int32
    Public Property CodChoferPorta As Int32
        Set(value As Int32)
            mCodChoferPorta = value
        End Set
        Get
            Return mCodChoferPorta
        End Get
    End Property

    Private mCodChoferRemis1 As Int32
    Public Property CodChoferRemis1 As Int32
        Set(value As Int32)
            mCodChoferRemis1 = value
        End Set
        Get
            Return mCodChoferRemis1
        End Get
    End Property

    Private mCodChoferRemis2 As Int32
    Public Property CodChoferRemis2 As Int32
        Set(value As Int32)
            mCodChoferRemis2 = value
        End Set
        Get
            Return mCodChoferRemis2
        End Get
    End Property

    Private mCodChoferRemis3 As Int32
    Public Property CodChoferRemis3 As Int32
        Set(value As Int32)
            mCodChoferRemis3 = value
        End Set
        Get
            Return mCodChoferRemis3
        End Get
    End Property

    ''' <summary>
    ''' Printed on page 2 after passing through ArmarColumna with 85.
    ''' </summary>
    Private mObservaciones As String
    Public Property Observaciones As String
        Set(value As String)
            mObservaciones = value
        End Set
        Get
            Return mObservaciones
        End Get
    End Property

    ''' <summary>
    ''' Saved and reloaded with the service; neither printed page draws it.
    ''' </summary>
    Private mRetiraDocumentacion As String
    Public Property RetiraDocumentacion As String
        Set(value As String)
            mRetiraDocumentacion = value
        End Set
        Get
            Return mRetiraDocumentacion
        End Get
    End Property

    ''' <summary>
    ''' The value is stored as Decimal but exposed as Double, so each get and set converts between
    ''' the two types.
    ''' </summary>
    Private mImporte As Decimal
    Public Property Importe As Double
        Set(value As Double)
            mImporte = value
        End Set
        Get
            Return mImporte
        End Get
    End Property

    ''' <summary>
    ''' Handled like Importe: stored as Decimal, exposed as Double, and sent into the SQL text
    ''' through CorregirNumeroDecimal rather than as a parameter.
    ''' </summary>
    Private mImpuestos As Decimal
    Public Property Impuestos As Double
        Set(value As Double)
            mImpuestos = value
        End Set
        Get
            Return mImpuestos
        End Get
    End Property

    ''' <summary>
    ''' ConformidadEmitida, Pagado and Facturado are written as 1 or 0 and reloaded with the
    ''' column-equals-1 rule. Neither printed page draws them.
    ''' </summary>
    Private mConformidadEmitida As Int32
    Public Property ConformidadEmitida As Boolean
        Set(value As Boolean)
            mConformidadEmitida = value
        End Set
        Get
            Return mConformidadEmitida
        End Get
    End Property

    Private mPagado As Int32
    Public Property Pagado As Boolean
        Set(value As Boolean)
            mPagado = value
        End Set
        Get
            Return mPagado
        End Get
    End Property


    Private mFacturado As Int32
    Public Property Facturado As Boolean
        Set(value As Boolean)
            mFacturado = value
        End Set
        Get
            Return mFacturado
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other flags, this one is a real Boolean field. EliminarLogica sets it, and
    ''' MapearServicio reads it from the eliminado column. Guardar always inserts 0, and Modificar
    ''' never writes the column.
    ''' </summary>
    Private mEliminado As Boolean
    Public Property Eliminado As Boolean
        Set(value As Boolean)
            mEliminado = value
        End Set
        Get
            Return mEliminado
        End Get
    End Property

#End Region

#Region "Metodos"
    ''' <summary>
    ''' The field initializer that creates oBase runs before this body. So every instance opens its
    ''' own clsBaseMySql, including each one built by MapearServicio, Guardar, Modificar and
    ''' EliminarLogica.
    ''' </summary>
    Public Sub New()
        Initialize()
    End Sub

    ''' <summary>
    ''' Sets the defaults used by new services and after a failed lookup. Hora starts as "00:00",
    ''' while HoraSepelio starts empty.
    ''' </summary>
    Private Sub Initialize()
        ' The child objects are replaced, not cleared. Anyone still holding a previous Extinto or
        ' Solicitante reference keeps the old data after a failed BuscarUno resets this object.
        mExtinto = New clsExtinto
        mSolicitante1 = New clsFamiliar
        mSolicitante2 = New clsFamiliar
        mCodigo = 0
        mNumeroPresupuesto = 0
        ' cFechaVacia is the shared "no date" marker. BuscarTodos compares against it to switch
        ' its date filters off, so a new object carries it rather than some real date.
        mFecha = cFechaVacia()
        mHora = "00:00"
        mCodTomadoPor = 0
        mLocalidad = ""
        mNacimiento = cFechaVacia()
        mEstadoCivil = ""
        mConyuge = ""
        mPadre = ""
        mMadre = ""
        mNacionalidad = ""
        mCodObraSocial1 = 0
        mCodObraSocial2 = 0
        mCausa = ""
        mRetiradoDe = ""
        mCodVelatorio = 0
        mVelatorio = ""
        mSala = ""
        mFechaSepelio = cFechaVacia()
        mHoraSepelio = ""
        mOrdenRetiro = ""
        mCodCementerio = 0
        ' A new service defaults to PANTEON on the printed order.
        mSepultura = "P"
        ' A 0 in a code field means that nothing is chosen. BuscarTodos treats 0 the same way for
        ' its number and obra social filters.
        mParentesco1 = 0
        mParentesco2 = 0
        mDocumentoFallecido = 0
        mLibretaCasamiento = 0
        mTituloNichoParcela = 0
        mReciboSocio = 0
        mReciboSueldo = 0
        mCarnetObraSocial = 0
        mResponso = 0
        mAvisoDiario = 0
        mCoronas = 0
        mCodTipoAtaud = 0
        mCodChoferFurgon = 0
        mCodChoferFunebre = 0
        mCodChoferPorta = 0
        mCodChoferRemis1 = 0
        mCodChoferRemis2 = 0
        mCodChoferRemis3 = 0
        mObservaciones = ""
        mRetiraDocumentacion = ""
        mImporte = 0
        mImpuestos = 0
        mConformidadEmitida = 0
        mPagado = 0
        mFacturado = 0
        mEliminado = False
    End Sub

    ''' <summary>
    ''' Returns the services that match every filter given. A 0 number bound, a cFechaVacia date and
    ''' a 0 obra social each switch that filter off. intEliminados = -1 returns deleted and
    ''' non-deleted services alike. The default 0 returns only non-deleted ones, and 1 returns only
    ''' deleted ones.
    ''' </summary>
    Public Function BuscarTodos(ByVal datFechaServicioDesde As Date, ByVal datFechaServicioHasta As Date, Optional ByVal strNombres As String = "", Optional ByVal strIdenti As String = "", Optional ByVal intNumeroDesde As Int32 = 0, Optional ByVal intNumeroHasta As Int32 = 0, Optional ByVal intCodObraSocial As Int32 = 0, Optional ByVal intEliminados As Int32 = 0) As List(Of clsServicio)
        ' Returned even when nothing matches, so callers always get a list, possibly empty, and
        ' never Nothing.
        Dim oLista = New List(Of clsServicio)
        Dim dsResultados As DataSet
        ' select * is used because MapearServicio reads every column by name. A column missing
        ' from this result would make that mapping fail.
        Dim strQueryInicial As String = "select * from servicios "
        ' Starts as Nothing. VB's += on strings treats Nothing as an empty string, so the first
        ' condition is appended exactly like the rest.
        Dim strWhere As String
        Dim oDr As DataRow

        ' Both bounds are inclusive. For example, Desde = 100 and Hasta = 0 returns every number
        ' from 100 upward.
        If intNumeroDesde <> 0 Then strWhere += " and numeroPresupuesto >= " & intNumeroDesde
        ' Hasta alone caps the range. For example, Desde = 0 and Hasta = 50 yields " and
        ' numeroPresupuesto <= 50", which matches every number up to 50.
        If intNumeroHasta <> 0 Then strWhere += " and numeroPresupuesto <= " & intNumeroHasta

        ' Date bounds are inclusive and go into the SQL as quoted literals built with
        ' strFormatoFechaMySql. Passing cFechaVacia for both bounds, as Guardar does, drops the
        ' date filter entirely.
        If datFechaServicioDesde <> cFechaVacia() Then strWhere += " and fecha >= '" & Format(datFechaServicioDesde, strFormatoFechaMySql()) & "' "
        If datFechaServicioHasta <> cFechaVacia() Then strWhere += " and fecha <= '" & Format(datFechaServicioHasta, strFormatoFechaMySql()) & "' "

        ' A service matches when the obra social is in either of its two slots.
        If intCodObraSocial <> 0 Then strWhere += " and (codObraSocial1  = " & intCodObraSocial & " or codobrasocial2=" & intCodObraSocial & ")"

        ' The value is appended as given. For example, 0 gives " and eliminado = 0" and 1 gives "
        ' and eliminado = 1". Only -1 leaves the condition out.
        If intEliminados <> -1 Then strWhere += " and eliminado = " & intEliminados

        ' Every condition is appended with a leading " and", and Mid from position 5 drops those
        ' four characters. For example, " and eliminado = 0" becomes " eliminado = 0". When no
        ' condition was added, strWhere is still Nothing, which VB compares equal to "", so no
        ' where clause is added.
        If strWhere <> "" Then strWhere = " where " & Mid(strWhere, 5)

        ' Only the first table of the returned DataSet is read; its rows are the matching services
        ' in the order the database returns them.
        dsResultados = oBase.EjecutarQuery(strQueryInicial & strWhere)

        ' Each row is mapped with MapearServicio, which loads the deceased and both requesters.
        ' That costs three further lookups per row.
        For Each oDr In dsResultados.Tables(0).Rows
            ' MapearServicio runs on this instance but returns a new clsServicio for each row. The
            ' list items share no fields with Me or with each other.
            oLista.Add(Me.MapearServicio(oDr))
        Next

        Return oLista
    End Function

    ''' <summary>
    ''' Loads the service with the given codigo into this instance. Returns True only when a row
    ''' exists. Otherwise it resets every field and returns False.
    ''' </summary>
    Public Function BuscarUno(ByVal pCodigo As Int32) As Boolean
        Dim dsResultados As DataSet
        Dim oDr As DataRow
        Dim strSQL As String = "select * from servicios where codigo = " & pCodigo
        dsResultados = oBase.EjecutarQuery(strSQL)
        ' The query has no eliminado filter, so a soft-deleted service is found and loaded like
        ' any other. Only the first returned row is used.
        If dsResultados.Tables(0).Rows.Count > 0 Then
            oDr = dsResultados.Tables(0).Rows(0)
            ' The row is mapped into a temporary object and then copied field by field. The
            ' Extinto and Solicitante objects are not copied, so they are reloaded into this
            ' instance's own objects using the codes read from the row.
            Dim oServicio As clsServicio = Me.MapearServicio(oDr)
            ' The lookups run on Me's own child objects, so those objects stay the same instances.
            ' MapearServicio already loaded the same persons into oServicio's children, so each
            ' person is read twice per call.
            Me.Extinto.BuscarUno(oServicio.Extinto.Codigo)
            Me.Solicitante1.BuscarUno(oServicio.Solicitante1.Codigo)
            Me.Solicitante2.BuscarUno(oServicio.Solicitante2.Codigo)
            'Copiando el registro en el objeto actual
            Me.Codigo = oServicio.Codigo
            Me.NumeroPresupuesto = oServicio.NumeroPresupuesto
            Me.Fecha = oServicio.Fecha
            Me.Hora = oServicio.Hora
            Me.CodTomadoPor = oServicio.CodTomadoPor
            Me.Localidad = oServicio.Localidad
            Me.Nacimiento = oServicio.Nacimiento
            Me.EstadoCivil = oServicio.EstadoCivil
            Me.Conyuge = oServicio.Conyuge
            Me.Padre = oServicio.Padre
            Me.Madre = oServicio.Madre
            Me.Nacionalidad = oServicio.Nacionalidad
            Me.CodObraSocial1 = oServicio.CodObraSocial1
            Me.CodObraSocial2 = oServicio.CodObraSocial2
            Me.Causa = oServicio.Causa
            Me.RetiradoDe = oServicio.RetiradoDe
            Me.Velatorio = oServicio.Velatorio
            Me.CodVelatorio = oServicio.CodVelatorio
            Me.Sala = oServicio.Sala
            Me.FechaSepelio = oServicio.FechaSepelio
            Me.HoraSepelio = oServicio.HoraSepelio
            Me.OrdenRetiro = oServicio.OrdenRetiro
            Me.CodCementerio = oServicio.CodCementerio
            Me.Sepultura = oServicio.Sepultura
            Me.Parentesco1 = oServicio.Parentesco1
            Me.Parentesco2 = oServicio.Parentesco2
            Me.DocumentoFallecido = oServicio.DocumentoFallecido
            Me.LibretaCasamiento = oServicio.LibretaCasamiento
            Me.TituloNichoParcela = oServicio.TituloNichoParcela
            Me.ReciboSocio = oServicio.ReciboSocio
            Me.ReciboSueldo = oServicio.ReciboSueldo
            Me.CarnetObraSocial = oServicio.CarnetObraSocial
            Me.Responso = oServicio.Responso
            Me.AvisoDiario = oServicio.AvisoDiario
            Me.Coronas = oServicio.Coronas
            Me.CodTipoAtaud = oServicio.CodTipoAtaud
            Me.CodTomadoPor = oServicio.CodTomadoPor
            Me.CodChoferFurgon = oServicio.CodChoferFurgon
            Me.CodChoferFunebre = oServicio.CodChoferFunebre
            Me.CodChoferPorta = oServicio.CodChoferPorta
            Me.CodChoferRemis1 = oServicio.CodChoferRemis1
            Me.CodChoferRemis2 = oServicio.CodChoferRemis2
            Me.CodChoferRemis3 = oServicio.CodChoferRemis3
            Me.Observaciones = oServicio.Observaciones
            Me.RetiraDocumentacion = oServicio.RetiraDocumentacion
            Me.Importe = oServicio.Importe
            Me.Impuestos = oServicio.Impuestos
            Me.ConformidadEmitida = oServicio.ConformidadEmitida
            Me.Pagado = oServicio.Pagado
            Me.Facturado = oServicio.Facturado
            ' Eliminado is copied too, so after loading a service a caller can tell a soft-deleted
            ' one from an active one.
            Me.Eliminado = oServicio.Eliminado


            Return True
        Else
            ' After the reset, Extinto and both Solicitantes are fresh empty objects rather than
            ' Nothing.
            Initialize() 'Inicializo para no dejar cargados los datos de la última consulta exitosa
            Return False
        End If
    End Function

    'Elimina logicamente el servicio
    Public Function EliminarLogica() As Boolean
        ' Existence is checked through a separate instance, so the fields held in Me are not
        ' overwritten by the lookup.
        Dim oServicio = New clsServicio
        ' BuscarUno also finds soft-deleted rows. Calling this on a service that is already
        ' deleted therefore succeeds again and writes eliminado = 1 once more.
        If oServicio.BuscarUno(Me.Codigo) Then
            ' Me.Eliminado changes before the update runs. If EjecutarNoQuery throws, this object
            ' already reports True while the row is still unchanged.
            Me.Eliminado = True
            ' Soft delete only: the row stays in the table with eliminado = 1. BuscarTodos with
            ' its default intEliminados leaves it out.
            Me.oBase.EjecutarNoQuery("update servicios set eliminado = 1 where codigo = " & Me.Codigo)
            ' The function only ever returns True. Every failure is reported through an exception
            ' instead of False.
            Return True
        Else
            ' The message shows NumeroPresupuesto, because that is the number users see; the
            ' lookup itself uses Codigo.
            Throw New System.Exception("No se encuentra el Servicio a eliminar(" & Me.NumeroPresupuesto & ")")
        End If
    End Function

    ''' <summary>
    ''' Suggests the highest existing number plus one, counting deleted services too. For example, a
    ''' maximum of 154 gives 155. The number is not reserved, so Guardar still checks it before
    ''' inserting.
    ''' </summary>
    Public Function SugerirNumero() As Int32
        Dim result As Int32
        ' An aggregate without group by always yields exactly one row, even on an empty table.
        ' That is why Rows(0) is read without checking the row count.
        Dim dsResultado As DataSet = oBase.EjecutarQuery("select max(numeroPresupuesto) from servicios ")
        ' An empty table makes max() return NULL, so the first suggested number is 1.
        If IsDBNull(dsResultado.Tables(0).Rows(0)(0)) Then
            result = 1
        Else
            result = CInt(dsResultado.Tables(0).Rows(0)(0)) + 1
        End If
        Return result
    End Function

    ''' <summary>
    ''' Builds a new clsServicio from one servicios row. The deceased and the requesters are loaded
    ''' by the person codes stored in that row.
    ''' </summary>
    Private Function MapearServicio(ByVal pRow As DataRow) As clsServicio
        ' The new object starts from the Initialize defaults, so any field not assigned below
        ' keeps its default value.
        Dim oServicio As clsServicio = New clsServicio
        With oServicio
            ' The child lookups run first, using the person codes stored in this row. None of the
            ' scalar fields below depend on them.
            .Extinto.BuscarUno(oBase.SacarNulo(pRow("CodPersonaExtinto")))
            .Solicitante1.BuscarUno(oBase.SacarNulo(pRow("codpersonasolicitante1")))
            .Solicitante2.BuscarUno(oBase.SacarNulo(pRow("codpersonasolicitante2")))
            'construyendo el objeto en base al DataRow
            .Codigo = oBase.SacarNulo(pRow("codigo"))
            .NumeroPresupuesto = oBase.SacarNulo(pRow("numeroPresupuesto"))
            .Fecha = oBase.SacarNulo(pRow("fecha"))
            .Hora = oBase.SacarNulo(pRow("hora"))
            .CodTomadoPor = oBase.SacarNulo(pRow("codTomadoPor"))
            .Localidad = oBase.SacarNulo(pRow("localidad"))
            .Nacimiento = oBase.SacarNulo(pRow("nacimiento"))
            .EstadoCivil = oBase.SacarNulo(pRow("estadocivil"))
            .Conyuge = oBase.SacarNulo(pRow("conyuge"))
            .Padre = oBase.SacarNulo(pRow("padre"))
            .Madre = oBase.SacarNulo(pRow("madre"))
            .Nacionalidad = oBase.SacarNulo(pRow("nacionalidad"))
            .CodObraSocial1 = oBase.SacarNulo(pRow("codobrasocial1"))
            .CodObraSocial2 = oBase.SacarNulo(pRow("codobrasocial2"))
            .Causa = oBase.SacarNulo(pRow("causa"))
            .RetiradoDe = oBase.SacarNulo(pRow("retiradode"))
            .CodVelatorio = oBase.SacarNulo(pRow("codvelatorio"))
            .Velatorio = oBase.SacarNulo(pRow("velatorio"))
            .Sala = oBase.SacarNulo(pRow("sala"))
            .FechaSepelio = oBase.SacarNulo(pRow("fechasepelio"))
            .HoraSepelio = oBase.SacarNulo(pRow("horasepelio"))
            .OrdenRetiro = oBase.SacarNulo(pRow("ordenretiro"))
            .CodCementerio = oBase.SacarNulo(pRow("codcementerio"))
            .Sepultura = oBase.SacarNulo(pRow("sepultura"))
            .Parentesco1 = oBase.SacarNulo(pRow("parentesco1"))
            .Parentesco2 = oBase.SacarNulo(pRow("parentesco2"))
            ' A flag reads True only when the column value equals 1. Any other value reads False.
            .DocumentoFallecido = IIf(oBase.SacarNulo(pRow("DocumentoFallecido")) = 1, True, False)
            .LibretaCasamiento = IIf(oBase.SacarNulo(pRow("LibretaCasamiento")) = 1, True, False)
            .TituloNichoParcela = IIf(oBase.SacarNulo(pRow("TituloNichoParcela")) = 1, True, False)
            .ReciboSocio = IIf(oBase.SacarNulo(pRow("ReciboSocio")) = 1, True, False)
            .ReciboSueldo = IIf(oBase.SacarNulo(pRow("ReciboSueldo")) = 1, True, False)
            .CarnetObraSocial = IIf(oBase.SacarNulo(pRow("CarnetObraSocial")) = 1, True, False)
            .Responso = IIf(oBase.SacarNulo(pRow("Responso")) = 1, True, False)
            .AvisoDiario = IIf(oBase.SacarNulo(pRow("AvisoDiario")) = 1, True, False)
            .Coronas = oBase.SacarNulo(pRow("Coronas"))
            .CodTipoAtaud = oBase.SacarNulo(pRow("CodTipoAtaud"))
            .CodChoferFurgon = oBase.SacarNulo(pRow("CodChoferFurgon"))
            .CodChoferFunebre = oBase.SacarNulo(pRow("CodChoferFunebre"))
            .CodChoferPorta = oBase.SacarNulo(pRow("CodChoferPorta"))
            .CodChoferRemis1 = oBase.SacarNulo(pRow("CodChoferRemis1"))
            .CodChoferRemis2 = oBase.SacarNulo(pRow("CodChoferRemis2"))
            .CodChoferRemis3 = oBase.SacarNulo(pRow("CodChoferRemis3"))
            .Observaciones = oBase.SacarNulo(pRow("Observaciones"))
            .RetiraDocumentacion = oBase.SacarNulo(pRow("RetiraDocumentacion"))
            .Importe = oBase.SacarNulo(pRow("Importe"))
            .Impuestos = oBase.SacarNulo(pRow("Impuestos"))
            .ConformidadEmitida = IIf(oBase.SacarNulo(pRow("ConformidadEmitida")) = 1, True, False)
            .Pagado = IIf(oBase.SacarNulo(pRow("Pagado")) = 1, True, False)
            .Facturado = IIf(oBase.SacarNulo(pRow("Facturado")) = 1, True, False)

            ' eliminado follows the same rule as the other flags, so only 1 counts as deleted.
            ' That is the value EliminarLogica writes.
            .Eliminado = IIf(oBase.SacarNulo(pRow("eliminado")) = 1, True, False)
        End With

        'retornando el objeto, con sus datos cargados
        Return oServicio
    End Function

    ''' <summary>
    ''' Inserts this service as a new row. The deceased and both requesters are saved first because
    ''' their Codigo values are written into the CodPersona columns of the servicios row.
    ''' </summary>
    Public Sub Guardar()
        ' A separate instance runs the duplicate check, so Me's fields are not replaced by the
        ' lookup.
        Dim oServicioAGrabar As clsServicio = New clsServicio
        Dim lista As List(Of clsServicio)
        ' Checks for duplicate numbers using Desde = Hasta = NumeroPresupuesto and eliminado = 0.
        ' Soft-deleted services are not counted, so their numbers can be used again. With a number
        ' of 0 both range filters are skipped, so any non-deleted service makes this check fail.
        lista = oServicioAGrabar.BuscarTodos(cFechaVacia, cFechaVacia, "", "", Me.NumeroPresupuesto, Me.NumeroPresupuesto, 0, 0)
        If lista.Count > 0 Then
            ' This is thrown before any person or service row is written, so a duplicate number
            ' leaves the database untouched.
            Throw New System.Exception("El Número de Presupuesto se encuentra utilizado. No se puede Guardar.")
        End If

        Dim comm As MySqlCommand
        Dim strSQL As String
        Dim ex As Exception
        Try
            ' On an object built with New, Codigo is still 0 at this point. The three persons are
            ' therefore saved first with CodigoServicio = 0 and receive the real code only after
            ' the insert.
            Me.Extinto.CodigoServicio = Me.Codigo
            ' The insert later reads Extinto.Codigo and both Solicitante codes as CodPersona
            ' values. These Guardar calls must therefore leave each person's new code in its
            ' object.
            Me.Extinto.Guardar()
            Me.Solicitante1.CodigoServicio = Me.Codigo
            Me.Solicitante1.Guardar()
            Me.Solicitante2.CodigoServicio = Me.Codigo
            Me.Solicitante2.Guardar()
            ' Fecha, Nacimiento and FechaSepelio go into the SQL text formatted with
            ' strFormatoFechaMySql. Importe and Impuestos go in as text through
            ' CorregirNumeroDecimal. Every other value is a parameter. eliminado is always
            ' inserted as 0.
            strSQL = "insert into SERVICIOS(NumeroPresupuesto,Fecha,hora,Nacimiento,FechaSepelio,CodTomadoPor, CodPersonaExtinto,Localidad,EstadoCivil, Conyuge, Padre, Madre,Nacionalidad,CodObraSocial1,CodObraSocial2,Causa, RetiradoDe, CodVelatorio,Velatorio,Sala,HoraSepelio, OrdenRetiro,CodCementerio,Sepultura,CodPersonaSolicitante1, CodPersonaSolicitante2,Parentesco1, Parentesco2, DocumentoFallecido, LibretaCasamiento, TituloNichoParcela, ReciboSocio, ReciboSueldo,CarnetObraSocial, Responso, AvisoDiario, Coronas, CodTipoAtaud, CodChoferFurgon, CodChoferFunebre,CodChoferPorta, CodChoferRemis1,CodChoferRemis2, CodChoferRemis3, Observaciones, RetiraDocumentacion, Importe, Impuestos, ConformidadEmitida,Pagado,Facturado,eliminado) " & _
                           "VALUES (@NUMEROPRESUPUESTO,'" & Format(Fecha, strFormatoFechaMySql()) & "',@HORA,'" & Format(Nacimiento, strFormatoFechaMySql()) & "','" & Format(FechaSepelio, strFormatoFechaMySql()) & "',@CODTOMADOPOR,@CODPERSONAEXTINTO,@LOCALIDAD,@ESTADOCIVIL,@CONYUGE,@PADRE,@MADRE,@NACIONALIDAD,@CODOBRASOCIAL1,@CODOBRASOCIAL2,@CAUSA,@RETIRADODE,@CODVELATORIO,@VELATORIO,@SALA,@HORASEPELIO,@ORDENRETIRO,@CODCEMENTERIO,@SEPULTURA,@CODPERSONASOLICITANTE1,@CODPERSONASOLICITANTE2,@PARENTESCO1,@PARENTESCO2,@DOCUMENTOFALLECIDO,@LIBRETACASAMIENTO,@TITULONICHOPARCELA,@RECIBOSOCIO,@RECIBOSUELDO,@CARNETOBRASOCIAL,@RESPONSO,@AVISODIARIO,@CORONAS,@CODTIPOATAUD,@CODCHOFERFURGON,@CODCHOFERFUNEBRE,@CODCHOFERPORTA,@CODCHOFERREMIS1,@CODCHOFERREMIS2,@CODCHOFERREMIS3,@OBSERVACIONES,@RETIRADOCUMENTACION," & CorregirNumeroDecimal(Me.Importe) & "," & CorregirNumeroDecimal(Me.Impuestos) & ",@CONFORMIDADEMITIDA,@PAGADO,@FACTURADO,0)"
            ' The parameter collection has to match the placeholders in strSQL by name. A
            ' placeholder with no parameter, or one never given a value, makes the command fail.
            comm = New MySqlCommand(strSQL, oBase.Conectar)
            comm.Parameters.Add("@NUMEROPRESUPUESTO", MySqlDbType.Int32)
            comm.Parameters.Add("@HORA", MySqlDbType.VarChar)
            comm.Parameters.Add("@FECHA", MySqlDbType.VarChar)
            comm.Parameters.Add("@CODTOMADOPOR", MySqlDbType.Int16)
            comm.Parameters.Add("@CODPERSONAEXTINTO", MySqlDbType.Int32)
            comm.Parameters.Add("@LOCALIDAD", MySqlDbType.VarChar)
            comm.Parameters.Add("@ESTADOCIVIL", MySqlDbType.VarChar)
            comm.Parameters.Add("@CONYUGE", MySqlDbType.VarChar)
            comm.Parameters.Add("@PADRE", MySqlDbType.VarChar)
            comm.Parameters.Add("@MADRE", MySqlDbType.VarChar)
            comm.Parameters.Add("@NACIONALIDAD", MySqlDbType.VarChar)
            comm.Parameters.Add("@CODOBRASOCIAL1", MySqlDbType.Int16)
            comm.Parameters.Add("@CODOBRASOCIAL2", MySqlDbType.Int16)
            comm.Parameters.Add("@CAUSA", MySqlDbType.VarChar)
            comm.Parameters.Add("@RETIRADODE", MySqlDbType.VarChar)
            comm.Parameters.Add("@CODVELATORIO", MySqlDbType.Int16)
            comm.Parameters.Add("@VELATORIO", MySqlDbType.VarChar)
            comm.Parameters.Add("@SALA", MySqlDbType.VarChar)
            comm.Parameters.Add("@HORASEPELIO", MySqlDbType.VarChar)
            comm.Parameters.Add("@ORDENRETIRO", MySqlDbType.VarChar)
            comm.Parameters.Add("@CODCEMENTERIO", MySqlDbType.Int16)
            comm.Parameters.Add("@SEPULTURA", MySqlDbType.VarChar)
            comm.Parameters.Add("@CODPERSONASOLICITANTE1", MySqlDbType.Int32)
            comm.Parameters.Add("@CODPERSONASOLICITANTE2", MySqlDbType.Int32)
            comm.Parameters.Add("@PARENTESCO1", MySqlDbType.Int16)
            comm.Parameters.Add("@PARENTESCO2", MySqlDbType.Int16)
            comm.Parameters.Add("@DOCUMENTOFALLECIDO", MySqlDbType.Int16)
            comm.Parameters.Add("@LIBRETACASAMIENTO", MySqlDbType.Int16)
            comm.Parameters.Add("@TITULONICHOPARCELA", MySqlDbType.Int16)
            comm.Parameters.Add("@RECIBOSOCIO", MySqlDbType.Int16)
            comm.Parameters.Add("@RECIBOSUELDO", MySqlDbType.Int16)
            comm.Parameters.Add("@CARNETOBRASOCIAL", MySqlDbType.Int16)
            comm.Parameters.Add("@RESPONSO", MySqlDbType.Int16)
            comm.Parameters.Add("@AVISODIARIO", MySqlDbType.Int16)
            comm.Parameters.Add("@CORONAS", MySqlDbType.Int16)
            comm.Parameters.Add("@CODTIPOATAUD", MySqlDbType.Int16)
            comm.Parameters.Add("@CODCHOFERFURGON", MySqlDbType.Int16)
            comm.Parameters.Add("@CODCHOFERFUNEBRE", MySqlDbType.Int16)
            comm.Parameters.Add("@CODCHOFERPORTA", MySqlDbType.Int16)
            comm.Parameters.Add("@CODCHOFERREMIS1", MySqlDbType.Int16)
            comm.Parameters.Add("@CODCHOFERREMIS2", MySqlDbType.Int16)
            comm.Parameters.Add("@CODCHOFERREMIS3", MySqlDbType.Int16)
            comm.Parameters.Add("@OBSERVACIONES", MySqlDbType.VarChar)
            comm.Parameters.Add("@RETIRADOCUMENTACION", MySqlDbType.VarChar)
            comm.Parameters.Add("@CONFORMIDADEMITIDA", MySqlDbType.Int16)
            comm.Parameters.Add("@PAGADO", MySqlDbType.Int16)
            comm.Parameters.Add("@FACTURADO", MySqlDbType.Int16)


            ' Values are set only after every parameter exists, because each assignment looks its
            ' parameter up by name.
            comm.Parameters("@NUMEROPRESUPUESTO").Value = Me.NumeroPresupuesto
            comm.Parameters("@HORA").Value = Me.Hora
            comm.Parameters("@CODTOMADOPOR").Value = Me.CodTomadoPor
            ' The person codes written here are the ones just produced by the persons' own Guardar
            ' calls.
            comm.Parameters("@CODPERSONAEXTINTO").Value = Me.Extinto.Codigo
            comm.Parameters("@LOCALIDAD").Value = Me.Localidad
            comm.Parameters("@ESTADOCIVIL").Value = Me.EstadoCivil
            comm.Parameters("@CONYUGE").Value = Me.Conyuge
            comm.Parameters("@PADRE").Value = Me.Padre
            comm.Parameters("@MADRE").Value = Me.Madre
            comm.Parameters("@NACIONALIDAD").Value = Me.Nacionalidad
            comm.Parameters("@CODOBRASOCIAL1").Value = Me.CodObraSocial1
            comm.Parameters("@CODOBRASOCIAL2").Value = Me.CodObraSocial2
            comm.Parameters("@CAUSA").Value = Me.Causa
            comm.Parameters("@RETIRADODE").Value = Me.RetiradoDe
            comm.Parameters("@CODVELATORIO").Value = Me.CodVelatorio
            comm.Parameters("@VELATORIO").Value = Me.Velatorio
            comm.Parameters("@SALA").Value = Me.Sala
            comm.Parameters("@HORASEPELIO").Value = Me.HoraSepelio
            comm.Parameters("@ORDENRETIRO").Value = Me.OrdenRetiro
            comm.Parameters("@CODCEMENTERIO").Value = Me.CodCementerio
            comm.Parameters("@SEPULTURA").Value = Me.Sepultura
            comm.Parameters("@CODPERSONASOLICITANTE1").Value = Me.Solicitante1.Codigo
            comm.Parameters("@CODPERSONASOLICITANTE2").Value = Me.Solicitante2.Codigo
            comm.Parameters("@PARENTESCO1").Value = Me.Parentesco1
            comm.Parameters("@PARENTESCO2").Value = Me.Parentesco2
            ' Each flag is written as 1 or 0. This matches MapearServicio, which reads only 1 as
            ' True, so a saved flag reloads with the same value.
            comm.Parameters("@DOCUMENTOFALLECIDO").Value = IIf(Me.DocumentoFallecido = True, 1, 0)
            comm.Parameters("@LIBRETACASAMIENTO").Value = IIf(Me.LibretaCasamiento = True, 1, 0)
            comm.Parameters("@TITULONICHOPARCELA").Value = IIf(Me.TituloNichoParcela = True, 1, 0)
            comm.Parameters("@RECIBOSOCIO").Value = IIf(Me.ReciboSocio = True, 1, 0)
            comm.Parameters("@RECIBOSUELDO").Value = IIf(Me.ReciboSueldo = True, 1, 0)
            comm.Parameters("@CARNETOBRASOCIAL").Value = IIf(Me.CarnetObraSocial = True, 1, 0)
            comm.Parameters("@RESPONSO").Value = IIf(Me.Responso = True, 1, 0)
            comm.Parameters("@AVISODIARIO").Value = IIf(Me.AvisoDiario = True, 1, 0)
            comm.Parameters("@CORONAS").Value = Me.Coronas
            comm.Parameters("@CODTIPOATAUD").Value = Me.CodTipoAtaud
            comm.Parameters("@CODCHOFERFURGON").Value = Me.CodChoferFurgon
            comm.Parameters("@CODCHOFERFUNEBRE").Value = Me.CodChoferFunebre
            comm.Parameters("@CODCHOFERPORTA").Value = Me.CodChoferPorta
            comm.Parameters("@CODCHOFERREMIS1").Value = Me.CodChoferRemis1
            comm.Parameters("@CODCHOFERREMIS2").Value = Me.CodChoferRemis2
            comm.Parameters("@CODCHOFERREMIS3").Value = Me.CodChoferRemis3
            comm.Parameters("@OBSERVACIONES").Value = Me.Observaciones
            comm.Parameters("@RETIRADOCUMENTACION").Value = Me.RetiraDocumentacion
            comm.Parameters("@CONFORMIDADEMITIDA").Value = IIf(Me.ConformidadEmitida = True, 1, 0)
            comm.Parameters("@PAGADO").Value = IIf(Me.Pagado = True, 1, 0)
            comm.Parameters("@FACTURADO").Value = IIf(Me.Facturado = True, 1, 0)

            ' A failure here comes after the child records were saved, so those stay written even
            ' though the service row is not inserted.
            comm.ExecuteNonQuery()
            ' After the insert, Codigo is the one this insert was given.
            Me.Codigo = CInt(comm.LastInsertedId)
            ' The persons were saved before the service had its code, so they are linked to it now.
            For Each oPersona As clsPersona In New clsPersona() {Me.Extinto, Me.Solicitante1, Me.Solicitante2}
                ' The persons already exist from the Guardar calls above. Modificar is used so
                ' that only their CodigoServicio changes to the new service code.
                oPersona.CodigoServicio = Me.Codigo
                oPersona.Modificar()
            Next
        Catch ex

            Throw ex
        End Try

        oServicioAGrabar = Nothing
        comm = Nothing
    End Sub

    ''' <summary>
    ''' Updates the stored service whose codigo equals Me.Codigo. The update leaves eliminado and
    ''' the CodPersona columns untouched, so it never undoes a soft delete and never relinks the
    ''' service to other persons.
    ''' </summary>
    Public Sub Modificar()
        Dim comm As MySqlCommand
        Dim strSQL As String

        ' A separate instance checks that the row exists, so Me keeps the values that are about to
        ' be written.
        Dim oServicioAModificar As clsServicio = New clsServicio
        ' BuscarUno has no eliminado filter, so a soft-deleted service can still be updated here.
        Dim resultado As Boolean = oServicioAModificar.BuscarUno(Me.Codigo)

        ' Nothing is written unless the row exists. The Else branch throws before any child record
        ' is touched.
        If resultado = True Then
            Dim ex As Exception
            Try
                ' The stored child codes replace the in-memory ones, so Modificar updates the same
                ' person records that the service row already points to.
                mExtinto.Codigo = oServicioAModificar.Extinto.Codigo
                mSolicitante1.Codigo = oServicioAModificar.Solicitante1.Codigo
                mSolicitante2.Codigo = oServicioAModificar.Solicitante2.Codigo
                ' They stay linked to this service, whatever CodigoServicio the in-memory ones hold.
                mExtinto.CodigoServicio = Me.Codigo
                mSolicitante1.CodigoServicio = Me.Codigo
                mSolicitante2.CodigoServicio = Me.Codigo

                ' Child records are updated before the service row. If one of these calls throws,
                ' the service row is not updated, but the children already written stay changed.
                mExtinto.Modificar()
                mSolicitante1.Modificar()
                mSolicitante2.Modificar()

                ' Only the three dates and the two amounts are placed directly in the text. Every
                ' other column is bound to a parameter, and the row is chosen by @CODIGO.
                strSQL = "update servicios set numeroPresupuesto=@NUMEROPRESUPUESTO,fecha = '" & Format(Fecha, strFormatoFechaMySql()) & "',hora=@HORA, nacimiento = '" & Format(Nacimiento, strFormatoFechaMySql()) & "' ,fechasepelio = '" & Format(FechaSepelio, strFormatoFechaMySql()) & "' ,CodTomadoPor=@CODTOMADOPOR,Localidad=@LOCALIDAD,Conyuge=@CONYUGE,Padre=@PADRE,Madre=@MADRE,Nacionalidad=@NACIONALIDAD,CodObraSocial1=@CODOBRASOCIAL1,CodObraSocial2=@CODOBRASOCIAL2,Causa=@CAUSA,RetiradoDe=@RETIRADODE,CodVelatorio=@CODVELATORIO,EstadoCivil=@ESTADOCIVIL,Velatorio=@VELATORIO,Sala=@SALA,HoraSepelio=@HORASEPELIO,OrdenRetiro=@ORDENRETIRO,CodCementerio=@CODCEMENTERIO,Sepultura=@SEPULTURA,Parentesco1=@PARENTESCO1,Parentesco2=@PARENTESCO2, DocumentoFallecido=@DOCUMENTOFALLECIDO,LibretaCasamiento=@LIBRETACASAMIENTO,TituloNichoParcela=@TITULONICHOPARCELA,ReciboSocio=@RECIBOSOCIO,ReciboSueldo=@RECIBOSUELDO,CarnetObraSocial=@CARNETOBRASOCIAL,Responso=@RESPONSO,AvisoDiario=@AVISODIARIO,Coronas=@CORONAS,CodTipoAtaud=@CODTIPOATAUD,CodChoferFurgon=@CODCHOFERFURGON,CodChoferFunebre=@CODCHOFERFUNEBRE,CodChoferPorta=@CODCHOFERPORTA,CodChoferRemis1=@CODCHOFERREMIS1,CodChoferRemis2=@CODCHOFERREMIS2,CodChoferRemis3=@CODCHOFERREMIS3,Observaciones=@OBSERVACIONES,RetiraDocumentacion=@RETIRADOCUMENTACION,Importe=" & CorregirNumeroDecimal(Me.Importe) & ",Impuestos=" & CorregirNumeroDecimal(Me.Impuestos) & ",ConformidadEmitida=@CONFORMIDADEMITIDA,Pagado=@PAGADO,Facturado=@FACTURADO  where codigo = @CODIGO"
                comm = New MySqlCommand(strSQL, oBase.Conectar)

                comm.Parameters.Add("@NUMEROPRESUPUESTO", MySqlDbType.Int32)
                comm.Parameters.Add("@HORA", MySqlDbType.VarChar)
                comm.Parameters.Add("@CODTOMADOPOR", MySqlDbType.Int16)
                comm.Parameters.Add("@LOCALIDAD", MySqlDbType.VarChar)
                comm.Parameters.Add("@ESTADOCIVIL", MySqlDbType.VarChar)
                comm.Parameters.Add("@CONYUGE", MySqlDbType.VarChar)
                comm.Parameters.Add("@PADRE", MySqlDbType.VarChar)
                comm.Parameters.Add("@MADRE", MySqlDbType.VarChar)
                comm.Parameters.Add("@NACIONALIDAD", MySqlDbType.VarChar)
                comm.Parameters.Add("@CODOBRASOCIAL1", MySqlDbType.Int16)
                comm.Parameters.Add("@CODOBRASOCIAL2", MySqlDbType.Int16)
                comm.Parameters.Add("@CAUSA", MySqlDbType.VarChar)
                comm.Parameters.Add("@RETIRADODE", MySqlDbType.VarChar)
                comm.Parameters.Add("@CODVELATORIO", MySqlDbType.Int16)
                comm.Parameters.Add("@VELATORIO", MySqlDbType.VarChar)
                comm.Parameters.Add("@SALA", MySqlDbType.VarChar)
                comm.Parameters.Add("@HORASEPELIO", MySqlDbType.VarChar)
                comm.Parameters.Add("@ORDENRETIRO", MySqlDbType.VarChar)
                comm.Parameters.Add("@CODCEMENTERIO", MySqlDbType.Int16)
                comm.Parameters.Add("@SEPULTURA", MySqlDbType.VarChar)
                comm.Parameters.Add("@PARENTESCO1", MySqlDbType.Int16)
                comm.Parameters.Add("@PARENTESCO2", MySqlDbType.Int16)
                comm.Parameters.Add("@DOCUMENTOFALLECIDO", MySqlDbType.Int16)
                comm.Parameters.Add("@LIBRETACASAMIENTO", MySqlDbType.Int16)
                comm.Parameters.Add("@TITULONICHOPARCELA", MySqlDbType.Int16)
                comm.Parameters.Add("@RECIBOSOCIO", MySqlDbType.Int16)
                comm.Parameters.Add("@RECIBOSUELDO", MySqlDbType.Int16)
                comm.Parameters.Add("@CARNETOBRASOCIAL", MySqlDbType.Int16)
                comm.Parameters.Add("@RESPONSO", MySqlDbType.Int16)
                comm.Parameters.Add("@AVISODIARIO", MySqlDbType.Int16)
                comm.Parameters.Add("@CORONAS", MySqlDbType.Int16)
                comm.Parameters.Add("@CODTIPOATAUD", MySqlDbType.Int16)
                comm.Parameters.Add("@CODCHOFERFURGON", MySqlDbType.Int16)
                comm.Parameters.Add("@CODCHOFERFUNEBRE", MySqlDbType.Int16)
                comm.Parameters.Add("@CODCHOFERPORTA", MySqlDbType.Int16)
                comm.Parameters.Add("@CODCHOFERREMIS1", MySqlDbType.Int16)
                comm.Parameters.Add("@CODCHOFERREMIS2", MySqlDbType.Int16)
                comm.Parameters.Add("@CODCHOFERREMIS3", MySqlDbType.Int16)
                comm.Parameters.Add("@OBSERVACIONES", MySqlDbType.VarChar)
                comm.Parameters.Add("@RETIRADOCUMENTACION", MySqlDbType.VarChar)
                comm.Parameters.Add("@CONFORMIDADEMITIDA", MySqlDbType.Int16)
                comm.Parameters.Add("@PAGADO", MySqlDbType.Int16)
                comm.Parameters.Add("@FACTURADO", MySqlDbType.Int16)
                ' @CODIGO carries Me.Codigo for the where clause. The other parameters match those
                ' of Guardar except the CodPersona ones.
                comm.Parameters.Add("@CODIGO", MySqlDbType.Int32)

                comm.Parameters("@NUMEROPRESUPUESTO").Value = Me.NumeroPresupuesto
                comm.Parameters("@HORA").Value = Me.Hora
                comm.Parameters("@CODTOMADOPOR").Value = Me.CodTomadoPor
                comm.Parameters("@LOCALIDAD").Value = Me.Localidad
                comm.Parameters("@ESTADOCIVIL").Value = Me.EstadoCivil
                comm.Parameters("@CONYUGE").Value = Me.Conyuge
                comm.Parameters("@PADRE").Value = Me.Padre
                comm.Parameters("@MADRE").Value = Me.Madre
                comm.Parameters("@NACIONALIDAD").Value = Me.Nacionalidad
                comm.Parameters("@CODOBRASOCIAL1").Value = Me.CodObraSocial1
                comm.Parameters("@CODOBRASOCIAL2").Value = Me.CodObraSocial2
                comm.Parameters("@CAUSA").Value = Me.Causa
                comm.Parameters("@RETIRADODE").Value = Me.RetiradoDe
                comm.Parameters("@CODVELATORIO").Value = Me.CodVelatorio
                comm.Parameters("@VELATORIO").Value = Me.Velatorio
                comm.Parameters("@SALA").Value = Me.Sala
                comm.Parameters("@HORASEPELIO").Value = Me.HoraSepelio
                comm.Parameters("@ORDENRETIRO").Value = Me.OrdenRetiro
                comm.Parameters("@CODCEMENTERIO").Value = Me.CodCementerio
                comm.Parameters("@SEPULTURA").Value = Me.Sepultura
                comm.Parameters("@PARENTESCO1").Value = Me.Parentesco1
                comm.Parameters("@PARENTESCO2").Value = Me.Parentesco2
                comm.Parameters("@DOCUMENTOFALLECIDO").Value = IIf(Me.DocumentoFallecido = True, 1, 0)
                comm.Parameters("@LIBRETACASAMIENTO").Value = IIf(Me.LibretaCasamiento = True, 1, 0)
                comm.Parameters("@TITULONICHOPARCELA").Value = IIf(Me.TituloNichoParcela = True, 1, 0)
                comm.Parameters("@RECIBOSOCIO").Value = IIf(Me.ReciboSocio = True, 1, 0)
                comm.Parameters("@RECIBOSUELDO").Value = IIf(Me.ReciboSueldo = True, 1, 0)
                comm.Parameters("@CARNETOBRASOCIAL").Value = IIf(Me.CarnetObraSocial = True, 1, 0)
                comm.Parameters("@RESPONSO").Value = IIf(Me.Responso = True, 1, 0)
                comm.Parameters("@AVISODIARIO").Value = IIf(Me.AvisoDiario = True, 1, 0)
                comm.Parameters("@CORONAS").Value = Me.Coronas
                comm.Parameters("@CODTIPOATAUD").Value = Me.CodTipoAtaud
                comm.Parameters("@CODCHOFERFURGON").Value = Me.CodChoferFurgon
                comm.Parameters("@CODCHOFERFUNEBRE").Value = Me.CodChoferFunebre
                comm.Parameters("@CODCHOFERPORTA").Value = Me.CodChoferPorta
                comm.Parameters("@CODCHOFERREMIS1").Value = Me.CodChoferRemis1
                comm.Parameters("@CODCHOFERREMIS2").Value = Me.CodChoferRemis2
                comm.Parameters("@CODCHOFERREMIS3").Value = Me.CodChoferRemis3
                comm.Parameters("@OBSERVACIONES").Value = Me.Observaciones
                comm.Parameters("@RETIRADOCUMENTACION").Value = Me.RetiraDocumentacion
                comm.Parameters("@CONFORMIDADEMITIDA").Value = IIf(Me.ConformidadEmitida = True, 1, 0)
                comm.Parameters("@PAGADO").Value = IIf(Me.Pagado = True, 1, 0)
                comm.Parameters("@FACTURADO").Value = IIf(Me.Facturado = True, 1, 0)
                comm.Parameters("@CODIGO").Value = Me.Codigo

                comm.ExecuteNonQuery()
            Catch ex

                Throw ex
            End Try
        Else
            ' The message names the Número de Presupuesto, but the lookup that failed was by
            ' Codigo.
            Throw New System.Exception("El Número de Presupuesto a Modificar no se encuentra.")
        End If
    End Sub

#End Region

#Region "Impresión"
    ''' <summary>
    ''' Converts centimetres to points (1/72 inch) for pages drawn with PageUnit = Point. For
    ''' example, 2.54 gives 72.
    ''' </summary>
    Function CmAPuntos(ByVal cm As Single, Optional ByVal x As Boolean = True) As Single
        If x = True Then
            ' Worked example: the 20 cm right edge used on both pages becomes 20 * 72 / 2.54 ≈
            ' 566.9 points. The 0.02 cm pen width becomes about 0.567 points.
            CmAPuntos = cm * 72 / 2.54
        Else
            CmAPuntos = cm * 72 / 2.54
        End If
    End Function

    ''' <summary>
    ''' Prints two separate one-page documents: the order first, then the received documents and
    ''' assigned personnel. Both use the values currently held in this instance, so load or fill it
    ''' before calling.
    ''' </summary>
    Public Sub ImprimirServicio()

        ' PrintPage handlers run inside Print(), so their exceptions surface in this Try.
        Try
            'Imprime el servicio
            Dim prdocOrden As New PrintDocument
            ' Two PrintDocuments make two print jobs, each with its own PrintPage handler drawing
            ' one page.
            Dim prdocConformidad As New PrintDocument
            ' The handlers are instance methods, so they read this object's fields when Print
            ' raises PrintPage, not when the handlers are attached.
            AddHandler prdocOrden.PrintPage, AddressOf ImprimeServicioHoja1
            AddHandler prdocConformidad.PrintPage, AddressOf ImprimeServicioHoja2
            ' Both documents are set to portrait, and every coordinate on both pages assumes that
            ' orientation.
            prdocOrden.DefaultPageSettings.Landscape = False
            ' Print() returns only after the page handler has run, so the order prints before the
            ' second document starts.
            prdocOrden.Print()

            prdocConformidad.DefaultPageSettings.Landscape = False
            ' The second job starts only after the first Print returns. An exception from the
            ' first document skips this one, because both share the same Try.
            prdocConformidad.Print()
        Catch ex As Exception
            ' Printing errors are shown in a message box, not thrown, so callers get no failure
            ' signal.
            MsgBox("Servicio.Imprimir: " & ex.ToString)
        End Try

    End Sub


    Private Sub ImprimeServicioHoja1(ByVal sender As Object, ByVal ePrint As PrintPageEventArgs)

        ' The PictureBox only holds the logo loaded from a fixed file path. Image.FromFile throws
        ' if that file is missing, and the exception ends in the message box shown by
        ' ImprimirServicio.
        Dim picLogo As PictureBox = New PictureBox

        Dim bFont6 As Font
        Dim bFont7 As Font
        Dim bFont8 As Font
        Dim bFont10 As Font
        Dim bFont9 As Font
        Dim bFont9_5 As Font
        Dim strTexto As String
        Dim brush1 As Brush = Brushes.Black
        ' With PageUnit set to Point, this width comes to about 0.57 points.
        Dim pen1 As Pen = New Pen(Color.Black, CmAPuntos(0.02))

        Dim fY1 As Single
        Dim fX1 As Single
        Dim fX2 As Single
        Dim fXcuadro As Single
        Dim oDifY1 As Single
        Dim oDifY2 As Single
        Dim oDifY3 As Single
        Dim strCarruajes As String
        Dim strArgumental As String
        Dim strTanato As String
        Dim strDireccionRBIO As String
        Dim strDireccionGB As String
        Dim strDireccionBRDA As String
        Dim strWeb As String
        Dim strConformidad1 As String
        Dim strConformidad2 As String
        Dim strConformidad3 As String
        Dim oEmpTomado As New clsEmpleado
        Dim oObraSocial As New clsObraSocial
        Dim oObraSocial2 As New clsObraSocial
        Dim oCementerio As New clsCementerio
        Dim oVelatorio As New clsFuneraria
        Dim oObraSocialTomado As New clsObraSocial
        Dim oPariente As New clsParentesco
        Dim oPariente2 As New clsParentesco
        Dim oiTipoDoc As New clsTipoDocumento
        Dim oiTipoDoc2 As New clsTipoDocumento
        Dim oiTipoDoc3 As New clsTipoDocumento

        'Cargo la imagen desde un archivo
        picLogo.Image = System.Drawing.Image.FromFile("c:\logo2.jpg")

        ' All coordinates from here on are points. Values built with CmAPuntos are given in
        ' centimetres and converted to points.
        ePrint.Graphics.PageUnit = GraphicsUnit.Point

        ' This Font constructor takes its size in points, so the text size does not depend on the
        ' PageUnit set above.
        bFont6 = New Font("Arial", 6, FontStyle.Regular)
        bFont7 = New Font("Arial", 7, FontStyle.Regular)
        bFont8 = New Font("Arial", 8, FontStyle.Regular)
        bFont9 = New Font("Arial", 9, FontStyle.Regular)
        bFont9_5 = New Font("Arial", 9.5, FontStyle.Regular)
        bFont10 = New Font("Arial", 10, FontStyle.Regular)

        ' X positions are in centimetres. Left-column labels start at fX1 = 1.0, right-column
        ' labels at fX2 = 10.5, and most underlines end at 20 cm.
        fX1 = 1.0
        fX2 = 10.5
        fXcuadro = 2.5 'inicio del área de contenidos
        oDifY1 = 0.4
        oDifY2 = 6.4
        oDifY3 = 0.7

        ' Fixed header texts, drawn as the letterhead block in the top-left corner.
        strCarruajes = "FUNERARIA EJEMPLO S.R.L."
        strArgumental = "SERVICIOS EXEQUIALES - TRASLADOS - REPATRIACIONES"
        strTanato = "TRATAMIENTO  DE TANATOESTÉTICA Y TANATOPRAXIA"
        strDireccionRBIO = "Calle Ejemplo 100 - Ciudad Ejemplo - Tel: (000) 000 0000"
        strDireccionGB = "Avenida Modelo 200 - Localidad Modelo - Tel: (000) 000 0001"
        strDireccionBRDA = "Pasaje Muestra 300 - Pueblo Muestra - Tel: (000) 000 0002"
        strWeb = "www.funerariaejemplo.example"

        ' The three fixed certificate lines drawn near the bottom of page 1, from 22.0 cm down.
        strConformidad1 = "El que suscribe manifiesta su total conformidad con el servicio de sepelio realizado y que nada tiene que reclamar por"
        strConformidad2 = "este concepto ni por ningún otro a FUNERARIA EJEMPLO S.R.L."
        strConformidad3 = "Dejo constancia de haber sido informado del pago de los impuestos y movimientos de lapida correspondiente al Cementerio"
        '******************************************************************
        oEmpTomado.BuscarUno(Me.CodTomadoPor)
        ' Each code is resolved to its description before drawing starts, so all the drawing below
        ' works only with loaded objects.
        oObraSocial.BuscarUno(Me.CodObraSocial1)
        ' Each code gets its own lookup object, because both obra sociales, both parentescos and
        ' all three document types must stay loaded at the same time while drawing.
        oObraSocial2.BuscarUno(Me.CodObraSocial2)
        oCementerio.BuscarUno(Me.CodCementerio)
        oVelatorio.BuscarUno(Me.CodVelatorio)
        oPariente.BuscarUno(Me.Parentesco1)
        oPariente2.BuscarUno(Me.Parentesco2)
        ' The document type codes come from the person objects, not from the service row.
        oiTipoDoc.BuscarUno(Me.Extinto.TipoDoc)
        oiTipoDoc2.BuscarUno(Me.Solicitante1.TipoDoc)
        oiTipoDoc3.BuscarUno(Me.Solicitante2.TipoDoc)

        With ePrint.Graphics

            ' The logo goes 3.7 cm across and 0.6 cm down.
            .DrawImage(picLogo.Image, New Point(CmAPuntos(3.7), CmAPuntos(0.6)))
            'Cabezal
            '***********************************************************
            .DrawLine(pen1, CmAPuntos(1.4, True), CmAPuntos(2.5, True), CmAPuntos(9.1, True), CmAPuntos(2.5, True))
            ' The company name sits between two rules at 2.5 cm and 3.2 cm, each drawn from 1.4 to
            ' 9.1 cm.
            .DrawString(strCarruajes, bFont10, brush1, CmAPuntos(1.7, True), CmAPuntos(2.7, False))
            .DrawLine(pen1, CmAPuntos(1.4, True), CmAPuntos(3.2, True), CmAPuntos(9.1, True), CmAPuntos(3.2, True))
            .DrawString(strArgumental, bFont7, brush1, CmAPuntos(1.5, True), CmAPuntos(3.6, False))
            .DrawString(strTanato, bFont7, brush1, CmAPuntos(1.5, True), CmAPuntos(4.0, False))
            .DrawString(strDireccionRBIO, bFont7, brush1, CmAPuntos(1.5, True), CmAPuntos(4.4, False))
            .DrawString(strDireccionGB, bFont7, brush1, CmAPuntos(1.5, True), CmAPuntos(4.7, False))
            .DrawString(strDireccionBRDA, bFont7, brush1, CmAPuntos(1.5, True), CmAPuntos(5.0, False))
            .DrawString(strWeb, bFont6, brush1, CmAPuntos(1.5, True), CmAPuntos(5.4, False))

            ' *************************************************************
            'Caja Capa
            .DrawString("Fecha:", bFont10, brush1, CmAPuntos(13.5, True), CmAPuntos(3.0, False))
            ' The date, hour, number and "Tomado por" box sits at the top right. Labels start at
            ' 13.5 cm, rows are 0.4 cm apart from 3.0 to 3.8 cm, and the underlines end at 20 cm.
            .DrawString(Format(Me.Fecha, "dd/MM/yyyy"), bFont10, brush1, CmAPuntos(14.6, True), CmAPuntos(3.0, False))
            .DrawLine(pen1, CmAPuntos(14.6, True), CmAPuntos(3.4, True), CmAPuntos(16.8, True), CmAPuntos(3.4, True))
            .DrawString("Hora:", bFont10, brush1, CmAPuntos(16.8, True), CmAPuntos(3.0, False))
            .DrawString(Me.Hora, bFont10, brush1, CmAPuntos(17.7, True), CmAPuntos(3.0, False))
            .DrawLine(pen1, CmAPuntos(17.7, True), CmAPuntos(3.4, True), CmAPuntos(20, True), CmAPuntos(3.4, True))
            .DrawString("Servicio:", bFont9, brush1, CmAPuntos(13.5, True), CmAPuntos(3.4, False))
            ' The Int32 number is converted to text for DrawString.
            .DrawString(Me.NumeroPresupuesto, bFont10, brush1, CmAPuntos(14.8, True), CmAPuntos(3.4, False))
            .DrawLine(pen1, CmAPuntos(14.8, True), CmAPuntos(3.8, True), CmAPuntos(20, True), CmAPuntos(3.8, True))
            .DrawString("Tomado por:", bFont9, brush1, CmAPuntos(13.5, True), CmAPuntos(3.8, False))
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(15.4, True), CmAPuntos(3.8, False))
            .DrawLine(pen1, CmAPuntos(15.4, True), CmAPuntos(4.2, True), CmAPuntos(20, True), CmAPuntos(4.2, True))

            'EXTINTO
            '------------------------------------------------------------------
            .DrawLine(pen1, CmAPuntos(fX1, True), CmAPuntos(6, True), CmAPuntos(20, True), CmAPuntos(6, True))
            ' oDifY2 is the current row's text top in centimetres, and fY1 is its underline, 0.4
            ' cm lower. For example, the first row sits at 6.4 cm with its line at 6.8 cm, and
            ' each later row moves down 0.7 cm.
            fY1 = oDifY2 + oDifY1
            ' The name is printed as "Apellidos, Nombres" from the Extinto object.
            .DrawString("EXTINTO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Extinto.Apellidos & ", " & Extinto.Nombres, bFont10, brush1, CmAPuntos(fXcuadro, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(fXcuadro, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'T/Nº DOCUMENTO
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("T/Nº DOCUMENTO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' The underline runs from 3.5 to 10.5 cm, and only the document type's Descricpcion is
            ' drawn on it.
            .DrawLine(pen1, CmAPuntos(3.5, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString(oiTipoDoc.Descricpcion, bFont10, brush1, CmAPuntos(3.6, True), CmAPuntos(oDifY2, False))


            .DrawString("NACIMIENTO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            ' NACIMIENTO shares this row with the document type and sits in the right column at
            ' fX2.
            .DrawLine(pen1, CmAPuntos(12.6, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))
            ' This Date uses the default string conversion, so its format follows the system
            ' culture, while Fecha and FechaSepelio use dd/MM/yyyy.
            .DrawString(Nacimiento, bFont10, brush1, CmAPuntos(12.6, True), CmAPuntos(oDifY2, False))

            'DOMICILIO
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("DOMICILIO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' The address comes from the Extinto object. LOCALIDAD on the same row is the
            ' service's own Localidad field.
            .DrawString(Extinto.Domicilio, bFont10, brush1, CmAPuntos(2.6, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.6, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("LOCALIDAD:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(Localidad, bFont10, brush1, CmAPuntos(12.3, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12.3, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'CONYUGE
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            ' Conyuge, EstadoCivil, Padre, Madre and Nacionalidad are the service's own text
            ' fields and are printed as stored. Each sits on its own row, 0.7 cm below the
            ' previous one.
            .DrawString("CONYUGE:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Conyuge, bFont10, brush1, CmAPuntos(2.6, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.5, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1, True))
            .DrawString("ESTADO CIVIL:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(EstadoCivil, bFont10, brush1, CmAPuntos(12.7, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12.6, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'PADRE/MADRE
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("PADRE:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Padre, bFont10, brush1, CmAPuntos(2.1, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.0, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1, True))
            .DrawString("MADRE:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(Madre, bFont10, brush1, CmAPuntos(11.7, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.6, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-NACIONALIDAD
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("NACIONALIDAD:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Nacionalidad, bFont10, brush1, CmAPuntos(3.3, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(3.2, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-OBRA SOCIAL1- 
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("OBRA SOCIAL:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Each column shows the RazonSocial of the obra social found by its code:
            ' CodObraSocial1 on the left and CodObraSocial2 on the right.
            .DrawString(oObraSocial.RazonSocial, bFont10, brush1, CmAPuntos(3.1, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(3.0, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1, True))
            .DrawString("OBRA SOCIAL 2:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(oObraSocial2.RazonSocial, bFont10, brush1, CmAPuntos(12.8, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12.7, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'CAUSA/FALLECIMIENTO
            oDifY2 = oDifY2 + oDifY3
            ' Moving down twice leaves one blank row before CAUSA, which lands at 12.0 cm.
            fY1 = oDifY2 + oDifY1
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            ' On the CAUSA row at 12.0 cm, the label has a short underline from 2.0 to 7.0 cm,
            ' followed by the ENFERMEDAD and MUERTE VIOLENTA boxes.
            .DrawString("CAUSA:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.0, True), CmAPuntos(fY1, True), CmAPuntos(7.0, True), CmAPuntos(fY1 + 0, True))
            .DrawString("ENFERMEDAD:", bFont8, brush1, CmAPuntos(7, True), CmAPuntos(oDifY2, False))

            ' Causa "E" marks ENFERMEDAD and "M" marks MUERTE VIOLENTA. Any other value leaves
            ' both boxes empty.
            strTexto = IIf(Me.Causa = "E", "X", "")
            ' The ENFERMEDAD mark is drawn at 11.4 cm, on the underline that spans 9.0 to 14 cm.
            .DrawString(strTexto, bFont10, brush1, CmAPuntos(11.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(9.0, True), CmAPuntos(fY1, True), CmAPuntos(14, True), CmAPuntos(fY1 + 0, True))
            .DrawString("MUERTE VIOLENTA:", bFont8, brush1, CmAPuntos(14.0, True), CmAPuntos(oDifY2, False))

            strTexto = IIf(Me.Causa = "M", "X", "")
            ' The MUERTE VIOLENTA mark is drawn at 18.3 cm, inside the underline from 16.8 to 20
            ' cm.
            .DrawString(strTexto, bFont10, brush1, CmAPuntos(18.3, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(16.8, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-CUERPO RETIRADO DE:-
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("CUERPO RETIRADO DE:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' The pickup place sits on the row at 12.7 cm and is printed as stored.
            .DrawString(RetiradoDe, bFont10, brush1, CmAPuntos(4.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(4.3, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-VELATORIO-
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("VELATORIO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' The wake line shows the address of the clsFuneraria looked up by CodVelatorio, not
            ' the Velatorio text field.
            .DrawString(oVelatorio.Domicilio, bFont10, brush1, CmAPuntos(2.7, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.6, True), CmAPuntos(fY1, True), CmAPuntos(15.5, True), CmAPuntos(fY1, True))
            ' fX2 + 5 puts SALA at 15.5 cm, exactly where the wake underline ends.
            .DrawString("SALA:", bFont8, brush1, CmAPuntos(fX2 + 5, True), CmAPuntos(oDifY2, False))
            .DrawString(Sala, bFont10, brush1, CmAPuntos(16.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(16.3, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-SEPELIO-
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("SEPELIO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Format(FechaSepelio, "dd/MM/yyyy"), bFont10, brush1, CmAPuntos(2.3, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.2, True), CmAPuntos(fY1, True), CmAPuntos(5.5, True), CmAPuntos(fY1, True))
            ' fX2 - 5 puts HORA at 5.5 cm, where the burial date's underline ends.
            .DrawString("HORA:", bFont8, brush1, CmAPuntos(fX2 - 5, True), CmAPuntos(oDifY2, False))
            .DrawString(HoraSepelio, bFont10, brush1, CmAPuntos(6.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(6.3, True), CmAPuntos(fY1, True), CmAPuntos(13.5, True), CmAPuntos(fY1 + 0, True))
            ' fX2 + 3 puts this label at 13.5 cm, where the burial hour's underline ends.
            .DrawString("ORDEN DE RETIRO Nº:", bFont8, brush1, CmAPuntos(fX2 + 3, True), CmAPuntos(oDifY2, False))
            .DrawString(OrdenRetiro, bFont10, brush1, CmAPuntos(16.7, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(16.6, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-Cementerio-
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("CEMENTERIO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' The cemetery row sits at 14.8 cm and shows the RazonSocial resolved from
            ' CodCementerio before drawing.
            .DrawString(oCementerio.RazonSocial, bFont10, brush1, CmAPuntos(3.1, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(3.0, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1, True))
            .DrawString("PANTEON:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            ' Sepultura "P" marks PANTEON and "T" marks TIERRA. "P" is the default from
            ' Initialize.
            strTexto = IIf(Me.Sepultura = "P", "X", "")
            .DrawString(strTexto, bFont10, brush1, CmAPuntos(14.2, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12, True), CmAPuntos(fY1, True), CmAPuntos(16.5, True), CmAPuntos(fY1 + 0, True))

            ' fX2 + 6 puts TIERRA at 16.5 cm, where the PANTEON underline ends.
            .DrawString("TIERRA:", bFont8, brush1, CmAPuntos(fX2 + 6, True), CmAPuntos(oDifY2, False))
            strTexto = IIf(Me.Sepultura = "T", "X", "")
            .DrawString(strTexto, bFont10, brush1, CmAPuntos(18.9, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(17.7, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'SOLICITANTES
            '*******************************************************
            oDifY2 = oDifY2 + oDifY3
            ' Moves down twice for a blank row before the requester headers, which land at 16.2
            ' cm. The left column is Solicitante1 and the right column is Solicitante2.
            oDifY2 = oDifY2 + oDifY3
            ' The headers at 16.2 cm have no underline. The rows below them step 0.7 cm from 16.9
            ' cm down to 20.4 cm.
            .DrawString("SOLICITANTE 1:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString("SOLICITANTE 2:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))

            '- NOMBRE -
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("NOMBRE:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Each requester row draws Solicitante1 on the left and Solicitante2 on the right.
            ' Their underlines end at 10.5 cm and 20 cm.
            .DrawString(Solicitante1.Nombres, bFont10, brush1, CmAPuntos(2.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.3, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("NOMBRE:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(Solicitante2.Nombres, bFont10, brush1, CmAPuntos(11.9, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.8, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '- APELLIDO -
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("APELLIDO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Solicitante1.Apellidos, bFont10, brush1, CmAPuntos(2.5, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.4, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("APELLIDO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(Solicitante2.Apellidos, bFont10, brush1, CmAPuntos(12.0, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.9, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '- DOMICILIO -
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("DOMICILIO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(Solicitante1.Domicilio, bFont10, brush1, CmAPuntos(2.6, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.5, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("DOMICILIO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(Solicitante2.Domicilio, bFont10, brush1, CmAPuntos(12.1, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12.0, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '-T / Nº DOC-
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("T/Nº DOC:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Each column prints the type description resolved before drawing: oiTipoDoc2 for
            ' Solicitante1 and oiTipoDoc3 for Solicitante2.
            .DrawString(oiTipoDoc2.Descricpcion, bFont10, brush1, CmAPuntos(2.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.3, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("T/Nº DOC:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(oiTipoDoc3.Descricpcion, bFont10, brush1, CmAPuntos(11.9, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.8, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1 + 0, True))

            '- TELEFONO -
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("TELEFONO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Only TelefonoFijo is printed for each requester.
            .DrawString(Solicitante1.TelefonoFijo, bFont10, brush1, CmAPuntos(2.6, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.5, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("TELEFONO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(Solicitante2.TelefonoFijo, bFont10, brush1, CmAPuntos(12.2, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12.1, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            '- PARENTESCO -
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            .DrawString("PARENTESCO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Parentesco1 pairs with Solicitante1 through oPariente, and Parentesco2 pairs with
            ' Solicitante2 through oPariente2.
            .DrawString(oPariente.Descricpcion, bFont10, brush1, CmAPuntos(3.1, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(3.0, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            .DrawString("PARENTESCO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(oPariente2.Descricpcion, bFont10, brush1, CmAPuntos(12.5, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(12.5, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            ' - Certificado de conformidad-
            '*******************************************************
            .DrawString(strConformidad1, bFont9_5, brush1, CmAPuntos(fX1, True), CmAPuntos(22.0, False))
            ' The certificate has fixed positions from 22.0 cm. The last requester row ends at
            ' 20.8 cm, so adding more than one row above will overlap this text.
            .DrawString(strConformidad2, bFont9_5, brush1, CmAPuntos(fX1, True), CmAPuntos(22.5, False))
            .DrawString(strConformidad3, bFont9_5, brush1, CmAPuntos(fX1, True), CmAPuntos(23.0, False))

            ' Two lines at 23.9 cm frame the text "que son $". No service field is drawn on them.
            .DrawLine(pen1, CmAPuntos(fX1, True), CmAPuntos((23.5 + oDifY1), True), CmAPuntos(10.5, True), CmAPuntos((23.5 + oDifY1 + 0), True))
            .DrawString("que son $ ", bFont9_5, brush1, CmAPuntos(10.5, True), CmAPuntos(23.5, False))
            .DrawLine(pen1, CmAPuntos(12.2, True), CmAPuntos((23.5 + oDifY1 + 0), True), CmAPuntos(20, True), CmAPuntos((23.5 + oDifY1), True))

            ' - Tres Cajas (inferior):

            '        -Lugar y Fecha (conformidad)-
            oDifY2 = 25.7
            '*******************************************************
            .DrawString("Lugar y Fecha", bFont9, brush1, CmAPuntos(3, True), CmAPuntos(oDifY2, False))
            ' The signature captions sit at a fixed 25.7 cm, under a rule drawn 0.1 cm above them.
            .DrawString("Solicitante 1", bFont9, brush1, CmAPuntos(9.8, True), CmAPuntos(oDifY2, False))
            .DrawString("Solicitante 2", bFont9, brush1, CmAPuntos(16, True), CmAPuntos(oDifY2, False))
            ' The rule at 25.6 cm runs across the page from 1 to 20 cm, above all three captions.
            .DrawLine(pen1, CmAPuntos(1, True), CmAPuntos(oDifY2 - 0.1, True), CmAPuntos(20, True), CmAPuntos(oDifY2 - 0.1, True))


            ' Each document prints exactly one page.
            ePrint.HasMorePages = False
        End With
        ' The page is drawn: the logo file and the drawing objects are released.
        For Each oRecurso As IDisposable In New IDisposable() {picLogo.Image, picLogo, bFont6, bFont7, bFont8, bFont9, bFont9_5, bFont10, pen1}
            ' brush1 is the shared stock black brush, so it is left out of this list. The image is
            ' disposed before the PictureBox that holds it.
            oRecurso.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Page 2 resolves codes while it draws, right before each use, unlike page 1, which resolves
    ''' them all first.
    ''' </summary>
    Private Sub ImprimeServicioHoja2(ByVal sender As Object, ByVal ePrint As PrintPageEventArgs)
        Dim bFont8 As Font
        Dim bFont9_5 As Font
        Dim bFont10 As Font
        Dim brush1 As Brush = Brushes.Black
        Dim pen1 As Pen

        Dim fY1 As Single
        Dim fX1 As Single
        Dim fX2 As Single
        Dim fXi As Single
        Dim fXj As Single
        Dim fXk As Single
        Dim fXl As Single
        Dim fXcuadro As Single
        Dim oDifY1 As Single
        Dim oDifY2 As Single
        Dim oDifY3 As Single

        Dim strObservaciones As String
        Dim oEmpTomado As New clsEmpleado
        ' Used once, for the ATAUD line.
        Dim oTipoAtaud As New clsTipoAtaud

        ' Page 2 uses its own layout: rows start at 3.3 cm and step 0.6 cm, instead of 0.7 cm as
        ' on page 1.
        oDifY1 = 0.4
        ePrint.Graphics.PageUnit = GraphicsUnit.Point

        '******************************

        bFont8 = New Font("Arial", 8, FontStyle.Regular)
        bFont9_5 = New Font("Arial", 9.5, FontStyle.Regular)
        bFont10 = New Font("Arial", 10, FontStyle.Regular)

        brush1 = Brushes.Black
        pen1 = New Pen(Color.Black, CmAPuntos(0.02))
        oDifY1 = 0.4

        ' The column origins are the same as on page 1: fX1 = 1.0 cm and fX2 = 10.5 cm.
        fX1 = 1.0
        fX2 = 10.5
        fXcuadro = 2.5
        oDifY2 = 3.3
        oDifY3 = 0.6
        '******************************
        fXi = 5
        ' fXi/fXj are the SI/NO columns of the left pair and fXk/fXl those of the right pair. The
        ' X is drawn 0.5 cm to the right of the chosen label.
        fXj = 7.9
        ' Worked example: the left pair's X falls at 5.5 cm (SI) or 8.4 cm (NO), and the right
        ' pair's at 15.1 cm or 17.2 cm.
        fXk = 14.6
        fXl = 16.7

        With ePrint.Graphics
            '- Título DOCUMENTACION RECIBIDA
            '-------------------------------------------------------------
            .DrawString("DOCUMENTACION RECIBIDA", bFont10, brush1, CmAPuntos(8, True), CmAPuntos(2.2, False))
            ' The title sits at 2.2 cm and is underlined at 2.6 cm between 8 and 13 cm.
            .DrawLine(pen1, CmAPuntos(8, True), CmAPuntos(2.2 + oDifY1, True), CmAPuntos(13, True), CmAPuntos(2.2 + oDifY1, True))

            ' The first pair of flags, DOC. DEL FALLECIDO and LIBRETA DE CASAMIENTO, sits on the
            ' row at 3.3 cm.
            .DrawString("DOC. DEL FALLECIDO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString("SI", bFont8, brush1, CmAPuntos(fXi, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXj, True), CmAPuntos(oDifY2, False))

            ' Every flag marks either SI or NO. A False value, including the default, always
            ' prints NO.
            If Me.DocumentoFallecido = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXi + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXj + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            .DrawString("LIBRETA DE CASAMIENTO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString("SI", bFont8, brush1, CmAPuntos(fXk, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXl, True), CmAPuntos(oDifY2, False))
            If Me.LibretaCasamiento = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXk + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXl + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            '***********************************************************************************
            oDifY2 = oDifY2 + oDifY3
            ' The later flag rows fall at 3.9, 4.5 and 5.1 cm, and each holds one left flag and
            ' one right flag.
            .DrawString("TITULO NICHO/PARCELA:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString("RECIBO DE SOCIO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString("SI", bFont8, brush1, CmAPuntos(fXi, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXj, True), CmAPuntos(oDifY2, False))

            .DrawString("SI", bFont8, brush1, CmAPuntos(fXk, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXl, True), CmAPuntos(oDifY2, False))

            If Me.TituloNichoParcela = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXi + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXj + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            If Me.ReciboSocio = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXk + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXl + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            '***********************************************************************************
            oDifY2 = oDifY2 + oDifY3
            .DrawString("RECIBO DE SUELDO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString("CARNET OBRA SOCIAL:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString("SI", bFont8, brush1, CmAPuntos(fXi, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXj, True), CmAPuntos(oDifY2, False))

            .DrawString("SI", bFont8, brush1, CmAPuntos(fXk, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXl, True), CmAPuntos(oDifY2, False))

            If Me.ReciboSueldo = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXi + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXj + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            If Me.CarnetObraSocial = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXk + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXl + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            '***********************************************************************************
            oDifY2 = oDifY2 + oDifY3
            .DrawString("RESPONSO:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString("AVISO DIARIO:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString("SI", bFont8, brush1, CmAPuntos(fXi, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXj, True), CmAPuntos(oDifY2, False))

            .DrawString("SI", bFont8, brush1, CmAPuntos(fXk, True), CmAPuntos(oDifY2, False))
            .DrawString("NO", bFont8, brush1, CmAPuntos(fXl, True), CmAPuntos(oDifY2, False))

            If Me.Responso = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXi + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXj + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            If Me.AvisoDiario = True Then
                .DrawString("X", bFont10, brush1, CmAPuntos(fXk + 0.5, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("X", bFont10, brush1, CmAPuntos(fXl + 0.5, True), CmAPuntos(oDifY2, False))
            End If

            '***********************************************************************************
            oDifY2 = oDifY2 + oDifY3
            '***********************************************************************************
            oDifY2 = oDifY2 + oDifY3
            ' Moving down twice leaves a blank row, so CORONAS lands at 6.3 cm.
            fY1 = oDifY2 + oDifY1
            .DrawString("CORONAS:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Coronas is converted from Int32 to text, so the default value prints as "0".
            .DrawString(Me.Coronas, bFont10, brush1, CmAPuntos(2.5, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.5, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))
            'ATAUD
            oTipoAtaud.BuscarUno(Me.CodTipoAtaud)
            .DrawString("ATAUD:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            ' This prints the coffin type's Descricpcion. Its underline stops at fXl = 16.7 cm,
            ' where the Sepultura word begins.
            .DrawString(oTipoAtaud.Descricpcion, bFont10, brush1, CmAPuntos(11.7, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.6, True), CmAPuntos(fY1, True), CmAPuntos(fXl, True), CmAPuntos(fY1 + 0, True))

            ' Only "N" prints "Con Metalica". Every other Sepultura value prints "Tierra".
            If Me.Sepultura = "N" Then
                ' The word is drawn at 16.71 cm, just right of the coffin underline.
                .DrawString("Con Metalica", bFont8, brush1, CmAPuntos(fXl + 0.01, True), CmAPuntos(oDifY2, False))
            Else
                .DrawString("Tierra", bFont8, brush1, CmAPuntos(fXl + 0.01, True), CmAPuntos(oDifY2, False))

            End If

            '*************************************************************************************
            '*************************************************************************************
            '   9-PERSONAL AFECTADO AL SERVICIO

            oDifY2 = 10.5
            ' The personnel section starts at a fixed 10.5 cm, independent of the rows above.
            .DrawString("PERSONAL DE ATENCION DE SERVICIO", bFont10, brush1, CmAPuntos(6.6, True), CmAPuntos(oDifY2, False))
            ' The title underline sits at 10.9 cm and runs from 6.6 to 13.4 cm.
            fY1 = oDifY2 + oDifY1
            .DrawLine(pen1, CmAPuntos(6.6, True), CmAPuntos(fY1, True), CmAPuntos(13.4, True), CmAPuntos(fY1 + 0, True))

            'CARRO FURGON
            oDifY2 = 11.2
            ' FURGON has a row of its own at 11.2 cm, with an underline running the full width to
            ' 20 cm.
            fY1 = oDifY2 + oDifY1
            ' One clsEmpleado is reused for every driver. Each lookup replaces the previous name,
            ' so it must come right before the DrawString that shows it.
            oEmpTomado.BuscarUno(Me.CodChoferFurgon)
            .DrawString("FURGON:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(2.4, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.4, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'CARRO FUNEBRE
            oEmpTomado.BuscarUno(Me.CodChoferFunebre)
            ' FUNEBRE and PORTA share this row, and REMIS 1 and REMIS 2 share the next one.
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            ' FUNEBRE sits on the row at 11.8 cm, and its underline ends at 10.5 cm so PORTA can
            ' share the row.
            .DrawString("FUNEBRE:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(2.6, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.6, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1 + 0, True))

            'cHOFER PORTA
            oEmpTomado.BuscarUno(Me.CodChoferPorta)
            '***********************************************************************************
            .DrawString("PORTA:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            ' PORTA uses the same row position and underline height as FUNEBRE to its left.
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(11.6, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.6, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos(fY1, True))

            'CARRO REMIS1
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            ' REMIS 1 sits on the row at 12.4 cm, with REMIS 2 to its right.
            oEmpTomado.BuscarUno(Me.CodChoferRemis1)
            .DrawString("REMIS 1:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(2.3, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(2.3, True), CmAPuntos(fY1, True), CmAPuntos(10.5, True), CmAPuntos(fY1, True))

            'CARRO REMIS2
            oEmpTomado.BuscarUno(Me.CodChoferRemis2)
            '***********************************************************************************
            .DrawString("REMIS 2:", bFont8, brush1, CmAPuntos(fX2, True), CmAPuntos(oDifY2, False))
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(11.8, True), CmAPuntos(oDifY2, False))
            .DrawLine(pen1, CmAPuntos(11.8, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos((fY1), True))
            'CARRO REMIS3
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            oEmpTomado.BuscarUno(Me.CodChoferRemis3)
            '***********************************************************************************
            .DrawString("REMIS 3:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            .DrawString(oEmpTomado.NombreCompleto, bFont10, brush1, CmAPuntos(2.3, True), CmAPuntos(oDifY2, False))
            ' REMIS 3 is alone on the row at 13.0 cm, so its underline runs the full width to 20
            ' cm.
            .DrawLine(pen1, CmAPuntos(2.3, True), CmAPuntos(fY1, True), CmAPuntos(20, True), CmAPuntos((fY1 + 0), True))

            '-------------------------------------------------------------
            oDifY2 = oDifY2 + oDifY3
            fY1 = oDifY2 + oDifY1
            ' Observaciones is drawn as a single string starting at 3.7 cm. The row below it ends
            ' the page.
            strObservaciones = ArmarColumna(Me.Observaciones, 85)
            .DrawString("OBSERVACIONES:", bFont8, brush1, CmAPuntos(fX1, True), CmAPuntos(oDifY2, False))
            ' Drawn at 13.6 cm with no underline, as the last item on the page.
            .DrawString(strObservaciones, bFont10, brush1, CmAPuntos(3.7, True), CmAPuntos(oDifY2, False))

            ' Both pages end here; no further pages are requested.
            ePrint.HasMorePages = False
        End With
        ' Page 2 disposes its own fonts and pen. The stock black brush is not disposed.
        For Each oRecurso As IDisposable In New IDisposable() {bFont8, bFont9_5, bFont10, pen1}
            oRecurso.Dispose()
        Next
    End Sub
#End Region

End Class
