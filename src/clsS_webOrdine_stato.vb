' Sends an order's status and id to the remote service. sendToServer builds the order path from
' _gid with the same path resource clsS_WebOrdine.getOrdine uses but a different method string,
' passes it through BuildSignedQuery, posts the object serialised as JSON and returns the raw
' response.
Imports Newtonsoft.Json

Public Class clsS_webOrdine_stato
    Inherits ServiceClientBase
    Private _gid As Guid
    Private _stato As Int16
    Private _id As Integer

    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
        End Set
    End Property

    Public Property stato As Int16
        Get
            Return _stato
        End Get
        Set(value As Int16)
            _stato = value
        End Set
    End Property

    Public Property gid As Guid
        Get
            Return _gid
        End Get
        Set(value As Guid)
            _gid = value
        End Set
    End Property

    Friend Function sendToServer() As String
        ServerAddress = String.Format(ResourceStringResolver.GetString(358705745), _gid)
        HttpMethod = ResourceStringResolver.GetString(358706530)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim query As String = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim strbody As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Return SendRequestWithBody(query, strbody)
    End Function

End Class
