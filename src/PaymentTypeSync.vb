' Sends one payment type to the server and, when the reply carries a non-empty rid, writes that
' rid back to the stored record in its own unit of work; the raw reply JSON is returned either
' way.
Imports DevExpress.Xpo

Public NotInheritable Class PaymentTypeSync

    Friend Shared Function SyncPaymentType(ByVal c As CALTEVEX.COM.dati.tipoPagamento) As String
        ' Reloaded so the payload is built from the stored state.
        c.Session.Reload(c)
        Dim s As New CaltevexCom.clsS_TipoPagamento(c)

        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652164))
        Dim rispostaJson As String = s.sendToServer()
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652283))
        Dim rispostaServer As CaltevexCom.clsRisultatoOperazione = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(rispostaJson)
        If rispostaServer.rid <> Guid.Empty Then
            c.Session.Reload(c)
            Using uow As New UnitOfWork

                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358653433))
                ' The record is fetched again by gid, and a missing record throws after the server
                ' has already replied.
                Dim _c As CALTEVEX.COM.dati.tipoPagamento = uow.GetObjectByKey(Of CALTEVEX.COM.dati.tipoPagamento)(c.gid)
                If _c IsNot Nothing Then
                    _c.rid = rispostaServer.rid
                    _c.Save()
                    uow.CommitChanges()
                Else
                    Throw New Exception(ResourceStringResolver.GetString(358652253))
                End If
            End Using
        End If
        ' Callers receive the unparsed reply.
        Return rispostaJson
    End Function

End Class
