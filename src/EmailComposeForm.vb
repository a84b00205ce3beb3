''' <summary>
''' Writes an e-mail: recipients (to, cc, bcc), subject, body, attachments, return receipt and
''' delivery notification. The callers read the editors back after OK and send the message.
''' </summary>
Public Class EmailComposeForm
    Inherits SimpleDialog

    ''' <summary>A list of addresses or files typed one after the other, separated by ";".</summary>
    Public Class TokenBox
        Inherits TextEdit

        ''' <summary>
        ''' Empty or whitespace-only text is replaced by the value; otherwise the value is appended
        ''' after "; ". Adding "a@x" and then "b@y" to an empty box gives "a@x; b@y". The value is
        ''' not checked, so one that contains ";" or "," reads back as several tokens.
        ''' </summary>
        Public Sub AddToken(ByVal value As String)
            Text = If(String.IsNullOrWhiteSpace(Text), value, Text & "; " & value)
        End Sub

        Public Function GetTokenList() As List(Of TokenEditToken)
            ' Builds a new list from the current Text on each call: it splits on both ";" and ",",
            ' trims each piece and drops empty ones. For example, "a@x; ,b@y " gives two tokens,
            ' "a@x" and "b@y".
            Return Text.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) t.Trim()).Where(Function(t) t <> "").Select(Function(t) New TokenEditToken(t)).ToList()
        End Function
    End Class

    ''' <summary>
    ''' Recipients go in InputTokenEdit1 (A), InputTokenEdit2 (Cc) and InputTokenEdit3 (Ccn), and
    ''' TokenEdit1 holds attachment paths. The order of the AddRow calls in the constructor sets the
    ''' order on screen.
    ''' </summary>
    Friend ReadOnly InputTokenEdit1 As New TokenBox
    Friend ReadOnly InputTokenEdit2 As New TokenBox
    Friend ReadOnly InputTokenEdit3 As New TokenBox
    Friend ReadOnly TokenEdit1 As New TokenBox
    Friend ReadOnly SubjectTextEdit As New TextEdit
    Friend ReadOnly RichEditControl2 As New DevExpress.XtraRichEdit.RichEditControl With {.Height = 220}
    Private ReadOnly ReceiptCheck As New CheckEdit With {.Text = "Conferma di lettura"}
    Private ReadOnly DsnCheck As New CheckEdit With {.Text = "Conferma di consegna"}

    Public Sub New()
        Text = "Invia e-mail"
        AddRow("A", InputTokenEdit1)
        AddRow("Cc", InputTokenEdit2)
        AddRow("Ccn", InputTokenEdit3)
        AddRow("Oggetto", SubjectTextEdit)
        AddRow("Allegati", TokenEdit1)
        AddRow("Testo", RichEditControl2)
        AddRow("", ReceiptCheck)
        AddRow("", DsnCheck)
        ClientSize = New Size(640, 520)
    End Sub

    Friend Sub AddRecipient(ByVal address As String)
        InputTokenEdit1.AddToken(address)
    End Sub

    ''' <summary>
    ''' Replaces the whole To text, whereas AddRecipient appends. SetAttachmentPath and
    ''' AddAttachment differ in the same way.
    ''' </summary>
    Friend Sub SetRecipientAddress(ByVal address As String)
        InputTokenEdit1.Text = address
    End Sub

    Friend Sub AddAttachment(ByVal path As String)
        TokenEdit1.AddToken(path)
    End Sub

    Friend Sub SetAttachmentPath(ByVal path As String)
        TokenEdit1.Text = path
    End Sub

    Friend Sub SetSubject(ByVal subject As String)
        SubjectTextEdit.Text = subject
    End Sub

    Friend Function GetBodyEditor() As DevExpress.XtraRichEdit.RichEditControl
        Return RichEditControl2
    End Function

    Friend Function GetSubjectEditor() As TextEdit
        Return SubjectTextEdit
    End Function

    Friend Function GetToTokenEdit() As TokenBox
        Return InputTokenEdit1
    End Function

    Friend Function GetCcTokenEdit() As TokenBox
        Return InputTokenEdit2
    End Function

    Friend Function GetBccTokenEdit() As TokenBox
        Return InputTokenEdit3
    End Function

    Friend Function GetAttachmentsTokenEdit() As TokenBox
        Return TokenEdit1
    End Function

    ''' <summary>
    ''' Both flags are read straight from their check boxes, so they reflect the state at the moment
    ''' of the call.
    ''' </summary>
    Friend Function GetReturnReceipt() As Boolean
        Return ReceiptCheck.Checked
    End Function

    Friend Function GetDeliveryNotification() As Boolean
        Return DsnCheck.Checked
    End Function
End Class
