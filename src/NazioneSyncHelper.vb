' Provides two shared helpers for nazione records. The first one rewrites sigla on the nazione
' rows whose descrizione matches a resource text. The second one sends a nazione to a server and
' parses the JSON reply. When the reply carries a non-empty rid, it writes that rid back through a
' separate unit of work. Between steps, it updates the main form's wait text.
Imports CALTEVEX.COM.dati

Public NotInheritable Class NazioneSyncHelper

    Friend Shared Sub PurgeNazioneSigla(ByVal ga As DevExpress.Xpo.Session)
        Using res As New DevExpress.Xpo.XPCollection(Of nazione)(ga, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358698177), New Object(-1) {}))
            Dim nz As nazione
            For Each nz In res
                ' The match ignores case and uses the invariant culture, and each matching row is
                ' saved on its own.
                If CType(nz, BASE_ALL_DESC).descrizione.Equals(ResourceStringResolver.GetString(358698045), StringComparison.InvariantCultureIgnoreCase) Then
                    nz.sigla = ResourceStringResolver.GetString(358675001)
                    nz.Save()
                End If
            Next
        End Using
    End Sub


    Friend Shared Function SyncNazioneWithServer(ByVal obj As nazione) As String

        Dim res As String
        Dim clsSC = New CaltevexCom.clsS_Nazione(obj)
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652164))
        res = clsSC.sendToServer()
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652283))
        Dim Rt As CaltevexCom.clsRisultatoOperazione = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(res)
        ' An empty rid leaves local data untouched.
        If Rt.rid <> Guid.Empty Then
            obj.Session.Reload(obj)
            Dim lUow = New DevExpress.Xpo.UnitOfWork()
            Try
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358653433))
                ' The record is fetched by gid in this new unit of work, so the commit doesn't
                ' depend on the caller's session.
                Dim lObj As nazione = lUow.GetObjectByKey(Of nazione)(CType(obj, BASE_ALL).gid)
                If (lObj IsNot Nothing) Then
                    CType(lObj, BASE_ALL).rid = Rt.rid
                    lObj.Save()
                    lUow.CommitChanges()
                Else
                    ' This is reached when no record with that gid exists, and the Finally block
                    ' still disposes the unit of work.
                    Throw New Exception(ResourceStringResolver.GetString(358652253))
                End If
            Finally
                lUow.Dispose()
            End Try
        End If

        ' Callers receive the raw JSON text, not the parsed result.
        Return res
    End Function


End Class
