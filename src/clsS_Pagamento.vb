' Moves a pagamento record between the local XPO store and a remote service. The class follows the
' same pattern as its sibling classes: the constructor flattens an entity into private fields,
' getXpoObject writes them back onto an entity in a Session, and sendToServer ships the instance
' as JSON. The link to tipoPagamento travels only as a Guid key. That key is resolved again
' through the Session when the entity is rebuilt, so the referenced tipoPagamento has to be
' reachable there first.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Public Class clsS_Pagamento
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
	''' <summary>
	''' Holds only the gid of the linked tipoPagamento, so the serialized payload carries a plain
	''' Guid instead of a nested object.
	''' </summary>
	Private _idTipoPagamento As Guid
	Private _nRate As Short
	Private _s1 As Short
	Private _FM1 As Boolean
	Private _s2 As Short
	Private _FM2 As Boolean
	Private _s3 As Short
	Private _FM3 As Boolean
	Private _s4 As Short
	Private _FM4 As Boolean
		Private _s5 As Short
		Private _FM5 As Boolean
		Private _s6 As Short
		Private _FM6 As Boolean
	Private _acconto As Decimal
#End Region

#Region "proprietà classe"
   Property dataCreazione() As Date
       Set(val As Date)
           _dataCreazione = val
       End Set
       Get
           Return _dataCreazione
       End Get
   End Property
   Property dataUltimaModifica() As Date
       Set(val As Date)
           _dataUltimaModifica = val
       End Set
       Get
           Return _dataUltimaModifica
       End Get
   End Property
   Property gid() As Guid
       Set(val As Guid)
           _gid = val
       End Set
       Get
           Return _gid
       End Get
   End Property
   Property rid() As Guid
       Set(val As Guid)
           _rid = val
       End Set
       Get
           Return _rid
       End Get
   End Property
   Property descrizione() As String
       Set(val As String)
           _descrizione = val
       End Set
       Get
           Return _descrizione
       End Get
   End Property
   Property idTipoPagamento() As Guid
       Set(val As Guid)
           _idTipoPagamento = val
       End Set
       Get
           Return _idTipoPagamento
       End Get
   End Property
   Property nRate() As Short
       Set(val As Short)
           _nRate = val
       End Set
       Get
           Return _nRate
       End Get
   End Property
   Property s1() As Short
       Set(val As Short)
           _s1 = val
       End Set
       Get
           Return _s1
       End Get
   End Property
   Property FM1() As Boolean
       Set(val As Boolean)
           _FM1 = val
       End Set
       Get
           Return _FM1
       End Get
   End Property
   Property s2() As Short
       Set(val As Short)
           _s2 = val
       End Set
       Get
           Return _s2
       End Get
   End Property
   Property FM2() As Boolean
       Set(val As Boolean)
           _FM2 = val
       End Set
       Get
           Return _FM2
       End Get
   End Property
   Property s3() As Short
       Set(val As Short)
           _s3 = val
       End Set
       Get
           Return _s3
       End Get
   End Property
   Property FM3() As Boolean
       Set(val As Boolean)
           _FM3 = val
       End Set
       Get
           Return _FM3
       End Get
   End Property
   Property s4() As Short
       Set(val As Short)
           _s4 = val
       End Set
       Get
           Return _s4
       End Get
   End Property
   Property FM4() As Boolean
       Set(val As Boolean)
           _FM4 = val
       End Set
       Get
           Return _FM4
       End Get
   End Property
   Property s5() As Short
       Set(val As Short)
           _s5 = val
       End Set
       Get
           Return _s5
       End Get
   End Property
   Property FM5() As Boolean
       Set(val As Boolean)
           _FM5 = val
       End Set
       Get
           Return _FM5
       End Get
   End Property
   Property s6() As Short
       Set(val As Short)
           _s6 = val
       End Set
       Get
           Return _s6
       End Get
   End Property
   Property FM6() As Boolean
       Set(val As Boolean)
           _FM6 = val
       End Set
       Get
           Return _FM6
       End Get
   End Property
   Property acconto() As Decimal
       Set(val As Decimal)
           _acconto = val
       End Set
       Get
           Return _acconto
       End Get
   End Property
