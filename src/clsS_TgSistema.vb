' Moves a tgSistema record between the local XPO store and a remote service. The constructor
' copies an entity into private fields, getXpoObject writes them back onto an entity found or
' created in a Session, and sendToServer serializes the instance to JSON and sends it. The class
' holds no references to other entities. clsS_Taglia looks tgSistema entities up by gid, so these
' records have to be in the store before taglia links to them can resolve.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class clsS_TgSistema
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
	Private _sigla As String
	Private _predefinito As Boolean
	Private _slug As String
	Private _idWC As Integer
	Private _descrizioneWeb As String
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
   Property sigla() As String
       Set(val As String)
           _sigla = val
       End Set
       Get
           Return _sigla
       End Get
   End Property
   Property predefinito() As Boolean
       Set(val As Boolean)
           _predefinito = val
       End Set
       Get
           Return _predefinito
       End Get
   End Property
   Property slug() As String
       Set(val As String)
           _slug = val
       End Set
       Get
           Return _slug
       End Get
   End Property
   Property idWC() As Integer
       Set(val As Integer)
           _idWC = val
       End Set
       Get
           Return _idWC
       End Get
   End Property
   Property descrizioneWeb() As String
       Set(val As String)
           _descrizioneWeb = val
       End Set
       Get
           Return _descrizioneWeb
       End Get
   End Property
#End Region

#Region "new"
   Sub New()

   End Sub
   ''' <summary>
   ''' Copies every column unchanged. w must not be Nothing.
   ''' </summary>
   Sub New(ByRef w As CALTEVEX.COM.dati.tgSistema)
       _dataCreazione = w.dataCreazione
       _dataUltimaModifica = w.dataUltimaModifica
       _gid = w.gid
       _rid = w.rid
       _descrizione = w.descrizione
       _sigla = w.sigla
       _predefinito = w.predefinito
       _slug = w.slug
		_idWC = w.idWC
		_descrizioneWeb = w.descrizioneWeb
   End Sub
#End Region

#Region "public modules"

   ''' <summary>
   ''' Works as an upsert. GetObjectByKey returns the existing tgSistema for _gid, or Nothing, and
   ''' in that case a new entity is created in s. Every field is overwritten afterwards, gid
   ''' included. Saving is left to whoever commits the session.
   ''' </summary>
   Public Function getXpoObject(ByVal s As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.tgSistema
	Dim out As CALTEVEX.COM.dati.tgSistema = s.GetObjectByKey(Of CALTEVEX.COM.dati.tgSistema)(_gid)
       If out Is Nothing Then
           out = New CALTEVEX.COM.dati.tgSistema(s)
       End If
       out.dataCreazione = _dataCreazione
       out.dataUltimaModifica = _dataUltimaModifica
       out.gid = _gid
       out.rid = _rid
       out.descrizione = _descrizione
       out.sigla = _sigla
       out.predefinito = _predefinito
       out.slug = _slug
       out.idWC = _idWC
		out.descrizioneWeb = _descrizioneWeb
       Return out
   End Function
#End Region

#Region "friend classe"

   ''' <summary>
   ''' ServerAddress is resolved first because BaseUrl is built from it. BuildSignedQuery then reads
   ''' BaseUrl and HttpMethod. These values live in inherited members, so each call overwrites what
   ''' a previous call left there. The reply string from SendRequestWithBody is returned.
   ''' </summary>
   Friend Function sendToServer() As String
	 ServerAddress = ResourceStringResolver.GetString(358706009)
       HttpMethod = ResourceStringResolver.GetString(358703607)
       BaseUrl = EndpointProvider.GetHost() & ServerAddress
       Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

       Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

       Return SendRequestWithBody(auth, json)


   End Function
#End Region

End Class
