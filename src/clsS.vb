Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports System.Text
Imports Chilkat
Imports Newtonsoft.Json

''' <summary>
''' Transfer copy of a cliente record. Linked records travel only as their gid, and Guid.Empty means
''' there is no link.
''' </summary>
Public Class clsS_Cliente
    Inherits ServiceClientBase

    ''' <summary>
    ''' Leaves every field at its type's default: Guid.Empty for gid, rid, the five link ids and
    ''' presentatoDa; Nothing for strings; zero for idCliente and sospesoQuick; False for the flags;
    ''' Date.MinValue for the dates. An instance built this way and passed to getXpoObject without
    ''' setting gid looks up Guid.Empty and treats every link as absent.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Copies every field from w. Each linked object is reduced to its gid.
    ''' </summary>
    Sub New(ByRef w As cliente)

        ' w is read directly from the first line, so passing Nothing throws a
        ' NullReferenceException before any field is set. Only values are read from w and the
        ' parameter is never reassigned, so the caller's variable is left as it was.
        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        ' gid is the key that getXpoObject later uses to find the matching record on the receiving
        ' side. It must be copied unchanged, or the upsert would create a second record instead of
        ' updating the first.
        _gid = w.gid
        _rid = w.rid
        _descrizione = w.descrizione
        _indirizzo = w.indirizzo
        _CAP = w.CAP
        _city = w.city
        _provincia = w.provincia
        _CF = w.CF
        _PIVA = w.PIVA

        ' idCliente is an Integer copied as a value. Unlike the Guid links below, nothing in this
        ' class looks it up.
        _idCliente = w.idCliente
        _descrizione2 = w.descrizione2
        _tessera = w.tessera
        ' Assigning Nothing to a Guid gives Guid.Empty, so a missing link is sent as Guid.Empty.
        ' getXpoObject relies on that value to skip the link.
        _idNazione = If(IsNothing(w.idNazione), Nothing, w.idNazione.gid)
        ' Each link is tested on its own. A record with a nazione but no pagamento therefore sends
        ' a real gid for the first and Guid.Empty for the second.
        _idPagamento = If(IsNothing(w.idPagamento), Nothing, w.idPagamento.gid)
        _idBanca = If(IsNothing(w.idBanca), Nothing, w.idBanca.gid)
        _IBAN = w.IBAN
        _Piazza = w.Piazza
        _CAB = w.CAB
        _idAgente = If(IsNothing(w.idAgente), Nothing, w.idAgente.gid)
        _idTipoCliente = If(IsNothing(w.idTipoCliente), Nothing, w.idTipoCliente.gid)
        _nominativoDiRiferimento = w.nominativoDiRiferimento
        _dataDiNascita = w.dataDiNascita
        _telefono = w.telefono
        _fax = w.fax
        _mobile = w.mobile
        _email = w.email
        _note = w.note
        _outOfBusiness = w.outOfBusiness
        ' presentatoDa points to another cliente. Sending only its gid keeps the JSON body flat
        ' instead of nesting a second cliente with its own links.
        _presentatoDa = If(IsNothing(w.presentatoDa), Nothing, w.presentatoDa.gid)
        _sospesoQuick = w.sospesoQuick
        _siglaPV = w.siglaPV
        _privacyEmail = w.privacyEmail
        _privacyMobile = w.privacyMobile
        _privacyGenerale = w.privacyGenerale
        ' The acceptance date is copied whatever the three privacy flags hold. Nothing here ties
        ' the date to them.
        _privacyDataAccettazione = w.privacyDataAccettazione

    End Sub

#Region "proprieta' BASE_ALL"

    Private _dataCreazione As Date
    Public Property dataCreazione() As Date
        Get
            Return _dataCreazione
        End Get
        Set(ByVal value As Date)
            _dataCreazione = value
        End Set
    End Property

    Private _dataUltimaModifica As Date
    Public Property dataUltimaModifica() As Date
        Get
            Return _dataUltimaModifica
        End Get
        Set(ByVal value As Date)
            _dataUltimaModifica = value
        End Set
    End Property

    ''' <summary>
    ''' This is the primary key of the transfer copy. Both the lookup in getXpoObject and the key of
    ''' a newly created record come from this field.
    ''' </summary>
    Private _gid As Guid
    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property

    ''' <summary>
    ''' rid is copied in both directions with no lookup, so this class treats it as plain data
    ''' rather than as a link.
    ''' </summary>
    Private _rid As Guid
    Public Property rid() As Guid
        Get
            Return _rid
        End Get
        Set(ByVal value As Guid)
            _rid = value
        End Set
    End Property