#End Region

#Region "new"
   Sub New()

   End Sub
   ''' <summary>
   ''' Copies the entity field by field and reduces its one reference to that reference's gid. w
   ''' must not be Nothing.
   ''' </summary>
   Sub New(ByRef w As CALTEVEX.COM.dati.pagamento)
       _dataCreazione = w.dataCreazione
       _dataUltimaModifica = w.dataUltimaModifica
       _gid = w.gid
       _rid = w.rid
       _descrizione = w.descrizione
       ' a is never assigned, so it holds the default Guid, which is Guid.Empty. A pagamento with
       ' no tipoPagamento is therefore stored as Guid.Empty, and getXpoObject reads that value as
       ' no link.
       Dim a As Guid
	_idTipoPagamento = If(IsNothing(w.idTipoPagamento),a,w.idTipoPagamento.gid)
       _nRate = w.nRate
       _s1 = w.s1
       _FM1 = w.FM1
       _s2 = w.s2
       _FM2 = w.FM2
       _s3 = w.s3
       _FM3 = w.FM3
       _s4 = w.s4
       _FM4 = w.FM4
	_s5 = w.s5
	_FM5 = w.FM5
	_s6 = w.s6
	_FM6 = w.FM6
	_acconto = w.acconto
   End Sub
#End Region

#Region "public"
   ''' <summary>
   ''' Works as an upsert. It looks up the entity by _gid, creates one in s when the lookup returns
   ''' Nothing, and overwrites every field, gid included. The session is not committed here.
   ''' </summary>
   Public Function getXpoObject(ByVal s As Session) As pagamento
       Dim out As pagamento = s.GetObjectByKey(Of pagamento)(_gid)
       If out Is Nothing Then
           out = New pagamento(s)
       End If
       out.dataCreazione = _dataCreazione
       out.dataUltimaModifica = _dataUltimaModifica
       out.gid = _gid
       out.rid = _rid
       out.descrizione = _descrizione
       ' With Guid.Empty the reference on out is left as it was, not cleared, so an existing
       ' entity that already had a link keeps it. A non-empty key whose tipoPagamento cannot be
       ' found makes GetObjectByKey return Nothing, and the link then becomes Nothing.
       If _idTipoPagamento <> Guid.Empty Then
           Dim tdict As tipoPagamento = s.GetObjectByKey(Of tipoPagamento)(_idTipoPagamento)
           out.idTipoPagamento = tdict
       End If
       ' These fields are copied one for one and in the same order as in the constructor. A new
       ' column has to be added in both places, and also as a property so that it reaches the
       ' JSON.
       out.nRate = _nRate
       out.s1 = _s1
       out.FM1 = _FM1
       out.s2 = _s2
       out.FM2 = _FM2
       out.s3 = _s3
       out.FM3 = _FM3
       out.s4 = _s4
       out.FM4 = _FM4
	out.s5 = _s5
	out.FM5 = _FM5
	out.s6 = _s6
	out.FM6 = _FM6
	out.acconto = _acconto
       Return out
   End Function
#End Region

#Region "friend"

   ''' <summary>
   ''' The flow is the same as in every other sendToServer in these classes. Only the resource id
   ''' resolved into ServerAddress differs. HttpMethod uses the same id everywhere.
   ''' </summary>
   Friend Function sendToServer() As String
       ServerAddress = ResourceStringResolver.GetString(358705963)
       HttpMethod = ResourceStringResolver.GetString(358703607)
       BaseUrl = EndpointProvider.GetHost() & ServerAddress
       Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

       Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

       Return SendRequestWithBody(auth, json)


   End Function
#End Region

End Class
