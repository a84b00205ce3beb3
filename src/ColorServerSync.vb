''' ---------------------------------------------------------------------------------------
''' <summary>
''' gestione colore: inizio e fine gestione automatica
''' inizio gestione automatica colore allineato e compatibile caratteristica
''' </summary>
''' ---------------------------------------------------------------------------------------
Public NotInheritable Class ColorServerSync

    ''' <summary>
    ''' chiamata hub per I-O su colori
    ''' 1. se non presente su portale inserisce
    ''' 2. restituisce hid generato su portale
    ''' </summary>
    Friend Shared Function SyncColor(col As CALTEVEX.COM.dati.colore) As CaltevexCom.clsRisultatoOperazione

        ' The hub is called in either case. The message chosen here is written to the debug log
        ' before the call, and it depends on whether the color already has a positive portal id.
        Dim msgMancantePortale = If(col.idWc > 0, ResourceStringResolver.GetString(358648687), "Articolo ""{0}"" non presente su portale")

        Dim msgGiaPresente = If(col.idWc > 0, "colore ""{0}"" già presente su portale con id:{1}", "colore ""{0}"" esiste già su portale ma non è possibile identificarlo")

        Dim risultj As String
        Dim risultOp As CaltevexCom.clsRisultatoOperazione = Nothing

        Dim colorec As New CaltevexCom.clsS_Colore(col)

        ' The color is cast to BASE_ALL_DESC so that its descrizione can fill the {0} placeholder
        ' of the message.
        Startup.WriteLogWithResult(String.Format(msgMancantePortale, CType(col, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione), CaltevexCom.clsWLog.LogLevel.DEBUG)

        ' sendToServer returns the hub's raw response text, and that text is deserialized below.
        risultj = colorec.sendToServer

        Try
            ' If deserialization fails, risultOp stays Nothing. An XML-looking response returns
            ' with no log entry, while anything else is logged as a fatal error before returning.
            ' Callers must therefore handle a Nothing result.
            risultOp = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(risultj)
        Catch ex As Exception

            Dim _wlog As New CaltevexCom.clsWLog

            If risultj.StartsWith("<?xml") Then
                Return risultOp
            Else
                _wlog.result = CaltevexCom.clsWLog.LogLevel.ERROR
                _wlog.logEntry = "Fatal error : Exception on callLAdd:deserialize"

                Startup.WriteLogEntry(_wlog)
                Return risultOp
            End If

        End Try


        ' The local database is updated only when the hub returns a non-empty rid.
        If risultOp IsNot Nothing AndAlso risultOp.rid <> Guid.Empty Then 'i dati tornati sono validi
            col.Session.Reload(col)
            Using wuow = New DevExpress.Xpo.UnitOfWork
                Startup.WriteLogWithResult("archivio da salvare in db locale", CaltevexCom.clsWLog.LogLevel.DEBUG)

                ' The record is reloaded by gid in a fresh UnitOfWork, so the write goes through
                ' that unit and not through the session of col.
                Dim colorex = wuow.GetObjectByKey(Of CALTEVEX.COM.dati.colore)(col.gid)

                If colorex IsNot Nothing Then
                    colorex.rid = risultOp.rid
                    ' The local idWc is overwritten only when the portal returns a positive id. A
                    ' value of zero keeps the existing local one.
                    If risultOp.idWC > 0 Then
                        colorex.idWc = risultOp.idWC
                    End If

                    colorex.Save()
                    wuow.CommitChanges()
                Else
                    ' If the local record is missing, an error report is sent and the method
                    ' returns early, which skips the outcome logging below.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358648571), Nothing, "failed to retrive right oid from cache")
                    reporter.SendReport()

                    Startup.WriteLogWithResult("right object not retrived", CaltevexCom.clsWLog.LogLevel.ERROR)
                    Return risultOp
                End If

            End Using

        End If

        If risultOp IsNot Nothing Then
            ' The comparison is exact and case-sensitive. Any other portalResult is logged as an
            ' alert.
            If risultOp.portalResult = "OK" Then
                Startup.WriteLogWithResult("sincronizzazione effettuata con successo", CaltevexCom.clsWLog.LogLevel.INFO)

                If risultOp.idWC > 0 Then
                    ' An OK result with a positive idWC is logged with the "already present"
                    ' message. An OK result without one is logged as an error along with
                    ' WCmessage.
                    Startup.WriteLogWithResult(String.Format(msgGiaPresente, CType(col, CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione, risultOp.idWC), CaltevexCom.clsWLog.LogLevel.INFO)
                Else
                    Startup.WriteLogWithResult("Messaggio errore non gestito " & risultOp.WCmessage, CaltevexCom.clsWLog.LogLevel.ERROR)
                End If

            Else
                Startup.WriteLogWithResult("l'allineamento non è stato completato", CaltevexCom.clsWLog.LogLevel.ALERT)
            End If
        Else
            Startup.WriteLogWithResult("si è verificato un errore che non consente la sincronizzazione", CaltevexCom.clsWLog.LogLevel.ERROR)
        End If


        Return risultOp

    End Function


End Class
