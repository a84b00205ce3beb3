' Helpers for Merceologiche records: one computes the next numeric id, and the other sends a
' record to a server and stores the returned remote id. NextMerceologicaId reads the highest
' existing id, counting deleted rows, and adds one. SendMerceologica logs the description and
' calls the record's server wrapper. It then parses the JSON reply into a clsRisultatoOperazione.
' When that result carries a non-empty rid, the rid is written back to the stored record in a
' separate unit of work.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Public NotInheritable Class MerceologicaOperations
    Public Shared Function NextMerceologicaId(session As Session) As Integer
        Using idOrigine As XPCollection(Of CALTEVEX.COM.dati.Merceologiche) = New XPCollection(Of CALTEVEX.COM.dati.Merceologiche)(session)
            ' Deleted rows are included so an id held by a deleted record is not handed out again.
            idOrigine.SelectDeleted = True
            idOrigine.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358632907), SortingDirection.Descending))
            ' Sorted descending and limited to one row, the collection holds only the current
            ' maximum, so a maximum of 41 yields 42 and an empty table yields 1.
            idOrigine.TopReturnedObjects = 1
            If idOrigine.Count = 0 Then
                Return 1
            End If
            Return idOrigine.Object(0).idMerceologica + 1
        End Using
    End Function

    Friend Shared Function SendMerceologica(merceologica As CALTEVEX.COM.dati.Merceologiche) As CaltevexCom.clsRisultatoOperazione
        Dim objNativo As New CaltevexCom.clsS_Merceologica(merceologica)
        Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358698754), CType(merceologica, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione), CaltevexCom.clsWLog.LogLevel.Dbg)

        Dim risultatoDellOperazione As CaltevexCom.clsRisultatoOperazione
        Dim _risp As String = objNativo.sendToServer()

        Try
            risultatoDellOperazione = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(_risp)
        Catch
            ' An unparsable reply with this prefix returns Nothing without logging. Any other
            ' unparsable reply is logged as an error, and Nothing then skips the update below.
            If _risp.StartsWith(ResourceStringResolver.GetString(358653508)) Then
                Return risultatoDellOperazione
            End If
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358688612), CaltevexCom.clsWLog.LogLevel.Err)
        End Try

        If risultatoDellOperazione IsNot Nothing AndAlso risultatoDellOperazione.rid <> Guid.Empty Then
            ' The caller's object is refreshed from its session before a separate unit of work
            ' writes to the same row by gid.
            merceologica.Session.Reload(merceologica)
            Using uow As New UnitOfWork
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653335), CaltevexCom.clsWLog.LogLevel.Dbg)
                Dim myObj As CALTEVEX.COM.dati.Merceologiche = uow.GetObjectByKey(Of CALTEVEX.COM.dati.Merceologiche)(DirectCast(merceologica, CALTEVEX.COM.dati.BASE_ALL).gid)
                ' The rid is saved and committed only if the record is found by gid. Either way,
                ' the parsed result is returned.
                If myObj IsNot Nothing Then
                    DirectCast(myObj, CALTEVEX.COM.dati.BASE_ALL).rid = risultatoDellOperazione.rid
                    myObj.Save()
                    uow.CommitChanges()
                End If
            End Using
        End If
        Return risultatoDellOperazione
    End Function
End Class
