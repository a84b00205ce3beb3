' Moves a taglia record between the local XPO store and a remote service. The constructor flattens
' the entity and keeps only the gid of its tgSistema reference. getXpoObject rebuilds the entity
' in a Session and resolves that gid back to a tgSistema. sendToServer ships the instance as JSON.
' The matching tgSistema must be loadable through the same Session before the link can be
' restored.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class clsS_Taglia
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
	''' <summary>
	''' Holds the gid of the linked tgSistema, not the object itself.
	''' </summary>
	Private _sistema As Guid
	Private _ordinamento As Integer
	Private _idWC As Integer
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
   Property sistema() As Guid
       Set(val As Guid)
           _sistema = val
       End Set
       Get
           Return _sistema
       End Get
   End Property
   Property ordinamento() As Integer
       Set(val As Integer)
           _ordinamento = val
       End Set
       Get
           Return _ordinamento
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
#End Region

#Region "new"
   Sub New()

   End Sub
   Sub New(ByRef w As CALTEVEX.COM.dati.taglia)
       _dataCreazione = w.dataCreazione
       _dataUltimaModifica = w.dataUltimaModifica
       _gid = w.gid
       _rid = w.rid
       _descrizione = w.descrizione
       Dim a As Guid
	' a keeps the default Guid, which is Guid.Empty. A taglia without a sistema is therefore
	' stored as Guid.Empty.
	_sistema = If(IsNothing(w.sistema),a,w.sistema.gid)
       _ordinamento = w.ordinamento
       _idWC = w.idWC
   End Sub
#End Region

#Region "public modules"

   Public Function getXpoObject(ByVal s As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.taglia
       ' Fetches the entity by _gid, or creates it in s when it is missing, then overwrites every
       ' field, gid included. The session is not committed.
       Dim out As CALTEVEX.COM.dati.taglia = s.GetObjectByKey(Of CALTEVEX.COM.dati.taglia)(_gid)
       If out Is Nothing Then
           out = New CALTEVEX.COM.dati.taglia(s)
       End If
       out.dataCreazione = _dataCreazione
       out.dataUltimaModifica = _dataUltimaModifica
       out.gid = _gid
       out.rid = _rid
       out.descrizione = _descrizione
       ' Guid.Empty leaves out.sistema untouched, so an existing link is kept. When the key is
       ' present but no tgSistema with that gid can be found, GetObjectByKey returns Nothing and
       ' the link is set to Nothing.
       If _sistema <> Guid.Empty Then
           Dim tdict As tgSistema = s.GetObjectByKey(Of tgSistema)(_sistema)
           out.sistema = tdict
       End If
       out.ordinamento = _ordinamento
       out.idWC = _idWC
       Return out
   End Function
#End Region

#Region "friend classe"

   ''' <summary>
   ''' The inherited ServerAddress, HttpMethod and BaseUrl are set in order before the request is
   ''' signed and sent. The reply string is returned as it comes.
   ''' </summary>
   Friend Function sendToServer() As String
	 ServerAddress = ResourceStringResolver.GetString(358706016)
       HttpMethod = ResourceStringResolver.GetString(358703607)
       BaseUrl = EndpointProvider.GetHost() & ServerAddress
       Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

       Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

       Return SendRequestWithBody(auth, json)


   End Function
#End Region

End Class
