' Moves a tipoCliente record between the local XPO store and a remote service. The listino
' reference is kept as a Guid key. The constructor reduces the reference to that key, and
' getXpoObject looks the listino up again in the Session. sendToServer serializes the instance to
' JSON and sends it.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class clsS_TipoCliente
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
	''' <summary>
	''' Holds the gid of the linked listino, or Guid.Empty when there is none.
	''' </summary>
	Private _listino As Guid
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
   Property listino() As Guid
       Set(val As Guid)
           _listino = val
       End Set
       Get
           Return _listino
       End Get
   End Property
#End Region

#Region "new"
   Sub New()

   End Sub
   Sub New(ByRef w As CALTEVEX.COM.dati.tipoCliente)
       _dataCreazione = w.dataCreazione
       _dataUltimaModifica = w.dataUltimaModifica
       _gid = w.gid
       _rid = w.rid
       _descrizione = w.descrizione
		' a is never assigned, so it holds Guid.Empty, and a missing listino is stored as that
		' value.
		Dim a As Guid
		_listino = If(IsNothing(w.listino),a,w.listino.gid)
   End Sub
#End Region

#Region "public modules"

   Public Function getXpoObject(ByVal s As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.tipoCliente
       ' Fetches or creates the tipoCliente keyed by _gid, then overwrites its fields. The session
       ' is not committed.
       Dim out As CALTEVEX.COM.dati.tipoCliente = s.GetObjectByKey(Of CALTEVEX.COM.dati.tipoCliente)(_gid)
       If out Is Nothing Then
           out = New CALTEVEX.COM.dati.tipoCliente(s)
       End If
       out.dataCreazione = _dataCreazione
       out.dataUltimaModifica = _dataUltimaModifica
       out.gid = _gid
       out.rid = _rid
       out.descrizione = _descrizione
       ' Guid.Empty leaves the entity's current listino as it is. A non-empty key that matches no
       ' listino makes GetObjectByKey return Nothing, and the link becomes Nothing.
       If _listino <> Guid.Empty Then
           Dim tdict As CALTEVEX.COM.dati.listino = s.GetObjectByKey(Of CALTEVEX.COM.dati.listino)(_listino)
           out.listino = tdict
       End If
       Return out
   End Function
#End Region

#Region "friend classe"

   ''' <summary>
   ''' ServerAddress must be set before BaseUrl, and both BaseUrl and HttpMethod must be set before
   ''' signing. The reply string is returned.
   ''' </summary>
   Friend Function sendToServer() As String
	 ServerAddress = ResourceStringResolver.GetString(358705853)
       HttpMethod = ResourceStringResolver.GetString(358703607)
       BaseUrl = EndpointProvider.GetHost() & ServerAddress
       Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

       Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

       Return SendRequestWithBody(auth, json)


   End Function
#End Region

End Class
