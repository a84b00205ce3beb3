''' <summary>
''' Sends a bank record to a server and returns the server's raw reply string. If the reply's JSON
''' carries a non-empty rid, it stores that rid on the record through a separate unit of work. The
''' main form's wait text is updated between steps.
''' </summary>
Public NotInheritable Class BankSyncService

    Friend Shared Function SyncBankAccount(ByVal dato As CALTEVEX.COM.dati.banca) As String
        dato.Session.Reload(dato)
        Dim x = New CaltevexCom.clsS_Banca(dato)
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652164))
        Dim r = x.sendToServer
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652283))

        Dim jr = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(r)
        ' An empty rid skips the write-back, and the reply is returned unchanged.
        If jr.rid <> Guid.Empty Then
            dato.Session.Reload(dato)
            ' The unit of work is disposed in Finally, even when the record is missing and an
            ' exception is thrown.
            Dim upow = New DevExpress.Xpo.UnitOfWork
            Try
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358653433))
                Dim upo = upow.GetObjectByKey(Of CALTEVEX.COM.dati.banca)(dato.gid)
                If upo IsNot Nothing Then
                    upo.rid = jr.rid
                    upo.Save()
                    upow.CommitChanges()
                Else
                    Throw New Exception(ResourceStringResolver.GetString(358652253))
                End If
            Finally
                upow.Dispose()
            End Try
        End If
        Return r
    End Function

End Class