#End Region

#Region "proprieta' BASE_ALL_DESC"

    Private _descrizione As String
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

#End Region

#Region "proprieta' BASE_PFIS"

    Private _indirizzo As String
    Public Property indirizzo() As String
        Get
            Return _indirizzo
        End Get
        Set(ByVal value As String)
            _indirizzo = value
        End Set
    End Property

    Private _CAP As String
    Public Property CAP() As String
        Get
            Return _CAP
        End Get
        Set(ByVal value As String)
            _CAP = value
        End Set
    End Property

    Private _city As String
    Public Property city() As String
        Get
            Return _city
        End Get
        Set(ByVal value As String)
            _city = value
        End Set
    End Property

    Private _provincia As String
    Public Property provincia() As String
        Get
            Return _provincia
        End Get
        Set(ByVal value As String)
            _provincia = value
        End Set
    End Property

    Private _CF As String
    Public Property CF() As String
        Get
            Return _CF
        End Get
        Set(ByVal value As String)
            _CF = value
        End Set
    End Property

    Private _PIVA As String
    Public Property PIVA() As String
        Get
            Return _PIVA
        End Get
        Set(ByVal value As String)
            _PIVA = value
        End Set
    End Property

#End Region

#Region "proprieta' Cliente"

    Private _idCliente As Integer
    Public Property idCliente() As Integer
        Get
            Return _idCliente
        End Get
        Set(ByVal value As Integer)
            _idCliente = value
        End Set
    End Property

    Private _descrizione2 As String
    Public Property descrizione2() As String
        Get
            Return _descrizione2
        End Get
        Set(ByVal value As String)
            _descrizione2 = value
        End Set
    End Property

    Private _tessera As String
    Public Property tessera() As String
        Get
            Return _tessera
        End Get
        Set(ByVal value As String)
            _tessera = value
        End Set
    End Property

    ''' <summary>
    ''' This is stored as a Guid rather than as the nazione object, so serialization sends a key and
    ''' not a nested object. getXpoObject turns it back into an object through the session. The same
    ''' holds for the Guid links that follow.
    ''' </summary>
    Private _idNazione As Guid
    Public Property idNazione() As Guid
        Get
            Return _idNazione
        End Get
        Set(ByVal value As Guid)
            _idNazione = value
        End Set
    End Property

    Private _idPagamento As Guid
    Public Property idPagamento() As Guid
        Get
            Return _idPagamento
        End Get
        Set(ByVal value As Guid)
            _idPagamento = value
        End Set
    End Property

    Private _idBanca As Guid
    Public Property idBanca() As Guid
        Get
            Return _idBanca
        End Get
        Set(ByVal value As Guid)
            _idBanca = value
        End Set
    End Property

    Private _IBAN As String
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            _IBAN = value
        End Set
    End Property

    Private _Piazza As String
    Public Property Piazza() As String
        Get
            Return _Piazza
        End Get
        Set(ByVal value As String)
            _Piazza = value
        End Set
    End Property

    Private _CAB As String
    Public Property CAB() As String
        Get
            Return _CAB
        End Get
        Set(ByVal value As String)
            _CAB = value
        End Set
    End Property

    Private _idAgente As Guid
    Public Property idAgente() As Guid
        Get
            Return _idAgente
        End Get
        Set(ByVal value As Guid)
            _idAgente = value
        End Set
    End Property

    Private _idTipoCliente As Guid
    Public Property idTipoCliente() As Guid
        Get
            Return _idTipoCliente
        End Get
        Set(ByVal value As Guid)
            _idTipoCliente = value
        End Set
    End Property

    Private _nominativoDiRiferimento As String
    Public Property nominativoDiRiferimento() As String
        Get
            Return _nominativoDiRiferimento
        End Get
        Set(ByVal value As String)
            _nominativoDiRiferimento = value
        End Set
    End Property

    ''' <summary>
    ''' A Date field cannot hold Nothing. On an instance from the parameterless constructor it holds
    ''' Date.MinValue until it is set.
    ''' </summary>
    Private _dataDiNascita As Date
    Public Property dataDiNascita() As Date
        Get
            Return _dataDiNascita
        End Get
        Set(ByVal value As Date)
            _dataDiNascita = value
        End Set
    End Property

    Private _telefono As String
    Public Property telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property

    Private _fax As String
    Public Property fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal value As String)
            _fax = value
        End Set
    End Property

    Private _mobile As String
    Public Property mobile() As String
        Get
            Return _mobile
        End Get
        Set(ByVal value As String)
            _mobile = value
        End Set
    End Property

    Private _email As String
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
        End Set
    End Property

    Private _note As String
    Public Property note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property

    Private _outOfBusiness As Boolean
    Public Property outOfBusiness() As Boolean
        Get
            Return _outOfBusiness
        End Get
        Set(ByVal value As Boolean)
            _outOfBusiness = value
        End Set
    End Property

    Private _presentatoDa As Guid
    Public Property presentatoDa() As Guid
        Get
            Return _presentatoDa
        End Get
        Set(ByVal value As Guid)
            _presentatoDa = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal carries the amount through both copies without binary rounding, so a value such as
    ''' 0.1 stays exactly 0.1 between the record and this object.
    ''' </summary>
    Private _sospesoQuick As Decimal
    Public Property sospesoQuick() As Decimal
        Get
            Return _sospesoQuick
        End Get
        Set(ByVal value As Decimal)
            _sospesoQuick = value
        End Set
    End Property

    Private _siglaPV As String
    Public Property siglaPV() As String
        Get
            Return _siglaPV
        End Get
        Set(ByVal value As String)
            _siglaPV = value
        End Set
    End Property

    Private _privacyMobile As Boolean
    Public Property privacyMobile() As Boolean
        Get
            Return _privacyMobile
        End Get
        Set(ByVal value As Boolean)
            _privacyMobile = value
        End Set
    End Property

    Private _privacyEmail As Boolean
    Public Property privacyEmail() As Boolean
        Get
            Return _privacyEmail
        End Get
        Set(ByVal value As Boolean)
            _privacyEmail = value
        End Set
    End Property

    Private _privacyGenerale As Boolean
    Public Property privacyGenerale() As Boolean
        Get
            Return _privacyGenerale
        End Get
        Set(ByVal value As Boolean)
            _privacyGenerale = value
        End Set
    End Property

    Private _privacyDataAccettazione As Date
    Public Property privacyDataAccettazione() As Date
        Get
            Return _privacyDataAccettazione
        End Get
        Set(ByVal value As Date)
            _privacyDataAccettazione = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Finds the record with the same gid in s, or creates one if none exists, then copies every
    ''' field over it, dataCreazione included. Nothing is saved here: the changes stay in s until
    ''' the caller commits that session.
    ''' </summary>
    Public Function getXpoObject(s As Session) As cliente
        ' The lookup uses _gid alone. No other field, such as idCliente or CF, decides whether an
        ' existing record is found.
        Dim q = s.GetObjectByKey(Of cliente)(_gid)
        If q Is Nothing Then
            ' The new record is created inside s, so it joins that session's unit of work and is
            ' written only when s is committed. Its default values are then overwritten by the
            ' assignments below.
            q = New cliente(s)
        End If
        ' dataCreazione is overwritten on found records as well, so the stored creation time
        ' follows the source and not the moment of import.
        q.dataCreazione = _dataCreazione
        q.dataUltimaModifica = _dataUltimaModifica
        ' Setting gid gives a newly created record the same key as the source. On a record that
        ' was found, the value does not change.
        q.gid = _gid
        q.rid = _rid
        q.descrizione = _descrizione
        q.indirizzo = _indirizzo
        q.CAP = _CAP
        q.city = _city
        q.provincia = _provincia
        q.CF = _CF
        q.PIVA = _PIVA

        ' Scalar fields are overwritten without any comparison. The incoming values replace the
        ' stored ones even when the stored dataUltimaModifica is later.
        q.idCliente = _idCliente
        q.descrizione2 = _descrizione2
        q.tessera = _tessera
        ' An empty id leaves the current link as it is instead of clearing it. A link removed at
        ' the source therefore stays on a record that already exists here. GetObjectByKey returns
        ' Nothing for a key that is not in s, so an unknown id sets the link to Nothing.
        If _idNazione <> Guid.Empty Then
            ' Targets are found only through s. When several kinds of record are imported
            ' together, the nazione, pagamento, banca, agente and tipoCliente records must already
            ' be reachable in s before the cliente arrives, or the link ends up Nothing.
            Dim oNazione = s.GetObjectByKey(Of nazione)(_idNazione)
            q.idNazione = oNazione
        End If
        If _idPagamento <> Guid.Empty Then
            Dim oPagamento = s.GetObjectByKey(Of pagamento)(_idPagamento)
            q.idPagamento = oPagamento
        End If
        If _idBanca <> Guid.Empty Then
            Dim oBanca = s.GetObjectByKey(Of banca)(_idBanca)
            q.idBanca = oBanca
        End If
        ' IBAN, Piazza and CAB are plain strings copied as they stand. Nothing here checks them
        ' against the idBanca link above.
        q.IBAN = _IBAN
        q.Piazza = _Piazza
        q.CAB = _CAB
        If _idAgente <> Guid.Empty Then
            Dim oAgente = s.GetObjectByKey(Of agente)(_idAgente)
            q.idAgente = oAgente
        End If
        If _idTipoCliente <> Guid.Empty Then
            Dim oTipoCliente = s.GetObjectByKey(Of tipoCliente)(_idTipoCliente)
            q.idTipoCliente = oTipoCliente
        End If
        q.nominativoDiRiferimento = _nominativoDiRiferimento
        q.dataDiNascita = _dataDiNascita
        q.telefono = _telefono
        q.fax = _fax
        q.mobile = _mobile
        q.email = _email
        q.note = _note
        q.outOfBusiness = _outOfBusiness
        ' Same rule as the other links. The target here is another cliente, looked up in the same
        ' session.
        If _presentatoDa <> Guid.Empty Then
            ' A presenter that is itself a cliente imported later in the same run is not yet found
            ' here, so this link is set to Nothing on that pass.
            Dim oPresentatoDa = s.GetObjectByKey(Of cliente)(_presentatoDa)
            q.presentatoDa = oPresentatoDa
        End If
        q.sospesoQuick = _sospesoQuick
        q.siglaPV = _siglaPV
        q.privacyEmail = _privacyEmail
        q.privacyMobile = _privacyMobile
        q.privacyGenerale = _privacyGenerale
        ' After this point every scalar field in q matches the transfer copy. Only a link whose id
        ' was Guid.Empty may still differ.
        q.privacyDataAccettazione = _privacyDataAccettazione

        ' The returned object is the one tracked by s. The caller persists it by committing s, and
        ' leaving s uncommitted discards the changes.
        Return q
    End Function

    ''' <summary>
    ''' Posts this object as JSON and returns what SendRequestWithBody returns. ServerAddress and
    ''' HttpMethod must be set before BaseUrl and the signed query are built, because both are read
    ''' from them.
    ''' </summary>
    Friend Function sendToServer() As String
        ' Each class passes its own resource id here. The resolved string becomes the path that is
        ' appended to the host.
        ServerAddress = ResourceStringResolver.GetString(358706341)
        ' All five classes use this same method resource. Only the address resource differs from
        ' class to class.
        HttpMethod = ResourceStringResolver.GetString(358703607)
        ' This is plain concatenation, so any separator between host and path must already be part
        ' of one of the two strings.
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        ' The signed query is built once from the current BaseUrl and HttpMethod. Changing either
        ' property after this line would not change myUrl.
        Dim myUrl As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)
        ' Me is serialized, so with these settings the public properties make up the request body.
        ' Renaming, retyping or removing one of them changes what the service receives.
        Dim postJson As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

        ' The result of SendRequestWithBody is passed back unchanged. This method does not inspect
        ' it, so the caller decides what counts as success.
        Return SendRequestWithBody(myUrl, postJson)

    End Function

End Class

''' <summary>
''' Transfer copy of a codiciIVA record. Unlike the other classes it carries no rid, so a record
''' written back keeps the rid it already had.
''' </summary>
Public Class clsS_CodiciIva
    Inherits ServiceClientBase
    ''' <summary>
    ''' Leaves gid at Guid.Empty, descrizione at Nothing, IdIva and Percentuale at zero, isDefault
    ''' at False and both dates at Date.MinValue.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Copies the fields of w, with Percentuale kept as a Decimal.
    ''' </summary>
    Sub New(ByRef w As codiciIVA)

        ' w is read directly, so passing Nothing throws before any field is copied.
        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        _gid = w.gid
        _descrizione = w.descrizione
        ' IdIva is held as a Long and copied unchanged, with no lookup.
        _IdIva = w.IdIva
        _Percentuale = w.Percentuale
        _isDefault = w.isDefault

    End Sub

#Region "proprieta' BASE_ALL"

    Private _dataCreazione As Date
    Public Property dataCreazione() As Date
        Get
            Return _dataCreazione
        End Get
        Set(ByVal value As Date)
            _dataCreazione = value
        End Set
    End Property

    Private _dataUltimaModifica As Date
    Public Property dataUltimaModifica() As Date
        Get
            Return _dataUltimaModifica
        End Get
        Set(ByVal value As Date)
            _dataUltimaModifica = value
        End Set
    End Property

    Private _gid As Guid
    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property

#End Region

#Region "proprieta' BASE_ALL_DESC"

    Private _descrizione As String
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

#End Region

#Region "proprieta' codiciIVA"

    Private _IdIva As Long
    Public Property IdIva() As Long
        Get
            Return _IdIva
        End Get
        Set(ByVal value As Long)
            _IdIva = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps a rate such as 4.5 exact instead of approximating it in binary.
    ''' </summary>
    Private _Percentuale As Decimal
    Public Property Percentuale() As Decimal
        Get
            Return _Percentuale
        End Get
        Set(ByVal value As Decimal)
            _Percentuale = value
        End Set
    End Property

    Private _isDefault As Boolean
    Public Property isDefault() As Boolean
        Get
            Return _isDefault
        End Get
        Set(ByVal value As Boolean)
            _isDefault = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Same upsert rule as the cliente version, and rid is never touched. This method is Friend
    ''' here, while the other classes make it Public.
    ''' </summary>
    Friend Function getXpoObject(s As Session) As codiciIVA
        ' As in the other classes, only the key decides whether a record is found. A record with
        ' the same IdIva but a different gid is not matched and a new one is created.
        Dim q = s.GetObjectByKey(Of codiciIVA)(_gid)
        If q Is Nothing Then
            q = New codiciIVA(s)
        End If
        q.dataCreazione = _dataCreazione
        q.dataUltimaModifica = _dataUltimaModifica
        ' Even without rid, gid is written. This gives a newly created record the source's key, so
        ' a later transfer finds it again.
        q.gid = _gid
        q.descrizione = _descrizione
        q.IdIva = _IdIva
        q.Percentuale = _Percentuale
        ' Only this record's isDefault is written. Other codiciIVA records in s keep their own
        ' flag, so nothing here limits how many records are marked as default.
        q.isDefault = _isDefault
        Return q
    End Function

    ''' <summary>
    ''' Same sequence as the cliente version: the address and method are set first, then the URL is
    ''' built and signed, then the body is sent.
    ''' </summary>
    Friend Function sendToServer() As String
        ServerAddress = ResourceStringResolver.GetString(358706331)
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        Dim myUrl As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)
        ' This class has no rid property, so the serialized body carries no rid field for the
        ' service to read.
        Dim postJson As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

        Return SendRequestWithBody(myUrl, postJson)
    End Function

