' Moves a tipoPagamento record between the local XPO store and a remote service. It copies an
' entity into fields, writes them back onto an entity found or created in a Session, and sends the
' instance as JSON. clsS_Pagamento resolves its idTipoPagamento against these entities by gid.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class clsS_TipoPagamento
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
#End Region

#Region "proprietà classe"
	Property dataCreazione() As Date
		Set(ByVal val As Date)
			_dataCreazione = val
		End Set
		Get
			Return _dataCreazione
		End Get
	End Property
	Property dataUltimaModifica() As Date
		Set(ByVal val As Date)
			_dataUltimaModifica = val
		End Set
		Get
			Return _dataUltimaModifica
		End Get
	End Property
	Property gid() As Guid
		Set(ByVal val As Guid)
			_gid = val
		End Set
		Get
			Return _gid
		End Get
	End Property
	Property rid() As Guid
		Set(ByVal val As Guid)
			_rid = val
		End Set
		Get
			Return _rid
		End Get
	End Property
	Property descrizione() As String
		Set(ByVal val As String)
			_descrizione = val
		End Set
		Get
			Return _descrizione
		End Get
	End Property
#End Region

#Region "new"
	Sub New()

	End Sub
	Sub New(ByRef w As CALTEVEX.COM.dati.tipoPagamento)
		_dataCreazione = w.dataCreazione
		_dataUltimaModifica = w.dataUltimaModifica
		_gid = w.gid
		_rid = w.rid
		_descrizione = w.descrizione
	End Sub
#End Region

#Region "public modules"

	''' <summary>
	''' Works as an upsert. It looks up the entity by _gid, creates one in s when the lookup returns
	''' Nothing, and overwrites all five fields, gid included. The session is not committed here.
	''' </summary>
	Public Function getXpoObject(ByVal s As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.tipoPagamento
		Dim out As CALTEVEX.COM.dati.tipoPagamento = s.GetObjectByKey(Of CALTEVEX.COM.dati.tipoPagamento)(_gid)
		If out Is Nothing Then
			out = New CALTEVEX.COM.dati.tipoPagamento(s)
		End If
		out.dataCreazione = _dataCreazione
		out.dataUltimaModifica = _dataUltimaModifica
		out.gid = _gid
		out.rid = _rid
		out.descrizione = _descrizione
		Return out
	End Function
#End Region

#Region "friend classe"

	''' <summary>
	''' The inherited endpoint members are set in order, and the request is then signed and sent.
	''' The service's reply string is returned.
	''' </summary>
	Friend Function sendToServer() As String
		 ServerAddress = ResourceStringResolver.GetString(358705823)
		 HttpMethod = ResourceStringResolver.GetString(358703607)
		 BaseUrl = EndpointProvider.GetHost() & ServerAddress
		 Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

		 Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

		 Return SendRequestWithBody(auth, json)


   End Function
#End Region

End Class
