' Stand-in for Chilkat's Email and MailMan: builds the message and sends it through System.Net.Mail.

Namespace Chilkat

    Public Class Email
        Implements IDisposable

        Public Property Subject As String
        Public Property Body As String
        Public Property FromName As String
        Public Property FromAddress As String
        Public Property ReturnReceipt As Boolean
        Public Property LastErrorText As String = String.Empty

        Private ReadOnly _to As New List(Of MailAddress)
        Private ReadOnly _cc As New List(Of MailAddress)
        Private ReadOnly _bcc As New List(Of MailAddress)
        Private ReadOnly _attachments As New List(Of Attachment)
        Private ReadOnly _related As New List(Of LinkedResource)
        Private _plain As String
        Private _html As String

        Public Function AddTo(name As String, address As String) As Boolean
            Return AddAddress(_to, name, address)
        End Function

        Public Function AddCC(name As String, address As String) As Boolean
            Return AddAddress(_cc, name, address)
        End Function

        Public Function AddBcc(name As String, address As String) As Boolean
            Return AddAddress(_bcc, name, address)
        End Function

        Private Function AddAddress(list As List(Of MailAddress), name As String, address As String) As Boolean
            Try
                list.Add(New MailAddress(address, name))
                Return True
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>Returns the attachment's content type, or Nothing when the file cannot be read.</summary>
        Public Function AddFileAttachment(path As String) As String
            Try
                Dim contentType = System.Web.MimeMapping.GetMimeMapping(path)
                _attachments.Add(New Attachment(New MemoryStream(File.ReadAllBytes(path)), IO.Path.GetFileName(path), contentType))
                Return contentType
            Catch ex As Exception
                LastErrorText = ex.Message
                Return Nothing
            End Try
        End Function

        ''' <summary>Embeds a file for the HTML body and returns its Content-ID; the file is read at once.</summary>
        Public Function AddRelatedFile(path As String) As String
            Try
                Dim res As New LinkedResource(New MemoryStream(File.ReadAllBytes(path)), System.Web.MimeMapping.GetMimeMapping(path))
                res.ContentId = Guid.NewGuid().ToString("N")
                _related.Add(res)
                Return res.ContentId
            Catch ex As Exception
                LastErrorText = ex.Message
                Return Nothing
            End Try
        End Function

        Public Function AddPlainTextAlternativeBody(text As String) As Boolean
            _plain = text
            Return True
        End Function

        Public Function AddHtmlAlternativeBody(html As String) As Boolean
            _html = html
            Return True
        End Function

        Public Sub SetHtmlBody(html As String)
            _html = html
        End Sub

        Friend Function ToMailMessage() As MailMessage
            Dim msg As New MailMessage()
            If Not String.IsNullOrEmpty(FromAddress) Then msg.From = New MailAddress(FromAddress, FromName)
            For Each a In _to : msg.To.Add(a) : Next
            For Each a In _cc : msg.CC.Add(a) : Next
            For Each a In _bcc : msg.Bcc.Add(a) : Next
            msg.Subject = Subject
            Dim plain = If(_plain, Body)
            If _html Is Nothing Then
                msg.Body = plain
            ElseIf _attachments.Count > 0 Then
                ' Beside attachments, Mono's SmtpClient writes the alternative views without their multipart header, so a mail
                ' reader takes them for the preamble and shows no text: with attachments the HTML goes as the body itself.
                msg.Body = _html
                ' On this path the related files from AddRelatedFile are left out of the message,
                ' whereas Chilkat keeps them with the HTML body beside attachments.
                msg.IsBodyHtml = True
                msg.BodyEncoding = New Text.UTF8Encoding(False)
            Else
                If plain IsNot Nothing Then msg.AlternateViews.Add(AlternateView.CreateAlternateViewFromString(plain, Text.Encoding.UTF8, "text/plain"))
                Dim view = AlternateView.CreateAlternateViewFromString(_html, Text.Encoding.UTF8, "text/html")
                For Each r In _related : view.LinkedResources.Add(r) : Next
                msg.AlternateViews.Add(view)
            End If
            For Each a In _attachments : msg.Attachments.Add(a) : Next
            If ReturnReceipt AndAlso msg.From IsNot Nothing Then msg.Headers.Add("Disposition-Notification-To", msg.From.Address)
            Return msg
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each a In _attachments : a.Dispose() : Next
            For Each r In _related : r.Dispose() : Next
        End Sub
    End Class

    Public Class PercentDoneEventArgs
        Inherits EventArgs
        Public Property PercentDone As Integer
    End Class

    Public Class MailMan
        Implements IDisposable

        Public Property SmtpHost As String
        Public Property SmtpPort As Integer = 25
        ''' <summary>Kept as set; System.Net.Mail chooses the authentication method itself.</summary>
        Public Property SmtpAuthMethod As String
        Public Property StartTLS As Boolean
        Public Property SmtpSsl As Boolean
        Public Property SmtpUsername As String
        Public Property SmtpPassword As String
        ''' <summary>Comma-separated delivery notifications: SUCCESS, FAILURE, DELAY or NEVER.</summary>
        Public Property DsnNotify As String
        Public Property LastErrorText As String = String.Empty

        Public Event OnPercentDone As EventHandler(Of PercentDoneEventArgs)

        Public Function SendEmail(email As Email) As Boolean
            Try
                Using msg = email.ToMailMessage(), client As New SmtpClient(SmtpHost, SmtpPort)
                    If msg.To.Count + msg.CC.Count + msg.Bcc.Count = 0 Then Throw New InvalidOperationException("The mail has no recipient.")
                    ' SmtpClient.EnableSsl only upgrades a plain connection with STARTTLS, so
                    ' SmtpSsl here gives no implicit TLS connection as it does in Chilkat.
                    client.EnableSsl = StartTLS OrElse SmtpSsl
                    If Not String.IsNullOrEmpty(SmtpUsername) Then client.Credentials = New NetworkCredential(SmtpUsername, SmtpPassword)
                    For Each token In If(DsnNotify, String.Empty).Split(","c)
                        Dim opt As DeliveryNotificationOptions
                        If [Enum].TryParse(token.Trim(), True, opt) Then msg.DeliveryNotificationOptions = msg.DeliveryNotificationOptions Or opt
                    Next
                    client.Send(msg)
                End Using
                ' Chilkat reports progress while the mail is sent; here the event fires once, at
                ' 100, and only after a send that succeeded.
                RaiseEvent OnPercentDone(Me, New PercentDoneEventArgs With {.PercentDone = 100})
                Return True
            Catch ex As Exception
                LastErrorText = ex.ToString()
                Return False
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
