' Posts the three connection settings as JSON to the settings endpoint and returns the response
' text.
Imports Newtonsoft.Json

Public Class clsS_Impostazioni
    Inherits ServiceClientBase

    Public Property wooHost As String

    Public Property wooClientKey As String

    Public Property wooClientSecret As String

    Friend Function sendToServer() As String
        ServerAddress = "/q/imp/"
        HttpMethod = ResourceStringResolver.GetString(358706530)
        ' Trimming a trailing slash from the host before adding "/q/imp/" leaves exactly one slash
        ' between them.
        BaseUrl = EndpointProvider.GetHost().TrimEnd("/"c) & ServerAddress
        Dim aut As String = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim postData As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Return SendRequestWithBody(aut, postData)
    End Function
End Class