End Class

''' <summary>
''' Transfer copy of a colore record, made up of the base fields only.
''' </summary>
Public Class clsS_Colore
    Inherits ServiceClientBase
    ''' <summary>
    ''' Leaves gid and rid at Guid.Empty, descrizione at Nothing and both dates at Date.MinValue
    ''' until they are set.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Copies the five base fields from w. w must not be Nothing, because its fields are read from
    ''' the first line.
    ''' </summary>
    Sub New(ByRef w As colore)

        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        ' gid is the key that getXpoObject looks up, so it must match the key of the source
        ' record.
        _gid = w.gid
        _rid = w.rid
        _descrizione = w.descrizione

    End Sub

#Region "proprieta' BASE_ALL"

    Private _dataCreazione As Date
    Public Property dataCreazione() As Date
        Get
            Return _dataCreazione
        End Get
        Set(ByVal value As Date)
            _dataCreazione = value
        End Set
    End Property

    Private _dataUltimaModifica As Date
    Public Property dataUltimaModifica() As Date
        Get
            Return _dataUltimaModifica
        End Get
        Set(ByVal value As Date)
            _dataUltimaModifica = value
        End Set
    End Property

    Private _gid As Guid
    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property

    Private _rid As Guid
    Public Property rid() As Guid
        Get
            Return _rid
        End Get
        Set(ByVal value As Guid)
            _rid = value
        End Set
    End Property

