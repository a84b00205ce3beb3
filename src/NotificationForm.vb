''' <summary>
''' Writes and sends an SMS to a customer (for a repair, or from the customer's card): the
''' recipient comes from the message set with SetMessage, OK sends the text through PostRequest, from the
''' sender the configuration holds.
''' </summary>
Public Class NotificationForm
    Inherits SimpleDialog

    Private _message As SmsMessage
    Private ReadOnly RecipientEdit As New DevExpress.XtraEditors.TextEdit With {.[ReadOnly] = True}
    Private ReadOnly MessageEdit As New DevExpress.XtraEditors.MemoEdit With {.Height = 120}

    Public Sub New(ByVal showTemplates As Boolean, ByVal scheduled As Boolean)
        Text = "Invia SMS"
        AddRow("Destinatario", RecipientEdit)
        AddRow("Testo", MessageEdit)
        ClientSize = New Size(480, 260)
        AddHandler OkButton.Click, AddressOf SendMessage
        OkButton.DialogResult = DialogResult.None
    End Sub

    Public Sub New(ByVal repair As CALTEVEX.COM.dati.riparazione)
        Me.New(False, False)
        SetRepair(repair)
    End Sub

    ''' <summary>Sets the repair the message is about: its code and description start the text.</summary>
    Friend Sub SetRepair(ByVal repair As CALTEVEX.COM.dati.riparazione)
        If repair IsNot Nothing Then MessageEdit.Text = repair.codice & " " & repair.descrizione
    End Sub

    ''' <summary>Sets the message to send: its recipient is shown.</summary>
    Friend Sub SetMessage(ByVal message As SmsMessage)
        _message = message
        RecipientEdit.Text = message.GetField("NAME") & " " & message.Recipients
    End Sub

    Private Sub SendMessage(ByVal sender As Object, ByVal e As EventArgs)
        If _message Is Nothing OrElse String.IsNullOrWhiteSpace(MessageEdit.Text) Then Return
        _message.Message = MessageEdit.Text
        Dim request As New PostRequest()
        request.SetFilterKey(PostRequest.LoadStoredCode())
        request.AddItem(_message)
        Dim reply = request.SendRequest()
        DevExpress.XtraEditors.XtraMessageBox.Show(String.Join(Environment.NewLine, reply.Select(Function(p) p.Key & ": " & p.Value)), Text)
        DialogResult = DialogResult.OK
    End Sub
End Class
