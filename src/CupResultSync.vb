' Sends a cup record to the server and stores the server's answer locally. SyncCupWithServer
' serializes the cup through clsS_Coppa and parses the JSON reply into clsRisultatoOperazione.
' When the reply carries a rid, it reloads the cup and writes rid and a positive idWC back through
' a new UnitOfWork. It then logs the outcome and returns the parsed reply, or Nothing if parsing
' failed.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports Newtonsoft.Json

Public NotInheritable Class CupResultSync
    Friend Shared Function SyncCupWithServer(ByVal a As CALTEVEX.COM.dati.coppa) As clsRisultatoOperazione

        Dim cw As String
        Dim i As String
        ' A positive idWC means the cup already exists on the server, so the update messages are
        ' chosen; zero or negative takes the insert wording.
        If a.idWC > 0 Then
            cw = ResourceStringResolver.GetString(358659950)
            i = "Coppa [{0}] aggiornata correttamente"
        Else
            cw = ResourceStringResolver.GetString(358659717)
            i = "Coppa [{0}] Inserita correttamente"
        End If

        Startup.WriteLogWithResult(String.Format(i, a.descrizione), clsWLog.LogLevel.Info)

        Dim m As New clsS_Coppa(a)

        Dim h As String = m.sendToServer

        Dim j As clsRisultatoOperazione = Nothing

        Try
            ' On any parse failure Nothing is returned; a reply starting with "<message>" skips
            ' the error log entry.
            j = JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(h)

        Catch ex As Exception
            Dim lg As New clsWLog
            If h.StartsWith("<message>") Then
                'ERRORE
                Return j
            End If
            lg.result = clsWLog.LogLevel.Errors
            lg.logEntry = "M[99999999976]"
            Startup.WriteLogEntry(lg)

            Return j
        End Try

        ' An empty rid means the server assigned nothing, so the local record is left unchanged.
        If j IsNot Nothing AndAlso j.rid <> Guid.Empty Then

            'Abbiamo specificato un risultato, lo ricarico
            CType(a, PersistentBase).Session.Reload(a)

            Dim lo As New clsWLog
            lo.logEntry = "M[99999999882]"
            lo.result = clsWLog.LogLevel.Info
            Startup.WriteLogEntry(lo)

            Using uow As New DevExpress.Xpo.UnitOfWork

                ' The cup is fetched again by gid in its own unit of work; if that row is missing,
                ' an error report is sent instead of saving.
                Dim CoppaOnNass As CALTEVEX.COM.dati.coppa = uow.GetObjectByKey(Of CALTEVEX.COM.dati.coppa)(a.gid)
                If CoppaOnNass IsNot Nothing Then
                    CoppaOnNass.rid = j.rid
                    ' A zero idWC in the reply keeps the local idWC as it was.
                    If j.idWC > 0 Then
                        CoppaOnNass.idWC = j.idWC
                    End If
                    CoppaOnNass.Save()
                    uow.CommitChanges()
                Else
                    Dim reporter As New ErrorReporter("Errore di Sincronizzazione", Nothing, "M[99999999947]")
                    reporter.SendReport()
                    Startup.WriteLogWithResult("M[99999999916]", clsWLog.LogLevel.Errors)
                End If

            End Using
        End If

        If j IsNot Nothing Then
            If j.portalResult = "Success" Then
                Startup.WriteLogWithResult("M[99999999863]", clsWLog.LogLevel.IconaInfo)

                ' A "Success" reply without a positive idWC is still logged as an error, with the
                ' server's WCmessage appended.
                If j.idWC > 0 Then
                    Startup.WriteLogWithResult(String.Format(cw, a.descrizione, j.idWC), clsWLog.LogLevel.IconaInfo)
                Else
                    Startup.WriteLogWithResult("M[99999999992]" & j.WCmessage, clsWLog.LogLevel.Errors)
                End If
            Else
                Startup.WriteLogWithResult("M[99999999848]", clsWLog.LogLevel.Disabled)
            End If
        Else
            Startup.WriteLogWithResult("M[99999999812]", clsWLog.LogLevel.Errors)
        End If

        Return j

    End Function

End Class
Public NotInheritable Class CupSyncException
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

End Class
