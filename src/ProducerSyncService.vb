' Sends producer records to a portal and stores what the portal returns, and keeps one Costanti
' value updated from an expression evaluated over the producers. SyncProducerToServer wraps a
' produttori in clsS_Produttore, sends it, and parses the JSON reply into clsRisultatoOperazione.
' When the reply carries a non-empty rid, it writes rid, idWC and idPS back through a separate
' UnitOfWork. The caller's object is reloaded before and after that commit so that its own session
' sees the stored values. A reply that is not valid JSON is logged, and the call ends with
' Nothing.
Imports CALTEVEX.COM.dati
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


''' <summary>
''' FUNZIONI PER ESPORTARE VERSO IL PORTALE
''' </summary>
Public NotInheritable Class ProducerSyncService

    Friend Shared Sub SaveProducerCountConstant(ByVal session As Session)
        ' Passing Nothing as criteria applies the expression to every produttori; a Nothing result
        ' ends the sub at the check below, so no constant is created or changed.
        Dim supplierCode = session.Evaluate(Of produttori)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680723)), Nothing)
        Dim costidWCMax = session.FindObject(Of Costanti)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358649395), ResourceStringResolver.GetString(358647358)))
        If supplierCode Is Nothing Then Exit Sub
        ' A missing constant is created with a fresh gid and creation date; an existing one keeps
        ' its identity and only gets a new valore and modification date.
        If costidWCMax Is Nothing Then
            costidWCMax = New Costanti(session)
            costidWCMax.gid = Guid.NewGuid
            costidWCMax.dataCreazione = Date.Now
            costidWCMax.idCostante = StringLookup.FetchTextThree()
            costidWCMax.descrizione = StringLookup.FetchTextFour()
        End If
        ' CInt throws if the evaluated value cannot convert to Integer, and it rounds a fractional
        ' result to the nearest even integer, so 2.5 becomes 2.
        costidWCMax.valore = CInt(supplierCode)
        costidWCMax.dataUltimaModifica = Date.Now
        costidWCMax.Save()
    End Sub

    Friend Shared Function FindProducerByName(ByVal cod As String, session As Session) As produttori
        ' The True argument lets objects marked as deleted match as well; the result is Nothing
        ' when none match.
        Dim prodotto = session.FindObject(Of produttori)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358708565), cod), True)
        Return prodotto
    End Function

    Friend Shared Function SyncProducerToServer(ByVal articolo As produttori) As clsRisultatoOperazione
        Dim portaleProdotto As New clsS_Produttore(articolo)
        Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358708544), articolo.descrizione), clsWLog.LogLevel.informazione)
        Dim azione As String = ResourceStringResolver.GetString(358708397)
        ' A producer that already has a positive idWC gets the second message format, which is
        ' later filled with descrizione and the returned idWC.
        If articolo.idWC > 0 Then azione = ResourceStringResolver.GetString(358708458)
        Dim resp As String = portaleProdotto.sendToServer()
        Dim risp As clsRisultatoOperazione = Nothing
        Try
            'verifica esito dell'operazione
            risp = Newtonsoft.Json.JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(resp)
        Catch ex As Exception
            Dim log As New CaltevexCom.clsWLog
            ' A reply starting with this resource prefix ends the call with Nothing and writes no
            ' error entry.
            If resp.StartsWith(ResourceStringResolver.GetString(358653508)) Then
                Return risp
            Else
                Try
                    ' Tries to read a message from an ErrorInfo-shaped reply; any failure is
                    ' swallowed so the fallback text below is used.
                    Dim tm As ErrorInfo = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ErrorInfo)(resp)
                    log.logEntry = tm.message
                Catch
                End Try
                log.result = clsWLog.LogLevel.errore
                If String.IsNullOrEmpty(log.logEntry) Then log.logEntry = ResourceStringResolver.GetString(358653514)
                Startup.WriteLogEntry(log)
                Return risp
            End If
        End Try


        If risp IsNot Nothing Then
            If risp.rid <> Guid.Empty Then
                ' The reload before the separate unit writes, and the one after, keep the caller's
                ' session in step with what the other unit commits.
                articolo.Session.Reload(articolo)
                Using play As New UnitOfWork

                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653335), clsWLog.LogLevel.informazione)
                    ' The lookup is by gid in the new unit, so the commit is independent of the
                    ' caller's session; a missing object is reported and logged instead.
                    Dim fromUI As produttori = play.GetObjectByKey(Of produttori)(articolo.gid)

                    If fromUI IsNot Nothing Then
                        fromUI.rid = risp.rid
                        ' Ids of zero or less leave the stored values unchanged, so a reply with
                        ' idWC 57 and idPS 0 updates only idWC.
                        If risp.idWC > 0 Then
                            fromUI.idWC = risp.idWC
                        End If
                        If risp.idPS > 0 Then
                            fromUI.idPS = CStr(risp.idPS)
                        End If
                        fromUI.Save()
                        play.CommitChanges()
                    Else
                        Dim Err2 As New ErrorReporter(ResourceStringResolver.GetString(358708247), Nothing, ResourceStringResolver.GetString(358708337))
                        Err2.SendReport()
                        Startup.WriteLogWithResult(ResourceStringResolver.GetString(358708306), clsWLog.LogLevel.errore)
                    End If
                End Using
                articolo.Session.Reload(articolo)

            End If

            ' On the matching result, a success with a positive idWC is logged with the id,
            ' otherwise WCmessage is logged as an error; any other result is only a warning.
            If risp.portalResult = ResourceStringResolver.GetString(358653535) Then
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653252), clsWLog.LogLevel.successo)
                If risp.idWC > 0 Then
                    Startup.WriteLogWithResult(String.Format(azione, articolo.descrizione, risp.idWC), clsWLog.LogLevel.successo)
                Else
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358708122) & risp.WCmessage, clsWLog.LogLevel.errore)
                End If

            Else
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653159), clsWLog.LogLevel.avviso)
            End If
        Else
            ' JSON parsing can yield Nothing, for instance on a literal null reply, without
            ' throwing.
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653123), clsWLog.LogLevel.errore)
        End If
        Return risp
    End Function

End Class
