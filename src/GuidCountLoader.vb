' Fetches a GUID-to-integer map from a remote endpoint by building a signed query, sending it with
' an empty body and parsing the JSON reply; a blank reply or a failed parse yields Nothing.
Imports Newtonsoft.Json

Public NotInheritable Class GuidCountLoader
    Inherits ServiceClientBase

    Friend Function LoadGuidCounts() As Dictionary(Of Guid, Integer)
        ServerAddress = ResourceStringResolver.GetString(358705919)
        HttpMethod = ResourceStringResolver.GetString(358705897)
        ' BaseUrl joins the host with ServerAddress, so ServerAddress must be set first.
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim strCrypted As String = ServiceClientBase.BuildSignedQuery(BaseUrl, HttpMethod)
        Dim strDecrypted As String = SendRequestWithBody(strCrypted, String.Empty)
        ' A blank or whitespace-only reply skips parsing.
        If Not String.IsNullOrWhiteSpace(strDecrypted) Then
            Try
                ' Keys must parse as GUIDs and values as integers, or the catch runs.
                Dim result As Dictionary(Of Guid, Integer) = JsonConvert.DeserializeObject(Of Dictionary(Of Guid, Integer))(strDecrypted)
                Return result
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358705887), ex, ResourceStringResolver.GetString(358705717))
                reporter.ShowErrorDialog(True)
            End Try
        End If
        ' Callers must handle Nothing.
        Return Nothing
    End Function

End Class
