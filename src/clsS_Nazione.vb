' Carries a nazione record between the local XPO store and a remote service. The constructor
' copies an existing nazione entity into the private fields. getXpoObject writes those fields back
' onto an entity in a given Session. sendToServer serializes the instance to JSON and sends it
' through state inherited from ServiceClientBase.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class clsS_Nazione
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
	Private _isDefault As Boolean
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
	Property isDefault() As Boolean
		Set(ByVal val As Boolean)
			_isDefault = val
		End Set
		Get
			Return _isDefault
		End Get
	End Property
#End Region

#Region "new"
	Sub New()

	End Sub
	''' <summary>
	''' Every column is copied as it is, so w must not be Nothing. ByRef changes nothing here
	''' because w is never reassigned.
	''' </summary>
	Sub New(ByRef w As CALTEVEX.COM.dati.nazione)
		_dataCreazione = w.dataCreazione
		_dataUltimaModifica = w.dataUltimaModifica
		_gid = w.gid
		_rid = w.rid
		_descrizione = w.descrizione
		_isDefault = w.isDefault
	End Sub
#End Region

#Region "public modules"

	''' <summary>
	''' Works as an upsert. GetObjectByKey returns the entity keyed by _gid, or Nothing, and in that
	''' case a new entity is created inside s. All six fields then overwrite it, gid included, so a
	''' new entity gets the same key. Nothing here commits the session.
	''' </summary>
	Public Function getXpoObject(ByVal s As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.nazione
		Dim out As CALTEVEX.COM.dati.nazione = s.GetObjectByKey(Of CALTEVEX.COM.dati.nazione)(_gid)
		If out Is Nothing Then
			out = New CALTEVEX.COM.dati.nazione(s)
		End If
		out.dataCreazione = _dataCreazione
		out.dataUltimaModifica = _dataUltimaModifica
		out.gid = _gid
		out.rid = _rid
		out.descrizione = _descrizione
		out.isDefault = _isDefault
		Return out
	End Function
#End Region

#Region "friend classe"

	''' <summary>
	''' The steps must run in this order. ServerAddress is set before BaseUrl is built from it, and
	''' BaseUrl and HttpMethod are set before BuildSignedQuery reads them. The string from
	''' SendRequestWithBody is returned to the caller.
	''' </summary>
	Friend Function sendToServer() As String
		 ServerAddress = ResourceStringResolver.GetString(358705973)
		 HttpMethod = ResourceStringResolver.GetString(358703607)
		 BaseUrl = EndpointProvider.GetHost() & ServerAddress
		 Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

		 Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

		 Return SendRequestWithBody(auth, json)


   End Function
#End Region

#Region "public except"

#End Region

#Region "friend except"

#End Region

#Region "private except"

#End Region

#Region "friend module"

#End Region

#Region "private funzioni ausiliarie"

#End Region

#Region "private module"

#End Region

End Class
