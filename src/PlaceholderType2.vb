''' <summary>
''' Sealed class: a public parameterless constructor and the change queue entry ObjChanged.
''' </summary>
Public NotInheritable Class PlaceholderType2

    ''' <summary>Queues the changed object for the synchronisation (an rTblQ record in the given session).</summary>
    Friend Shared Sub ObjChanged(ByVal session As DevExpress.Xpo.Session, ByVal gid As Guid, ByVal tabella As CALTEVEX.COM.dati.rTblQ.eTABELLA)
        Dim q As New CALTEVEX.COM.dati.rTblQ(session) With {.gid = Guid.NewGuid(), .dataCreazione = DateTime.Now, .dataUltimaModifica = DateTime.Now, .gidOggetto = gid, .tabella = tabella}
        q.Save()
    End Sub
    Public Sub New()
    End Sub
End Class
