' Moves a produttori record between the local XPO store and a remote service. The constructor
' copies the entity into private fields, getXpoObject writes them back onto an entity in a
' Session, and sendToServer serializes the instance to JSON for the service. The image is the one
' column that needs conversion: it is held as a byte array here and turned back into the entity's
' immagine only when the entity is rebuilt.
Imports Newtonsoft.Json
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class clsS_Produttore
   Inherits ServiceClientBase
#Region "campi privati classe"
	Private _dataCreazione As Date
	Private _dataUltimaModifica As Date
	Private _gid As Guid
	Private _rid As Guid
	Private _descrizione As String
	Private _idProduttore As Integer
	Private _codiceAlfa As String
	Private _idWC As Integer
	Private _idPS As String
	Private _desEstesa As String
   ''' <summary>
   ''' The image is held as bytes so that it can be serialized. Json.NET writes a Byte() as a base64
   ''' string.
   ''' </summary>
   Private _image As Byte()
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
   Property idProduttore() As Integer
       Set(val As Integer)
           _idProduttore = val
       End Set
       Get
           Return _idProduttore
       End Get
   End Property
   Property codiceAlfa() As String
       Set(val As String)
           _codiceAlfa = val
       End Set
       Get
           Return _codiceAlfa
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
   Property idPS() As String
       Set(val As String)
           _idPS = val
       End Set
       Get
           Return _idPS
       End Get
   End Property
   Property desEstesa() As String
       Set(val As String)
           _desEstesa = val
       End Set
       Get
           Return _desEstesa
       End Get
   End Property
   Property image() As Byte()
       Set(ByVal val As Byte())
           _image = val
       End Set
       Get
           Return _image
       End Get
   End Property
#End Region

#Region "new"
   Sub New()

   End Sub
   Sub New(ByRef w As CALTEVEX.COM.dati.produttori)
		_dataCreazione = w.dataCreazione
		_dataUltimaModifica = w.dataUltimaModifica
		_gid = w.gid
		_rid = w.rid
		_descrizione = w.descrizione
		_idProduttore = w.idProduttore
		_codiceAlfa = w.codiceAlfa
		_idWC = w.idWC
		_idPS = w.idPS
		_desEstesa = w.desEstesa
	' DateFormatter.ImageToBytes handles the conversion from the entity's immagine. getXpoObject
	' applies the reverse conversion with BytesToImage.
	_image = DateFormatter.ImageToBytes(w.immagine)
   End Sub
#End Region

#Region "public modules"

   ''' <summary>
   ''' Works as an upsert. It fetches the entity keyed by _gid, or creates one in s when the lookup
   ''' returns Nothing. It then overwrites every field, gid included, and does not commit the
   ''' session.
   ''' </summary>
   Public Function getXpoObject(ByVal s As DevExpress.Xpo.Session) As CALTEVEX.COM.dati.produttori
	 Dim out As CALTEVEX.COM.dati.produttori = s.GetObjectByKey(Of CALTEVEX.COM.dati.produttori)(_gid)
       If out Is Nothing Then
           out = New CALTEVEX.COM.dati.produttori(s)
       End If
       out.dataCreazione = _dataCreazione
       out.dataUltimaModifica = _dataUltimaModifica
       out.gid = _gid
       out.rid = _rid
       out.descrizione = _descrizione
		out.idProduttore = _idProduttore
		out.codiceAlfa = _codiceAlfa
		out.desEstesa = _desEstesa
		' Each call rebuilds immagine from _image, which replaces whatever image the stored entity
		' held before.
		out.immagine = DateFormatter.BytesToImage(_image)
		out.idWC = _idWC
		out.idPS = _idPS
       Return out
   End Function
#End Region

#Region "friend classe"

   ''' <summary>
   ''' ServerAddress has to be assigned before BaseUrl is composed from it. BaseUrl and HttpMethod
   ''' have to be set before BuildSignedQuery uses them. The service's reply string is returned as
   ''' given.
   ''' </summary>
   Friend Function sendToServer() As String
		 ServerAddress = ResourceStringResolver.GetString(358705935)
       HttpMethod = ResourceStringResolver.GetString(358703607)
       BaseUrl = EndpointProvider.GetHost() & ServerAddress
       Dim auth As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)

       Dim json As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

       Return SendRequestWithBody(auth, json)


   End Function
#End Region

End Class
