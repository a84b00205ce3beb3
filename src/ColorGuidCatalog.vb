Imports Newtonsoft
Imports DevExpress.Xpo


Public NotInheritable Class ColorGuidCatalog

    ''' <summary>
    ''' This is the same value as Guid.Empty.
    ''' </summary>
    Public Shared Function GetFirstGuid() As Guid
        'This guid can be used in place of a GUID string.
        'DO not translate
        Const EMPTY_GUID As String = "{00000000-0000-0000-0000-000000000000}"
        Dim emptyGuid As New Guid(EMPTY_GUID) 'EmpTY GUID


        Return emptyGuid

    End Function

    Public Shared Function GetAllGuids() As Guid()

        Dim arrResult As Guid()
        '
        ' This guid can be used in place of a GUID string.
        ' DO not translate
        Const EMPTY_GUID As String = "{00000000-0000-0000-0000-000000000000}"
        Dim emptyGuid As New Guid(EMPTY_GUID) ' EMPTY GUID
        '
        ' END DO not translate
        '
        ' According to the french and italian glossaries we must translate consumatore privato
        ' But 'cliente privato' or 'private customer' is the more intelligible solution in this context
        '

        Const CONST_CONSUMATOREPRIVATO As String = "{BA3E5E0F-D271-4940-A2F3-3B79157CCA49}"
        Dim consumatorePrivato As New Guid(CONST_CONSUMATOREPRIVATO) ' CONSUMATORE PRIVATO
        '
        ' END translate


        Const CONST_AZIENDAPRIVATA As String = "{6AE2BF95-5E6E-4EA0-AA3E-3613E8E6A7D0}"
        Dim aziendaPrivata As New Guid(CONST_AZIENDAPRIVATA) ' AZIENDA PRIVATA


        Const CONST_CONSUMATOREPRIVATO_UE As String = "{DC7BFFC3-68A5-4252-9ACB-4AD4DE691CCF}"
        Dim consumatorePrivatoUE As New Guid(CONST_CONSUMATOREPRIVATO_UE) ' CONSUMATORE PRIVATO UE


        Const CONST_AZIENDAPRIVATA_UE As String = "{1A205703-7F58-43CF-AFDB-E1DCB01EFB99}"
        Dim aziendaPrivataUE As New Guid(CONST_AZIENDAPRIVATA_UE) ' AZIENDA PRIVATA UE


        Const CONST_CLIENTEPUBBLICO As String = "{7448DD9F-5E54-4A3D-9125-921D19B8EE19}"
        Dim clientePubblico As New Guid(CONST_CLIENTEPUBBLICO) ' CLIENTE PUBBLICO


        Const CONST_SEDEOPERATIVA As String = "{FF7D981D-A273-4E8B-BFA1-F6098BF882DF}"
        Dim sedeOperativa As New Guid(CONST_SEDEOPERATIVA) ' SEDE OPERATIVA


        Const CONST_DITTAINDIVIDUALE As String = "{C7D41D74-68B0-41B6-B4D3-C2540E4FDCCB}"
        Dim dittaIndividuale As New Guid(CONST_DITTAINDIVIDUALE) ' DITTA INDIVIDUALE
        '
        ' END TRANSLATE


        Dim tipoAggiuntivo1 As New Guid(ResourceStringResolver.GetString(358712331))

        Dim tipoAggiuntivo2 As New Guid(ResourceStringResolver.GetString(358712412))


        ' Upper bound 9 gives ten slots; the order set here is what GetGuidPosition reports.
        arrResult = New Guid(9) {}

        arrResult(0) = emptyGuid
        arrResult(1) = consumatorePrivato
        arrResult(2) = aziendaPrivata
        arrResult(3) = consumatorePrivatoUE
        arrResult(4) = aziendaPrivataUE
        arrResult(5) = clientePubblico
        arrResult(6) = sedeOperativa
        arrResult(7) = dittaIndividuale
        arrResult(8) = tipoAggiuntivo1
        arrResult(9) = tipoAggiuntivo2

        Return arrResult

    End Function

    Public Shared Function GetGuidPosition(rGuid As Guid) As Integer
        ' Positions are one-based: the empty GUID gives 1, consumatorePrivato 2, and an unknown
        ' GUID 0. The array is rebuilt on each call, and a repeated value reports its first
        ' position.
        Return System.Array.IndexOf(GetAllGuids(), rGuid) + 1
    End Function
    Friend Shared Function SyncCustomerType(outima As CALTEVEX.COM.dati.tipoCliente) As String

        ' The record is reloaded from the database so the payload carries the stored values, not
        ' unsaved edits.
        outima.Session.Reload(outima)

        Dim u = New CaltevexCom.clsS_TipoCliente(outima)
        Dim risultj As String
        Dim risultOp As CaltevexCom.clsRisultatoOperazione

        Startup.GetMainForm().SetWaitDescription("serializzazione e chiamata dell'hub in corso")
        risultj = u.sendToServer
        Startup.GetMainForm().SetWaitDescription("risposta ricevuta dall'hub")
        ' There is no guard here: a body that is not valid JSON throws to the caller.
        risultOp = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(risultj)

        ' Only rid is written locally; unlike colours, no portal id is stored.
        If risultOp.rid <> Guid.Empty Then
            outima.Session.Reload(outima)
            Using wuow = New DevExpress.Xpo.UnitOfWork

                Startup.GetMainForm().SetWaitDescription("inizio update locale")

                Dim annuncio = wuow.GetObjectByKey(Of CALTEVEX.COM.dati.tipoCliente)(outima.gid)

                ' A missing local record throws instead of being reported and skipped.
                If annuncio IsNot Nothing Then

                    annuncio.rid = risultOp.rid

                    annuncio.Save()
                    wuow.CommitChanges()
                Else

                    'ma qui non dovrebbero esserci dubbi e il record DEVE esistere
                    Throw New Exception(ResourceStringResolver.GetString(358652253))
                End If

            End Using


        End If


        ' The raw reply is returned, not the parsed result.
        Return risultj

    End Function


End Class
