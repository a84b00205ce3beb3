' Helpers for size records (taglia) stored through XPO, and the routine that pushes one size to
' the web repository. The ID helpers open a short-lived Session and evaluate an aggregate over
' taglia, mapping an absent or unreadable result to a fixed fallback. Syncing works in order:
' reload the size, make sure its sistema chain has web IDs through WebCatalogSync, send the size
' with clsS_Taglia, parse the JSON reply into clsRisultatoOperazione, then write the returned rid
' and idWC back through a separate UnitOfWork. Boolean options come from DNSettings or ValueStore,
' and edition checks defer to LicenseManager.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public NotInheritable Class TagliaService

    ''' <summary>
    ''' Next key is Max(Oid) + 1, so a top Oid of 41 gives 42. Any exception is swallowed and 6 is
    ''' returned, including when the table is empty and the parse gets no number.
    ''' </summary>
    Public Shared Function nextID() As Integer
        Try
            Using xpoSession As Session = New Session
                Return Integer.Parse(CStr(xpoSession.Evaluate(Of taglia)(CriteriaOperator.Parse("Max(Oid)"), Nothing))) + 1
            End Using
        Catch
            Return 6
        End Try
    End Function
    ''' <summary>
    ''' Both criteria come from resources, and the filter is parsed with sistema as its parameter.
    ''' Results step by 10, so an aggregate of 30 yields 40. Errors thrown by Evaluate itself are
    ''' not caught here.
    ''' </summary>
    Public Shared Function nextID(ByVal sistema As Guid) As Integer
        Dim sqlString As String = ResourceStringResolver.GetString(358717700)
        Dim sql As String = ResourceStringResolver.GetString(358717823)

        Using xpoSession As Session = New Session
            Dim listaId = xpoSession.Evaluate(Of taglia)(CriteriaOperator.Parse(sqlString), CriteriaOperator.Parse(sql, sistema))

            Try
                ' No matching rows gives Nothing, so the first value for a system is 10. If the
                ' value can't be converted to Integer, -1 is returned.
                If listaId Is Nothing Then
                    Return 10
                End If
                Return CInt(listaId) + 10
            Catch
                Return -1
            End Try
        End Using
    End Function

#Region "Settings"
    ''' <summary>
    ''' An unset key reads as True, so logging is excluded by default. The Up and Dw pairs share the
    ''' same third argument. The setters store the flag as its string form.
    ''' </summary>
    Friend Shared Function isUpTaglieExcludeLogging() As Boolean
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings
        Dim a As Boolean = settings.getValue("excludeLoggingUpTaglie", True, ResourceStringResolver.GetString(358640926))
        settings = Nothing
        Return a
    End Function
    Friend Shared Sub setUpTaglieExcludeLogging(ByVal newValue As Boolean)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings
        settings.setValue("excludeLoggingUpTaglie", CStr(newValue), ResourceStringResolver.GetString(358640926))
        settings = Nothing
    End Sub

    Friend Shared Function isDwTaglieExcludeLogging() As Boolean
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings
        Dim a As Boolean = settings.getValue("excludeLoggingDwTaglie", True, ResourceStringResolver.GetString(358640926))
        settings = Nothing
        Return a
    End Function
    Friend Shared Sub setDwTaglieExcludeLogging(ByVal newValue As Boolean)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings
        settings.setValue("excludeLoggingDwTaglie", CStr(newValue), ResourceStringResolver.GetString(358640926))
        settings = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Returns Nothing when the size has no sistema or when the reply can't be parsed, so callers
    ''' must check for Nothing. If the sistema sync fails, the sistema's own result is returned
    ''' instead of one for the size.
    ''' </summary>
    Friend Shared Function syncTaglieOne(ByVal curObj As taglia) As CaltevexCom.clsRisultatoOperazione
        Dim rr As CaltevexCom.clsRisultatoOperazione = Nothing
        ' Reloads first so the sistema link and idWC are current before deciding between INSERT
        ' and UPDATE.
        curObj.Reload()
        If curObj.sistema Is Nothing Then
            Startup.WriteLogWithResult("La tua taglia """ & curObj.descrizione & """ non possiede la catena sistema e non può essere sincronizzata! Assegnale una catena sistema e poi riprova!", CaltevexCom.clsWLog.LogLevel.Failure)
            Startup.WriteLogWithResult("Associazione con server fallita. Repository disallineato!", CaltevexCom.clsWLog.LogLevel.Failure)
            Return rr
        End If

        ' A sistema with an empty rid or no positive idWC is synced first, and both branches do
        ' the same thing. After a successful sync it is reloaded so the IDs written there are
        ' visible through curObj.
        If curObj.sistema.rid = Guid.Empty Then
            rr = WebCatalogSync.SyncWithWebCatalog(curObj.sistema)
            If rr.idWC <= 0 Then
                Return rr
            Else
                curObj.sistema.Reload()
            End If
        ElseIf curObj.sistema.idWC <= 0 Then
            rr = WebCatalogSync.SyncWithWebCatalog(curObj.sistema)
            If rr.idWC <= 0 Then
                Return rr
            Else
                curObj.sistema.Reload()
            End If
        End If

        Dim actionCode As String
        Dim returnMessage As String
        ' Here actionCode only feeds the success message. A positive idWC marks the size as
        ' already known on the web.
        If curObj.idWC > 0 Then
            actionCode = "UPDATE"
            returnMessage = "Aggiornamento su repository web della taglia ""{0}""..."
        Else
            actionCode = "INSERT"
            returnMessage = "Aggiunta al repository web della taglia ""{0}""..."
        End If

        Dim [lib] As New CaltevexCom.clsS_Taglia(curObj)
        Startup.WriteLogWithResult(String.Format(returnMessage, curObj.descrizione), CaltevexCom.clsWLog.LogLevel.Information)
        ' The raw reply is kept in sss so a failed parse can still be checked for an HTML page.
        Dim sss As String = [lib].sendToServer
        Try
            rr = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(sss)
        Catch ex As Exception
            Dim log As New CaltevexCom.clsWLog
            rr = Nothing
            ' An HTML reply returns without logging; either way Nothing is returned.
            If sss.StartsWith("<html>") Then
                Return rr
            Else
                log.result = CaltevexCom.clsWLog.LogLevel.Failure
                log.logEntry = "La stringa JSON ricevuta non è valida"
                Startup.WriteLogEntry(log)
                Return rr
            End If
        End Try

        ' IDs are written back only when the server returned a non-empty rid. curObj is reloaded
        ' before the separate UnitOfWork fetches the row by gid, and again after the commit so
        ' curObj's session shows the new values.
        If (Not rr Is Nothing AndAlso rr.rid <> Guid.Empty) Then
            curObj.Session.Reload(curObj)
            Using uow As New UnitOfWork
                Startup.WriteLogWithResult("Aggiornamento ID sul repository locale della taglia.", CaltevexCom.clsWLog.LogLevel.Information)
                Dim objNew As taglia = uow.GetObjectByKey(Of taglia)(curObj.gid)
                If Not objNew Is Nothing Then
                    objNew.rid = rr.rid
                    ' A zero or negative idWC from the server keeps the existing local idWC rather
                    ' than overwriting it.
                    If rr.idWC > 0 Then objNew.idWC = rr.idWC
                    objNew.Save()
                    uow.CommitChanges()
                Else
                    ' A missing row is reported and logged, but the outcome is still evaluated and
                    ' rr is returned.
                    Dim errorReport As New ErrorReporter("Impossibile trovare un oggetto 'taglia' col GUID corretto per la scrittura del rid!", Nothing, "TagliaService.vb - Aggiornamento ID locale")
                    errorReport.SendReport()
                    Startup.WriteLogWithResult("Impossibile trovare un oggetto col GUID corretto per la scrittura del rid!", CaltevexCom.clsWLog.LogLevel.Failure)
                End If
            End Using
            curObj.Session.Reload(curObj)
        End If

        ' A portalResult of "OK" with idWC 57 logs something like "UPDATE della taglia ...
        ' completato, ID web 57". "OK" with no positive idWC is logged as a misalignment with the
        ' server's WCmessage. rr is returned in every case.
        If (Not rr Is Nothing) Then
            If rr.portalResult = "OK" Then
                Startup.WriteLogWithResult("I dati sono stati registrati con successo sul repository del web.", CaltevexCom.clsWLog.LogLevel.Success)
                If rr.idWC > 0 Then
                    Startup.WriteLogWithResult(String.Format(actionCode & " della taglia ""{0}"" completato, ID web {1}.", curObj.descrizione, rr.idWC), CaltevexCom.clsWLog.LogLevel.Success)
                Else
                    Startup.WriteLogWithResult("Repository locale e web disallineati. Messaggio di salvataggio sul server: " & rr.WCmessage, CaltevexCom.clsWLog.LogLevel.Failure)
                End If
            Else
                Startup.WriteLogWithResult("Quest'operazione è fallita.", CaltevexCom.clsWLog.LogLevel.Warning)
            End If
        Else
            Startup.WriteLogWithResult("Quest'operazione è fallita per cause sconosciute", CaltevexCom.clsWLog.LogLevel.Failure)
        End If

        Return rr

    End Function

#Region "Options"
    ''' <summary>
    ''' Thin wrapper so each option names only its key and the default used when ValueStore has no
    ''' value.
    ''' </summary>
    Private Shared Function Flag(ByVal key As String, ByVal defaultValue As Boolean) As Boolean
        Return ValueStore.LoadBool(key, defaultValue)
    End Function
    ' Size management: the first option of the configuration and of the setup wizard.
    Friend Shared Function IsSizeManagementEnabled() As Boolean
        Return Flag("gestioneTaglie", False)
    End Function
    Friend Shared Sub SetSizeManagementEnabled(ByVal value As Boolean)
        ValueStore.SaveBool("gestioneTaglie", value)
    End Sub
    ' Cup management: the second option.
    Friend Shared Function IsCupManagementEnabled() As Boolean
        Return Flag("gestioneCoppe", False)
    End Function
    Friend Shared Sub SetCupManagementEnabled(ByVal value As Boolean)
        ValueStore.SaveBool("gestioneCoppe", value)
    End Sub
    Friend Shared Function GetShowHierarchy() As Boolean
        Return Flag("mostraGerarchiaTaglie", False)
    End Function
    Friend Shared Function IncludeNoteRowsDefault() As Boolean
        Return Flag("includiRigheNote", False)
    End Function
    Friend Shared Function UseThermalLayout() As Boolean
        Return Flag("stampaTermica", False)
    End Function
    Friend Shared Function HasOutlet() As Boolean
        Return Flag("outlet", False)
    End Function
    Friend Shared Function StandAloneEnabled() As Boolean
        Return Flag("standAlone", False)
    End Function
    ''' <summary>
    ''' Unlike the other options, these two default to True when the key is unset.
    ''' </summary>
    Friend Shared Function can_vedere() As Boolean
        Return Flag("vediFornitori", True)
    End Function
    Friend Shared Function can_vedere_prezzi() As Boolean
        Return Flag("vediPrezziCosto", True)
    End Function
    ' Edition features: only with a licence.
    Friend Shared Function IsProfessionalMode() As Boolean
        ' Both edition checks return the same licence test, so here the professional and advanced
        ' modes cannot differ.
        Return LicenseManager.IsLicensed()
    End Function
    Friend Shared Function IsAdvancedMode() As Boolean
        Return LicenseManager.IsLicensed()
    End Function
#End Region

    ''' <summary>
    ''' Counts every taglia row without a filter.
    ''' </summary>
    Friend Shared Function CountSizes() As Integer
        Using xpoSession As Session = New Session
            Return CInt(xpoSession.Evaluate(Of taglia)(CriteriaOperator.Parse("Count()"), Nothing))
        End Using
    End Function
    ''' <summary>
    ''' The argument must be a Guid and is cast before use, so sort orders follow the same step of
    ''' 10 per system as nextID(Guid).
    ''' </summary>
    Friend Shared Function GetNextSortOrder(ByVal sistema As Object) As Integer
        Return nextID(CType(sistema, Guid))
    End Function

End Class
