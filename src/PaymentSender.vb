' Sends a payment record to the server and returns the raw server reply. When that reply holds a
' non-empty rid, the rid is written back to the database. The record is reloaded from its session
' around each step, and the main form's wait text tracks progress.
Imports DevExpress.Xpo
Imports Newtonsoft.Json

Public NotInheritable Class PaymentSender
    Friend Shared Function SendPayment(ByVal rec As CALTEVEX.COM.dati.pagamento) As String
        rec.Session.Reload(rec)

        Dim d As New CaltevexCom.clsS_Pagamento(rec)
        Dim r As String
        Dim s As CaltevexCom.clsRisultatoOperazione
        Startup.GetMainForm().SetWaitDescription("invio pagamento al server...")
        r = d.sendToServer()
        Startup.GetMainForm().SetWaitDescription("pagamento inviato al server")
        s = JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(r)

        If (s.rid <> Guid.Empty) Then
            rec.Session.Reload(rec)
            Dim w As New UnitOfWork
            Try
                Startup.GetMainForm().SetWaitDescription("1) imposto rid dopo risposta server")
                ' The rid is saved through a separate UnitOfWork looked up by gid. The caller's
                ' session only sees the new value after the following Reload, and a missing record
                ' throws.
                Dim rc = w.GetObjectByKey(Of CALTEVEX.COM.dati.pagamento)(rec.gid)
                If Not rc Is Nothing Then
                    rc.rid = s.rid
                    rc.Save()
                    w.CommitChanges()
                    rec.Session.Reload(rec)
                Else
                    Throw New Exception("non è possibile aggiornare il rid nel database")
                End If
            Finally
                w.Dispose()
            End Try
        End If

        Return r
    End Function

End Class
