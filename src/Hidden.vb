' Keeps shared helper routines for customer records, user settings and server sync. Settings calls
' go through SettingsProvider.GetSettings, which returns one cached settings object. The balance
' routines set each customer's sospesoQuick to the sum of debito minus credito over its
' clienteContoes. The server sync routines first push linked records that have no remote id yet
' (rid still Guid.Empty, or idWC not above zero for categories). They then send the record and
' write the returned ids back into the local data. SaveEntity gives a new record its gid, creation
' time and idCliente before it commits the unit of work.
Imports DevExpress.XtraEditors

Public NotInheritable Class AppHelpers

    ''' <summary>
    ''' Builds the Guid from the same resource string as entry 0 of GetReservedGuids, so both return
    ''' equal values; the Guid constructor throws FormatException if that string isn't a valid Guid.
    ''' </summary>
    Public Shared Function DefaultGuid() As System.Guid
        Return New Guid(ResourceStringResolver.GetString(358645964))
    End Function
    ''' <summary>
    ''' Builds a new ten-element array on every call; entry 0 equals DefaultGuid and entries 1 to 9
    ''' follow b1 to b9 in order.
    ''' </summary>
    Public Shared Function GetReservedGuids() As Guid()
        Dim result() As Guid
        Dim k1 As New Guid(ResourceStringResolver.GetString(358645964))

        Dim b1 As New Guid(ResourceStringResolver.GetString(358645779))
        Dim b2 As New Guid(ResourceStringResolver.GetString(358645860))
        Dim b3 As New Guid(ResourceStringResolver.GetString(358645833))
        Dim b4 As New Guid(ResourceStringResolver.GetString(358649754))
        Dim b5 As New Guid(ResourceStringResolver.GetString(358649839))
        Dim b6 As New Guid(ResourceStringResolver.GetString(358649648))
        Dim b7 As New Guid(ResourceStringResolver.GetString(358649605))
        Dim b8 As New Guid(ResourceStringResolver.GetString(358649686))
        Dim b9 As New Guid(ResourceStringResolver.GetString(358649531))

        ' An upper bound of 9 gives ten slots, indices 0 through 9.
        ReDim result(9)
        result(0) = k1
        result(1) = b1
        result(2) = b2
        result(3) = b3
        result(4) = b4
        result(5) = b5
        result(6) = b6
        result(7) = b7
        result(8) = b8
        result(9) = b9
        Return result
    End Function

    ''' <summary>
    ''' 20 is the fallback handed to getValue; the key and section are the ones SetMaxRecords
    ''' writes.
    ''' </summary>
    Public Shared Function GetMaxRecords() As Integer
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim result As Integer = 20
        result = st.getValue(ResourceStringResolver.GetString(358649484), result, ResourceStringResolver.GetString(358649595))
        Return result
    End Function

    Public Shared Sub SetMaxRecords(val As Integer)
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The number is stored as text through CStr, under the key and section that GetMaxRecords
        ' reads.
        st.setValue(ResourceStringResolver.GetString(358649484), CStr(val), ResourceStringResolver.GetString(358649595))
    End Sub
    Public Shared Function GetRetryCount() As Integer
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' 3 is the fallback for the retry count, which lives in the same section as the record
        ' limit.
        Dim result As Integer = 3
        result = st.getValue(ResourceStringResolver.GetString(358649578), result, ResourceStringResolver.GetString(358649595))
        Return result
    End Function

    Public Shared Sub SetRetryCount(val As Integer)
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Written as text under the key and section that GetRetryCount reads.
        st.setValue(ResourceStringResolver.GetString(358649578), CStr(val), ResourceStringResolver.GetString(358649595))
    End Sub

    ''' <summary>
    ''' Evaluates an expression over cliente records and copies the result into one Costanti row
    ''' found by a fixed id; when the evaluation yields Nothing, no row is created or changed.
    ''' </summary>
    Friend Shared Sub StoreConstant(xpSession As DevExpress.Xpo.Session)
        Dim hc As Object = xpSession.Evaluate(Of CALTEVEX.COM.dati.cliente)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358649542)), Nothing)
        ' The same resource string is the lookup parameter here and the idCostante given to a
        ' newly created row, so a row created below is found here on the next call.
        Dim c As CALTEVEX.COM.dati.Costanti = xpSession.FindObject(Of CALTEVEX.COM.dati.Costanti)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358649395), ResourceStringResolver.GetString(358649390)))
        If hc IsNot Nothing Then
            ' The first run creates the row with a new gid, creation time, id and description;
            ' later runs only refresh valore and the modification time.
            If c Is Nothing Then
                c = New CALTEVEX.COM.dati.Costanti(xpSession)
                c.gid = System.Guid.NewGuid
                c.dataCreazione = System.DateTime.Now
                c.idCostante = ResourceStringResolver.GetString(358649390)
                c.descrizione = ResourceStringResolver.GetString(358649364)
            End If
            ' CInt converts the evaluated object; a value outside the Integer range throws
            ' OverflowException and nothing is saved.
            c.valore = CInt(hc)
            c.dataUltimaModifica = System.DateTime.Now
            c.Save()
        End If
    End Sub

    ''' <summary>
    ''' Prints the privacy report for one customer on the printer stored by GetPrinterName; the
    ''' Finally block disposes the report and the logo image on every path.
    ''' </summary>
    Friend Shared Sub PrintPrivacyReport(c As CALTEVEX.COM.dati.cliente)
        Dim sca As Image
        sca = ReportCompanyData.GetLogo()
        Dim rpt As New CaltevexCom.rptInformativaPrivacy
        With rpt
            Try
                ' The report takes a list as its data source, so the single customer is wrapped in
                ' a one-element list.
                Dim xpc As New List(Of CALTEVEX.COM.dati.cliente)
                xpc.Add(c)
                Dim licStatus As LicenseManager.LicenseStatus
                licStatus = LicenseManager.GetLicenseStatus()
                ' A custom layout file is loaded only when the license status is LICENSE_OK or
                ' EXT_SUPPORT_EXPIRED and the resolved file exists; in every other case the report
                ' keeps its built-in layout.
                If licStatus = LicenseManager.LicenseStatus.LICENSE_OK Or licStatus = LicenseManager.LicenseStatus.EXT_SUPPORT_EXPIRED Then
                    If System.IO.File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358649354), AppPaths.DocumentKind.INFORMATIVA)) Then .LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358649354), AppPaths.DocumentKind.INFORMATIVA))
                End If
                .DataSource = xpc
                ' With no current company the user is shown a message, both company parameters get
                ' the same fallback text, and printing still goes ahead.
                If Startup.GetCurrentCompany() IsNot Nothing Then
                    .Parameters(ResourceStringResolver.GetString(358649440)).Value = Startup.GetCurrentCompany().descrizione
                    .Parameters(ResourceStringResolver.GetString(358649438)).Value = String.Format(ResourceStringResolver.GetString(358649270), Startup.GetCurrentCompany().via _
                                                                    , Startup.GetCurrentCompany().cap _
                                                                    , Startup.GetCurrentCompany().city _
                                                                    , Startup.GetCurrentCompany().prov _
                                                                    )
                Else
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358649249) _
                                         , ResourceStringResolver.GetString(358649307), MessageBoxButtons.OK, MessageBoxIcon.Information _
                                         )
                    .Parameters(ResourceStringResolver.GetString(358649440)).Value = ResourceStringResolver.GetString(358650708)
                    .Parameters(ResourceStringResolver.GetString(358649438)).Value = ResourceStringResolver.GetString(358650708)
                End If
                ' A failure while assigning the logo is caught so the report still prints; in
                ' debug mode it breaks into the debugger.
                Try
                    If (sca IsNot Nothing) AndAlso (.picAziLogo IsNot Nothing) Then
                        .picAziLogo.Image = sca
                        .picAziLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
                        .picAziLogo.Visible = True
                    End If
                Catch ex As Exception
                    If AppPaths.IsDebugMode() Then Debugger.Break()
                End Try
                Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                    Startup.GetMainForm().ShowWaitForm()
                    ' GetPrinterName returns an empty string when no printer has been stored, and
                    ' that value is passed to Print as it is.
                    pt.Print(GetPrinterName())
                    Startup.GetMainForm().CloseWaitForm()
                End Using
            Finally
                .Dispose()
                If (sca IsNot Nothing) Then sca.Dispose()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Recomputes sospesoQuick for the cliente records that match the criteria, saves only those
    ''' whose value changed, and commits once after the loop.
    ''' </summary>
    Friend Shared Sub RecalculateCustomerBalances(uow As DevExpress.Xpo.UnitOfWork)
        Dim xcl As CALTEVEX.COM.dati.cliente
        With uow
            Using xpc As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.cliente)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358649143), False))
                For Each xcl In xpc
                    ' Skips customers with no account entries and a zero cached balance; And
                    ' evaluates both sides. A customer with no entries but a non-zero cache falls
                    ' through and is reset to 0.
                    If xcl.clienteContoes.Count = 0 And xcl.sospesoQuick = 0 Then Continue For
                    Dim sospeso As Decimal = 0
                    ' Example: entries with debito 100/credito 0 and debito 0/credito 30 give
                    ' sospeso 70; if sospesoQuick is already 70, the next check skips the save.
                    For Each conto As CALTEVEX.COM.dati.clienteConto In xcl.clienteContoes
                        sospeso += conto.debito
                        sospeso -= conto.credito
                    Next
                    If xcl.sospesoQuick = sospeso Then Continue For
                    xcl.sospesoQuick = sospeso
                    xcl.Save()
                Next
                uow.CommitChanges()
            End Using
        End With
    End Sub
    Friend Shared Sub ResetCustomerBalances(uow As DevExpress.Xpo.UnitOfWork)
        ' Runs a resource-held statement directly on the database before the collection below is
        ' enumerated.
        uow.ExecuteNonQuery(ResourceStringResolver.GetString(358649118))
        Dim xcl As CALTEVEX.COM.dati.cliente
        With uow
            Using xpc As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.cliente)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358649190), False))
                ' Unlike RecalculateCustomerBalances, this loop doesn't skip customers that have
                ' no entries; their sum is 0, so any non-zero cache becomes 0.
                For Each xcl In xpc
                    Dim sospeso As Decimal = 0
                    For Each conto As CALTEVEX.COM.dati.clienteConto In xcl.clienteContoes
                        sospeso += conto.debito
                        sospeso -= conto.credito
                    Next
                    If xcl.sospesoQuick = sospeso Then Continue For
                    xcl.sospesoQuick = sospeso
                    xcl.Save()
                Next
                uow.CommitChanges()
            End Using
        End With
    End Sub

    ''' <summary>
    ''' Loads the customer by gid in the given session, recomputes sospesoQuick and saves even when
    ''' the value is unchanged; it doesn't commit, so the caller's session decides when the change
    ''' persists.
    ''' </summary>
    Friend Shared Sub UpdateCustomerBalance(rec As CALTEVEX.COM.dati.cliente, Ses As DevExpress.Xpo.Session)
        Dim xcl As CALTEVEX.COM.dati.cliente
        xcl = Ses.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(rec.gid)
        If xcl IsNot Nothing Then
            Dim sospeso As Decimal = 0
            For Each conto As CALTEVEX.COM.dati.clienteConto In xcl.clienteContoes
                sospeso += conto.debito
                sospeso -= conto.credito
            Next
            xcl.sospesoQuick = sospeso

            xcl.Save()
        Else
            ' A gid not found in this session is ignored, apart from a debugger break in debug
            ' mode.
            If AppPaths.IsDebugMode() Then Debugger.Break()
        End If
    End Sub
    ''' <summary>
    ''' Returns the raw server response text. The local rid is written only when the parsed response
    ''' carries a non-empty rid.
    ''' </summary>
    Friend Shared Function SyncCustomer(c As CALTEVEX.COM.dati.cliente) As String
        Dim ses As DevExpress.Xpo.Session = c.Session
        ses.Reload(c)
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358648994))
        ' A rid of Guid.Empty marks a record the server doesn't know yet; each such dependency is
        ' synced and then reloaded, so clsS_Cliente is built from records that already hold their
        ' new rid.
        If c.idNazione IsNot Nothing AndAlso c.idNazione.rid = Guid.Empty Then
            NazioneSyncHelper.SyncNazioneWithServer(c.idNazione)
            c.idNazione.Reload()
        End If
        If c.idPagamento IsNot Nothing Then
            ' The payment type is synced and reloaded before the payment itself is checked and
            ' sent.
            If c.idPagamento.idTipoPagamento IsNot Nothing AndAlso c.idPagamento.idTipoPagamento.rid = Guid.Empty Then
                PaymentTypeSync.SyncPaymentType(c.idPagamento.idTipoPagamento)
                c.idPagamento.idTipoPagamento.Reload()
            End If
            If c.idPagamento.rid = Guid.Empty Then
                PaymentSender.SendPayment(c.idPagamento)
                c.idPagamento.Reload()
            End If
        End If
        If c.idBanca IsNot Nothing AndAlso c.idBanca.rid = Guid.Empty Then
            BankSyncService.SyncBankAccount(c.idBanca)
            ses.Reload(c.idBanca)
        End If
        ' The customer type is synced only when HasFeature4 is True.
        If LicenseManager.HasFeature4() AndAlso c.idTipoCliente IsNot Nothing AndAlso c.idTipoCliente.rid = Guid.Empty Then
            ColorGuidCatalog.SyncCustomerType(c.idTipoCliente)
            ses.Reload(c.idTipoCliente)
        End If
        ' The referrer is synced by recursion, so a chain of referrers that lack a rid is pushed
        ' from the deepest one up; c is reloaded afterward.
        If c.presentatoDa IsNot Nothing AndAlso c.presentatoDa.rid = Guid.Empty Then
            SyncCustomer(c.presentatoDa)
            ses.Reload(c.presentatoDa)
            ses.Reload(c)
        End If
        Dim sirA As New CaltevexCom.clsS_Cliente(c)
        Dim resp As String
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652164))
        resp = sirA.sendToServer()
        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652283))
        Dim r As CaltevexCom.clsRisultatoOperazione
        ' The reply is parsed as clsRisultatoOperazione; an empty rid in it leaves the local
        ' record untouched.
        r = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(resp)
        If r.rid <> Guid.Empty Then
            c.Session.Reload(c)
            Dim uow As DevExpress.Xpo.UnitOfWork
            ' The rid is written through a separate UnitOfWork that loads the customer by gid; if
            ' the customer isn't found, an exception is thrown and the Finally block still
            ' disposes the UnitOfWork.
            uow = New DevExpress.Xpo.UnitOfWork
            Try
                Dim cloc As CALTEVEX.COM.dati.cliente
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358653433))
                cloc = uow.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(c.gid)
                If cloc IsNot Nothing Then
                    cloc.rid = r.rid
                    cloc.Save()
                    uow.CommitChanges()
                Else
                    Throw New Exception(ResourceStringResolver.GetString(358652253))
                End If
            Finally
                uow.Dispose()
            End Try
        End If
        Return resp
    End Function

    ''' <summary>
    ''' Sets answer to True only after the commit succeeds; a Nothing xuow is replaced by a new
    ''' UnitOfWork. Any failure shows a message box and leaves answer False.
    ''' </summary>
    Friend Shared Sub SaveEntity(ByRef b As CALTEVEX.COM.dati.BASE_ALL, ByRef answer As Boolean, ByVal xuow As DevExpress.Xpo.UnitOfWork)
        answer = False
        If xuow Is Nothing Then
            xuow = New DevExpress.Xpo.UnitOfWork
        End If
        Dim g As SequenceCounter = Nothing
        Dim m As Boolean
        Try
            ' An empty gid marks a new record: it gets a gid, a creation time and an idCliente
            ' taken from the SequenceCounter, and m records that these were assigned here.
            If b.gid = Guid.Empty Then
                b.gid = Guid.NewGuid
                b.dataCreazione = System.DateTime.Now
                m = True
                g = New SequenceCounter(xuow.DataLayer, "DaConfigura", "CONTEGGIO UNIVOCO PER IDENTIFICARE I DATI NEL SW", System.Guid.Empty)
                CType(b, CALTEVEX.COM.dati.cliente).idCliente = g.Increment(False)
            End If
            b.dataUltimaModifica = System.DateTime.Now
            b.Save()
            xuow.CommitChanges()
            ' The counter is saved only after CommitChanges returns, so a commit that throws never
            ' reaches this line.
            If g IsNot Nothing Then g.Save()
            answer = True
        Catch exVIOL As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            XtraMessageBox.Show("Impossibile sovrascrivere il codice precedentemente assegnato." _
                                , "Errore nel salvataggio" _
                                , MessageBoxButtons.OK _
                                , MessageBoxIcon.Error _
                                )
            ' For a new record the assigned gid is reset to Guid.Empty, so another call treats b
            ' as new again and assigns fresh values.
            If m Then
                b.gid = Guid.Empty
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Errore nel salvataggio dei dati")
            If m Then
                b.gid = Guid.Empty
            End If
            answer = False
        Finally
            ' xuow is disposed on every path, including one passed in by the caller; setting the
            ' ByVal parameter to Nothing doesn't change the caller's variable.
            xuow.Dispose()
            xuow = Nothing
            If g IsNot Nothing Then g.Dispose()
        End Try
    End Sub

    Public Shared Function GetNotificationsEnabled() As Boolean
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' True is the fallback, so notifications count as enabled until a value is stored.
        Dim result As Boolean = st.getValue(ResourceStringResolver.GetString(358648837), True, ResourceStringResolver.GetString(358648959))
        Return result
    End Function

    Public Shared Sub SetNotificationsEnabled(val As Boolean)
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Stored as the text CStr gives for the Boolean, under the key and section read above.
        st.setValue(ResourceStringResolver.GetString(358648837), CStr(val), ResourceStringResolver.GetString(358648959))
        st = Nothing
    End Sub
    Public Shared Function GetPrivacyReportEnabled() As Boolean
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Passes False as the fallback. The privacy report and its printer share one section, which
        ' differs from the section used for record and retry counts.
        Dim result As Boolean = st.getValue(ResourceStringResolver.GetString(358648943), False, ResourceStringResolver.GetString(358640926))
        Return result
    End Function

    Public Shared Sub SetPrivacyReportEnabled(val As Boolean)
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Writes under the key and section that GetPrivacyReportEnabled reads.
        st.setValue(ResourceStringResolver.GetString(358648943), CStr(val), ResourceStringResolver.GetString(358640926))
        st = Nothing
    End Sub
    Friend Shared Function GetPrinterName() As String
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim result As String = String.Empty
        ' An empty string is the fallback when no printer has been stored.
        result = st.getValue(ResourceStringResolver.GetString(358648900), result, ResourceStringResolver.GetString(358640926))
        st = Nothing
        Return result
    End Function

    Friend Shared Sub SetPrinterName(val As String)
        Dim st As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Stored under the key and section that GetPrinterName reads.
        st.setValue(ResourceStringResolver.GetString(358648900), val, ResourceStringResolver.GetString(358640926))
    End Sub

    Public Shared Function GetCustomerBalanceEnabled() As Boolean
        ' This flag goes through ValueStore rather than the settings object and reads False when
        ' absent.
        Return ValueStore.LoadBool(ResourceStringResolver.GetString(358648760), False)
    End Function
    Public Shared Sub SetCustomerBalanceEnabled(val As Boolean)
        Call ValueStore.SaveBool(ResourceStringResolver.GetString(358648760), val)
    End Sub
    Public Shared Function GetTaxCodeValidationEnabled() As Boolean
        ' Also kept in ValueStore, with False when absent.
        Return ValueStore.LoadBool(ResourceStringResolver.GetString(358648730), False)
    End Function
    Public Shared Sub SetTaxCodeValidationEnabled(val As Boolean)
        Call ValueStore.SaveBool(ResourceStringResolver.GetString(358648730), val)
    End Sub
    Public Shared Function GetDefaultCategoryId() As System.Guid
        ' Guid.Empty comes back when no default has been stored.
        Return ValueStore.LoadGuid(ResourceStringResolver.GetString(358648820), Guid.Empty)
    End Function
    Public Shared Sub SetDefaultCategoryId(val As Guid)
        ' Guid.Empty is always accepted and clears the default; any other value must be in
        ' ColorGuidCatalog.GetAllGuids or ArgumentOutOfRangeException is thrown before anything is
        ' stored.
        If val <> Guid.Empty Then
            If Not ColorGuidCatalog.GetAllGuids().Contains(val) Then Throw New ArgumentOutOfRangeException(ResourceStringResolver.GetString(358648809), ResourceStringResolver.GetString(358648796))
        End If
        Call ValueStore.SaveGuid(ResourceStringResolver.GetString(358648820), val)
    End Sub
End Class

Public NotInheritable Class WebCategorySync

    ''' <summary>
    ''' Returns the parsed reply, or Nothing when the reply can't be parsed. A parent whose idWC is
    ''' zero or below is synced first by recursion and reloaded together with cw.
    ''' </summary>
    Friend Shared Function SyncWebCategory(cw As CALTEVEX.COM.dati.categoriaWeb) As CaltevexCom.clsRisultatoOperazione
        Dim rO As CaltevexCom.clsRisultatoECCategory = Nothing
        If cw.parent_gid IsNot Nothing AndAlso cw.parent_gid.idWC <= 0 Then
            SyncWebCategory(cw.parent_gid)
            cw.parent_gid.Reload()
            cw.Reload()
        End If
        Dim xLog As CaltevexCom.clsWLog
        Dim jsonSource As String
        Dim bbMsg As String
        Dim webM As String
        ' idWC above zero picks the message pair for a category the server already knows;
        ' otherwise the pair for a new one is used.
        If cw.idWC > 0 Then
            bbMsg = ResourceStringResolver.GetString(358646224)
            webM = ResourceStringResolver.GetString(358646045)
        Else
            bbMsg = ResourceStringResolver.GetString(358646119)
            webM = ResourceStringResolver.GetString(358645946)
        End If
        Dim s As New CaltevexCom.clsS_CategoriaWeb(cw)
        Startup.WriteLogWithResult(String.Format(webM, cw.descrizione), CaltevexCom.clsWLog.LogLevel.ZUINFO)

        jsonSource = s.sendToServer()
        Try
            rO = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoECCategory)(jsonSource)
        Catch ex As Exception
            xLog = New CaltevexCom.clsWLog
            If Not jsonSource.StartsWith(ResourceStringResolver.GetString(358653508)) Then
                xLog.result = CaltevexCom.clsWLog.LogLevel.ZUERROR
                xLog.logEntry = ResourceStringResolver.GetString(358653514)
                Startup.WriteLogEntry(xLog)
            End If
            Return rO
        End Try

        If rO IsNot Nothing Then
            ' The rid is taken whenever the reply carries one. idWC and idPS are filled only when
            ' the local value is below 1 and the reply's is positive: local 0 with reply 15
            ' becomes 15, local 7 stays 7.
            If rO.rid <> Guid.Empty Then
                cw.Session.Reload(cw)
                cw.rid = rO.rid
            End If
            If cw.idWC < 1 And rO.idWC > 0 Then
                cw.idWC = rO.idWC
            End If
            If cw.idPS < 1 And rO.idPS > 0 Then
                cw.idPS = rO.idPS
            End If
            ' The slug is always replaced by the reply's value before saving.
            cw.slug = rO.slug
            cw.Save()
        End If
        If rO IsNot Nothing Then
            ' A matching portalResult logs at debug level with the id, or logs a warning with
            ' WCmessage when the reply has no positive idWC; any other portalResult logs an error.
            If rO.portalResult = ResourceStringResolver.GetString(358653535) Then
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653252), CaltevexCom.clsWLog.LogLevel.ZUDEBUG)
                If rO.idWC > 0 Then
                    Startup.WriteLogWithResult(String.Format(bbMsg, cw.descrizione, rO.idWC), CaltevexCom.clsWLog.LogLevel.ZUDEBUG)
                Else
                    Startup.WriteLogWithResult(ResourceStringResolver.GetString(358645890) & rO.WCmessage, CaltevexCom.clsWLog.LogLevel.ZUWARNING)
                End If
            Else
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653159), CaltevexCom.clsWLog.LogLevel.ZUERROR)

            End If
        Else
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358653123), CaltevexCom.clsWLog.LogLevel.ZUERROR)
        End If
        Return rO
    End Function
End Class

''' <summary>
''' Hands every caller the same settings object, created on first use and kept in the shared field
''' dSet.
''' </summary>
Friend NotInheritable Class SettingsProvider
    Private Shared dSet As CaltevexCom.DNSettings
    ''' <summary>
    ''' The only constructor is Protected and only clears the shared field; the class is used
    ''' through its shared members.
    ''' </summary>
    Protected Sub New()
        dSet = Nothing
    End Sub

    Public Shared Function GetStorageLocation() As String
        Return ResourceStringResolver.GetString(358648388)
    End Function

    Public Shared Function GetSettings() As CaltevexCom.DNSettings
        If dSet Is Nothing Then
            dSet = New CaltevexCom.DNSettings(CaltevexCom.DNSettings.eTipoStorage.ST_REGISTRY)
        End If
        ' percorso is reassigned on every call, even for an existing instance, so all callers read
        ' and write under the location from GetStorageLocation.
        dSet.percorso = GetStorageLocation()
        Return dSet
    End Function

End Class
