' Stand-in for Chilkat's Http, HttpRequest and HttpResponse: real requests through System.Net.HttpWebRequest.

Namespace Chilkat

    Public Class HttpRequest
        Implements IDisposable

        Public Property HttpVerb As String = "GET"
        Public Property ContentType As String
        Public Property Path As String = "/"
        Public Property LastErrorText As String = String.Empty

        Friend ReadOnly Headers As New List(Of KeyValuePair(Of String, String))
        Friend ReadOnly Params As New List(Of KeyValuePair(Of String, String))
        Friend ReadOnly Uploads As New List(Of Tuple(Of String, String, Byte()))

        Public Sub AddHeader(name As String, value As String)
            Headers.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        Public Sub AddParam(name As String, value As String)
            Params.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        Public Function AddBytesForUpload(name As String, fileName As String, data As Byte()) As Boolean
            If data Is Nothing Then
                LastErrorText = "No data to upload."
                Return False
            End If
            Uploads.Add(Tuple.Create(name, fileName, data))
            Return True
        End Function

        Friend Function UrlEncodedParams() As String
            Return String.Join("&", Params.Select(Function(p) Uri.EscapeDataString(p.Key) & "=" & Uri.EscapeDataString(If(p.Value, String.Empty))))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class HttpResponse
        Implements IDisposable

        Public Property StatusCode As Integer
        Public Property BodyStr As String

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Http
        Implements IDisposable

        Public Property Login As String
        Public Property Password As String
        Public Property BasicAuth As Boolean
        ''' <summary>Seconds; 0 keeps the framework's default.</summary>
        Public Property ConnectTimeout As Integer
        ''' <summary>Seconds; 0 keeps the framework's default.</summary>
        Public Property ReadTimeout As Integer
        Public Property LastMethodSuccess As Boolean
        Public Property LastErrorText As String = String.Empty

        Public Function PostJson(url As String, json As String) As HttpResponse
            Return Send(url, "POST", "application/json", Encoding.UTF8.GetBytes(If(json, String.Empty)), Nothing)
        End Function

        Public Function PostUrlEncoded(url As String, req As HttpRequest) As HttpResponse
            Return Send(url, "POST", "application/x-www-form-urlencoded", Encoding.UTF8.GetBytes(req.UrlEncodedParams()), req)
        End Function

        ''' <summary>Sends req to host:port (https when ssl); uploads go as multipart/form-data.</summary>
        Public Function SynchronousRequest(host As String, port As Integer, ssl As Boolean, req As HttpRequest) As HttpResponse
            Dim h = If(host.Contains("://"), host.Substring(host.IndexOf("://") + 3), host).TrimEnd("/"c)
            Dim url = If(ssl, "https://", "http://") & h & ":" & port & If(req.Path.StartsWith("/"), "", "/") & req.Path
            If req.Uploads.Count = 0 Then
                Dim body = If(req.Params.Count > 0, Encoding.UTF8.GetBytes(req.UrlEncodedParams()), Nothing)
                Return Send(url, req.HttpVerb, If(req.Params.Count > 0, "application/x-www-form-urlencoded", req.ContentType), body, req)
            End If
            Dim boundary = "----" & Guid.NewGuid().ToString("N")
            Using ms As New MemoryStream()
                Dim write = Sub(s As String)
                                Dim b = Encoding.UTF8.GetBytes(s)
                                ms.Write(b, 0, b.Length)
                            End Sub
                For Each p In req.Params
                    write(String.Format("--{0}{1}Content-Disposition: form-data; name=""{2}""{1}{1}{3}{1}", boundary, vbCrLf, p.Key, p.Value))
                Next
                For Each u In req.Uploads
                    write(String.Format("--{0}{1}Content-Disposition: form-data; name=""{2}""; filename=""{3}""{1}Content-Type: {4}{1}{1}", boundary, vbCrLf, u.Item1, u.Item2, If(req.ContentType, "application/octet-stream")))
                    ms.Write(u.Item3, 0, u.Item3.Length)
                    write(vbCrLf)
                Next
                write("--" & boundary & "--" & vbCrLf)
                Return Send(url, req.HttpVerb, "multipart/form-data; boundary=" & boundary, ms.ToArray(), req)
            End Using
        End Function

        Private Function Send(url As String, verb As String, contentType As String, body As Byte(), req As HttpRequest) As HttpResponse
            LastMethodSuccess = False
            Try
                Dim web = DirectCast(WebRequest.Create(url), HttpWebRequest)
                web.Method = verb
                ' HttpWebRequest.Timeout bounds the whole wait in GetRequestStream and
                ' GetResponse, not only the connection as Chilkat's ConnectTimeout does.
                If ConnectTimeout > 0 Then web.Timeout = ConnectTimeout * 1000
                If ReadTimeout > 0 Then web.ReadWriteTimeout = ReadTimeout * 1000
                If BasicAuth AndAlso Login IsNot Nothing Then
                    web.Headers(HttpRequestHeader.Authorization) = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(Login & ":" & Password))
                End If
                If req IsNot Nothing Then
                    For Each hd In req.Headers : web.Headers(hd.Key) = hd.Value : Next
                End If
                If body IsNot Nothing Then
                    web.ContentType = contentType
                    web.ContentLength = body.Length
                    Using s = web.GetRequestStream() : s.Write(body, 0, body.Length) : End Using
                End If
                Dim resp As HttpWebResponse
                Try
                    resp = DirectCast(web.GetResponse(), HttpWebResponse)
                Catch ex As WebException When ex.Response IsNot Nothing
                    resp = DirectCast(ex.Response, HttpWebResponse)
                End Try
                Using resp
                    Using reader As New StreamReader(resp.GetResponseStream(), Encoding.UTF8)
                        Dim result As New HttpResponse With {.StatusCode = CInt(resp.StatusCode), .BodyStr = reader.ReadToEnd()}
                        LastMethodSuccess = True
                        Return result
                    End Using
                End Using
            Catch ex As Exception
                LastErrorText = ex.ToString()
                Return Nothing
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