#End Region

#Region "proprieta' BASE_ALL_DESC"

    Private _descrizione As String
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Same upsert rule as the cliente version. Nothing is saved until s is committed.
    ''' </summary>
    Public Function getXpoObject(s As Session) As colore
        ' The lookup is by _gid only. A colore with the same descrizione but another gid is
        ' treated as a different record.
        Dim q = s.GetObjectByKey(Of colore)(_gid)
        If q Is Nothing Then
            q = New colore(s)
        End If
        q.dataCreazione = _dataCreazione
        q.dataUltimaModifica = _dataUltimaModifica
        q.gid = _gid
        ' rid is written on both found and new records here, unlike the codiciIVA version, which
        ' leaves it untouched.
        q.rid = _rid
        q.descrizione = _descrizione
        Return q
    End Function

    Friend Function sendToServer() As String
        ' Only the address resource id differs from the cliente version. The order of the steps
        ' that follow is the same.
        ServerAddress = ResourceStringResolver.GetString(358706431)
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        Dim myUrl As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)
        ' With only five public properties, the body holds just the two dates, gid, rid and
        ' descrizione.
        Dim postJson As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

        Return SendRequestWithBody(myUrl, postJson)

    End Function

End Class

''' <summary>
''' Transfer copy of a coppa record: the base fields plus idWC.
''' </summary>
Public Class clsS_Coppa
    Inherits ServiceClientBase

    ''' <summary>
    ''' Leaves idWC at zero and the base fields at their defaults until they are set.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' w is read directly, so passing Nothing throws at the first copy.
    ''' </summary>
    Sub New(ByRef w As coppa)

        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        _gid = w.gid
        _rid = w.rid
        _descrizione = w.descrizione
        ' Although its name starts with id, idWC is an Integer copied as a value. No object is
        ' looked up for it, either here or in getXpoObject.
        _idWC = w.idWC
    End Sub

#Region "proprieta' BASE_ALL"

    Private _dataCreazione As Date
    Public Property dataCreazione() As Date
        Get
            Return _dataCreazione
        End Get
        Set(ByVal value As Date)
            _dataCreazione = value
        End Set
    End Property

    Private _dataUltimaModifica As Date
    Public Property dataUltimaModifica() As Date
        Get
            Return _dataUltimaModifica
        End Get
        Set(ByVal value As Date)
            _dataUltimaModifica = value
        End Set
    End Property

    Private _gid As Guid
    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property

    Private _rid As Guid
    Public Property rid() As Guid
        Get
            Return _rid
        End Get
        Set(ByVal value As Guid)
            _rid = value
        End Set
    End Property

#End Region

#Region "proprieta' BASE_ALL_DESC"

    Private _descrizione As String
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

#End Region

#Region "proprieta' coppa"

    Private _idWC As Integer
    Public Property idWC() As Integer
        Get
            Return _idWC
        End Get
        Set(ByVal value As Integer)
            _idWC = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Same upsert rule as the cliente version. idWC is copied as it stands.
    ''' </summary>
    Public Function getXpoObject(s As Session) As coppa
        ' The lookup is by _gid. If no coppa with that key is in s, a new one is created in s with
        ' the copied values.
        Dim q = s.GetObjectByKey(Of coppa)(_gid)
        If q Is Nothing Then
            q = New coppa(s)
        End If
        q.dataCreazione = _dataCreazione
        q.dataUltimaModifica = _dataUltimaModifica
        q.gid = _gid
        q.rid = _rid
        q.descrizione = _descrizione
        ' Zero is written as it stands. An instance whose idWC was never set therefore overwrites
        ' the stored value with zero.
        q.idWC = _idWC
        Return q
    End Function

    Friend Function sendToServer() As String
        ' This class reads its own address resource id. The host, the signing and the send follow
        ' the same steps as in the other classes.
        ServerAddress = ResourceStringResolver.GetString(358706388)
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        Dim myUrl As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)
        Dim postJson As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

        Return SendRequestWithBody(myUrl, postJson)

    End Function

End Class

''' <summary>
''' Transfer copy of a dipartimenti record. Its only constructor takes a source record, so an
''' instance always starts from an existing dipartimenti.
''' </summary>
Public Class clsS_Dipartimento
    Inherits ServiceClientBase

    ''' <summary>
    ''' This is the only constructor, so building an instance requires a dipartimenti to copy.
    ''' Passing Nothing throws at the first field read.
    ''' </summary>
    Sub New(ByRef w As dipartimenti)

        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        _gid = w.gid
        _rid = w.rid
        _descrizione = w.descrizione
        ' idDipartimento is copied as an Int16 value, with no lookup.
        _idDipartimento = w.idDipartimento
        _isDefault = w.isDefault
    End Sub

    Private _dataCreazione As Date
    Public Property dataCreazione() As Date
        Get
            Return _dataCreazione
        End Get
        Set(ByVal value As Date)
            _dataCreazione = value
        End Set
    End Property

    Private _dataUltimaModifica As Date
    Public Property dataUltimaModifica() As Date
        Get
            Return _dataUltimaModifica
        End Get
        Set(ByVal value As Date)
            _dataUltimaModifica = value
        End Set
    End Property

    Private _gid As Guid
    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property

    Private _rid As Guid
    Public Property rid() As Guid
        Get
            Return _rid
        End Get
        Set(ByVal value As Guid)
            _rid = value
        End Set
    End Property

    Private _descrizione As String
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

    ''' <summary>
    ''' Int16 to match idDipartimento on the source record.
    ''' </summary>
    Private _idDipartimento As Int16
    ''' <summary>
    ''' Int16 limits idDipartimento to the range -32768 through 32767, so a value set through this
    ''' property must fit in that range.
    ''' </summary>
    Public Property idDipartimento() As Int16
        Get
            Return _idDipartimento
        End Get
        Set(ByVal value As Int16)
            _idDipartimento = value
        End Set
    End Property

    Private _isDefault As Boolean
    Public Property isDefault() As Boolean
        Get
            Return _isDefault
        End Get
        Set(ByVal value As Boolean)
            _isDefault = value
        End Set
    End Property

    ''' <summary>
    ''' Same upsert rule as the cliente version. Nothing is saved until s is committed.
    ''' </summary>
    Public Function getXpoObject(s As Session) As dipartimenti
        ' Same upsert by _gid as the other classes. Matching on idDipartimento is not attempted.
        Dim q = s.GetObjectByKey(Of dipartimenti)(_gid)
        If q Is Nothing Then
            q = New dipartimenti(s)
        End If
        q.dataCreazione = _dataCreazione
        q.dataUltimaModifica = _dataUltimaModifica
        q.gid = _gid
        q.rid = _rid
        q.descrizione = _descrizione
        q.idDipartimento = _idDipartimento
        ' Only this record's isDefault flag changes. Other dipartimenti records in s keep their
        ' own flag.
        q.isDefault = _isDefault
        Return q
    End Function

    Friend Function sendToServer() As String
        ' This class reads its own address resource id. The method resource is the same as in the
        ' other classes.
        ServerAddress = ResourceStringResolver.GetString(358706380)
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        Dim myUrl As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)
        Dim postJson As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

        ' The response of SendRequestWithBody is returned unchanged, with no check made here.
        Return SendRequestWithBody(myUrl, postJson)

    End Function

End Class
