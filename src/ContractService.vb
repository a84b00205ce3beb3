' Creates, prints and checks rental contracts held in XPO sessions. CreateContract builds a
' contract in a nested unit of work, takes its number from a SequenceCounter and attaches one
' rental record per flagged temporary line, committing them only at the end. NextContractNumber
' and SaveContractNumber open that counter with the same arguments. PrintContract sends a contract
' to a report and, when printing for real, passes the stored copy count to the print job through a
' shared field. GetContractResults works out, for each matched contract, the current billing
' window and sums the client's documents in it against the agreed amount.
Imports CALTEVEX.COM
Imports DevExpress.Data.Filtering

Public NotInheritable Class ContractService
    ''' <summary>
    ''' On a missing client, a missing article or a rental record already tied to a contract, it
    ''' shows an error dialog and returns Nothing. Those returns leave the nested unit of work
    ''' without CommitChanges and skip numero.Save. nlist is passed ByRef but is only read.
    ''' </summary>
    Friend Shared Function CreateContract(ByVal session As DevExpress.Xpo.Session, ByRef nlist As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc), ByVal cliente As CALTEVEX.COM.dati.cliente, ByVal importo As Decimal, ByVal data As Date, ByVal dataFine As Date?, ByVal note As String, ByVal cadenza As Integer) As dati.contratto
        Dim mode As LicenseStatus = LicenseStatus.NotLicensed

        Try
            ' Any exception from the status check is swallowed, which leaves mode at NotLicensed.
            mode = LicenseService.GetStatus(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(mode) Then
            AppPaths.IsClockExpired()
        End If

        Dim nuovoCon As dati.contratto
        ' The counter is keyed by two resource strings and an empty Guid, the same arguments
        ' NextContractNumber and SaveContractNumber use, so all three work on one sequence.
        Using numero As New SequenceCounter(session.DataLayer, ResourceStringResolver.GetString(358648208), ResourceStringResolver.GetString(358648199), Guid.Empty)
        ' New objects live in the nested unit of work and reach the parent session only at
        ' CommitChanges below.
        Using innerSession As DevExpress.Xpo.NestedUnitOfWork = session.BeginNestedUnitOfWork()
            nuovoCon = New dati.contratto(innerSession)
            nuovoCon.gid = Guid.NewGuid
            nuovoCon.dataCreazione = Date.Now
            nuovoCon.dataUltimaModifica = Date.Now

            Dim az As Company = Nothing
            ' The client is reloaded by key in the nested session so that the reference assigned
            ' below belongs to the same session as the contract.
            Dim cli As CALTEVEX.COM.dati.cliente = innerSession.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(cliente.gid)
            If cli Is Nothing Then
                Dim rs As New ErrorReporter(ResourceStringResolver.GetString(358648315), Nothing, ResourceStringResolver.GetString(358648280))
                rs.ShowErrorDialog(True)
                nuovoCon = Nothing
                Return nuovoCon
            End If

            ' Without a current company, only an information message is shown and the contract
            ' keeps idAzienda set to Nothing.
            If Startup.GetCurrentCompany() IsNot Nothing Then
                az = innerSession.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358648075), ResourceStringResolver.GetString(358647953), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            nuovoCon.idAzienda = az
            nuovoCon.idCliente = cli
            ' The counter is saved only after the commit at the end, so an early return below does
            ' not save it.
            nuovoCon.num = numero.Increment(False)
            nuovoCon.dataStipula = data
            nuovoCon.dataFine = dataFine
            nuovoCon.note = note
            nuovoCon.importo = importo
            nuovoCon.cadenza = cadenza
            nuovoCon.Save()

            If nlist IsNot Nothing Then
                For Each it As CaltevexCom.tmp.tmpDoc In nlist
                    ' Only lines flagged as rentals produce a rental record.
                    If Not it.noleggio Then
                        Continue For
                    End If
                    Dim art As CALTEVEX.COM.dati.articolo = innerSession.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(it.gidArticolo)
                    If art Is Nothing Then
                        Dim rs As New ErrorReporter(ResourceStringResolver.GetString(358648053), Nothing, ResourceStringResolver.GetString(358648040) & it.idArticolo & ResourceStringResolver.GetString(358648025))
                        rs.ShowErrorDialog(True)
                        nuovoCon = Nothing
                        Return nuovoCon
                    End If

                    Dim noleggio As CALTEVEX.COM.dati.articoloInNoleggio = Nothing
                    ' With a serial, a record matching the article and serial is looked up and
                    ' reused. Without a serial, or when none matches, a new record is created.
                    If String.IsNullOrWhiteSpace(it.serial) = False Then
                        noleggio = innerSession.FindObject(Of CALTEVEX.COM.dati.articoloInNoleggio)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358652773), art, it.serial))
                    End If
                    If noleggio Is Nothing Then
                        noleggio = New CALTEVEX.COM.dati.articoloInNoleggio(innerSession)
                        noleggio.gid = Guid.NewGuid
                        noleggio.dataCreazione = Date.Now
                    End If
                    ' A reused record already assigned to a contract aborts the whole creation
                    ' instead of being moved.
                    If noleggio.idContratto IsNot Nothing Then
                        Dim rs As New ErrorReporter(ResourceStringResolver.GetString(358647819), Nothing, ResourceStringResolver.GetString(358647914))
                        rs.ShowErrorDialog(True)
                        nuovoCon = Nothing
                        Return nuovoCon
                    End If

                    noleggio.dataUltimaModifica = Date.Now
                    noleggio.idContratto = nuovoCon
                    noleggio.idArticolo = art
                    noleggio.valore = art.listinoVendita
                    noleggio.valoreIvato = art.listinoVenditaIvato
                    noleggio.seriale = it.serial
                    ' Address fields come from the passed cliente, not from the reloaded cli.
                    noleggio.via = cliente.indirizzo
                    noleggio.cap = cliente.CAP
                    noleggio.city = cliente.city
                    noleggio.prov = cliente.provincia
                    noleggio.telefono = cliente.telefono
                    noleggio.stato = 0S
                    noleggio.Save()
                Next
            End If

            ' This pushes the contract and its rental records into the parent session in one step.
            innerSession.CommitChanges()
            numero.Save()
        End Using
        End Using
        Return nuovoCon
    End Function

    ''' <summary>
    ''' Loads the contract by gid from the given session. The layout is chosen in order: the given
    ''' template file if it exists, else the default contract template path if it exists, else the
    ''' report's own layout.
    ''' </summary>
    Friend Shared Sub PrintContract(ByRef session As DevExpress.Xpo.Session, ByVal gid As Guid, ByVal templateFile As String, ByVal anteprima As Boolean)
        Dim con As CALTEVEX.COM.dati.contratto = session.GetObjectByKey(Of CALTEVEX.COM.dati.contratto)(gid)
        Using rpt As New CaltevexCom.rptContratto
            rpt.DataSource = con
            rpt.ShowPrintMarginsWarning = False

            If String.IsNullOrWhiteSpace(templateFile) = False AndAlso System.IO.File.Exists(templateFile) Then
                rpt.LoadLayout(templateFile)
            ElseIf System.IO.File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358660069), AppPaths.DocumentKind.CONTRATTO)) Then
                rpt.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358660069), AppPaths.DocumentKind.CONTRATTO))
            End If
            Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                If Not anteprima Then
                    ' For more than one copy, the count is kept in the shared field and applied in
                    ' OnStartPrint when printing starts. With one copy, Copies is left untouched.
                    If GetPrintCopies() > 1 Then
                        copiesToPrint = GetPrintCopies()
                        AddHandler rpt.PrintingSystem.StartPrint, AddressOf OnStartPrint
                    End If
                    pt.Print(InvoiceController.LoadStoredPrinter())

                Else
                    ' Preview skips the copy handling entirely.
                    pt.ShowRibbonPreviewDialog()
                End If
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' This field is shared by all calls and is written only when more than one copy is wanted.
    ''' </summary>
    Private Shared copiesToPrint As Integer
    Private Shared Sub OnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = CShort(copiesToPrint)
    End Sub


    Friend Function GetContractResultsToday() As List(Of CaltevexCom.clsContrattoEsito)
        Return GetContractResults(Date.Now)
    End Function

    ''' <summary>
    ''' Builds one result per contract whose billing window ends on the last anniversary day on or
    ''' before data. Example: data 10 Mar 2024, stipula day 15 gives window end 15 Feb 2024. With
    ''' cadenza 30, the window start is 16 Jan 2024.
    ''' </summary>
    Friend Function GetContractResults(ByVal data As Date) As List(Of CaltevexCom.clsContrattoEsito)
        Dim ls As New List(Of CaltevexCom.clsContrattoEsito)
        Using ses As New DevExpress.Xpo.Session
            ' Contracts are filtered by a resource criteria that takes the date as parameter. The
            ' empty SortProperty array applies no sorting.
            Using xpc As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.contratto)(ses, CriteriaOperator.Parse(ResourceStringResolver.GetString(358660053), data), New DevExpress.Xpo.SortProperty(-1) {})
                For Each load As CALTEVEX.COM.dati.contratto In xpc
                    Dim giornoP As Short
                    ' The variable holds a month, not a day. If the anniversary day has not yet
                    ' come this month, the previous month is used.
                    If load.dataStipula.Day > data.Day Then
                        ' la data di stipula è  superiore alla data attuale, la prossima scadenza era il mese precedente
                        giornoP = CShort(data.Month) - 1S
                    Else
                        giornoP = CShort(data.Month)
                    End If
                    Dim anno As Integer = data.Year

                    ' A January date with a later anniversary day wraps to December of the
                    ' previous year. For example, 5 Jan 2024 with day 20 gives 20 Dec 2023.
                    If giornoP < 1 Then
                        giornoP = 12
                        anno -= 1
                    End If
                    ' The day is clamped to the month length. For example, stipula day 31 in
                    ' February 2023 gives 28 Feb.
                    Dim dataFine As New Date(anno, giornoP, Math.Min(load.dataStipula.Day, Date.DaysInMonth(anno, giornoP)))
                    Dim dataInizio As Date = DateAdd(DateInterval.Day, -1 * load.cadenza, dataFine)
                    Dim tuttoValido As Date = DateAdd(DateInterval.Day, load.cadenza, load.dataStipula)
                    ' A contract is skipped while its first full period still reaches the window
                    ' start. Example: stipula 1 Jan with cadenza 30 gives 31 Jan. A window
                    ' starting 16 Jan is skipped, and one starting 1 Mar is kept.
                    If dataInizio <= tuttoValido Then
                        Continue For
                    End If

                    Dim cri As CriteriaOperator = Nothing
                    Dim tmp As New BetweenOperator(ResourceStringResolver.GetString(358659900), dataInizio, dataFine)
                    Dim idc As New BinaryOperator(ResourceStringResolver.GetString(358618925), load.idCliente)
                    ' CriteriaOperator.And ignores a null operand, so cri starts as the between
                    ' condition alone.
                    cri = CriteriaOperator.And(cri, tmp)
                    cri = CriteriaOperator.And(cri, idc)

                    ' The sum over the client's documents in the window may come back as Nothing
                    ' when no document matches, and it is then stored as zero below.
                    Dim importoSpeso As Object = ses.Evaluate(Of dati.docTes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358659875)), cri)
                    Dim cop As New CaltevexCom.clsContrattoEsito
                    cop.Cliente = load.idCliente.RagioneSociale
                    cop.gidCliente = load.idCliente.gid
                    cop.numeroContratto = load.num
                    cop.gidContratto = load.gid
                    cop.telefono = load.idCliente.telefono
                    cop.mobile = load.idCliente.mobile
                    cop.indirizzo = load.idCliente.indirizzo
                    cop.cap = load.idCliente.CAP
                    cop.città = load.idCliente.city
                    cop.provincia = load.idCliente.provincia
                    cop.note = load.note
                    cop.daData = dataInizio
                    cop.aData = dataFine
                    cop.importoDovuto = load.importo
                    If importoSpeso Is Nothing Then
                        cop.importoSpeso = 0D
                    Else
                        cop.importoSpeso = CDec(importoSpeso)
                    End If
                    ls.Add(cop)
                Next
            End Using
        End Using
        Return ls
    End Function

    ''' <summary>
    ''' Reads the shared counter through a fresh default Session without changing it.
    ''' </summary>
    Friend Shared Function NextContractNumber() As Integer
        Using ses As New DevExpress.Xpo.Session
            Using taha As New SequenceCounter(ses.DataLayer, ResourceStringResolver.GetString(358648208), ResourceStringResolver.GetString(358648199), Guid.Empty)
                Return taha.GetValue(False)
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Overwrites the shared counter with nu and saves it, so the next contract number follows from
    ''' this value.
    ''' </summary>
    Friend Shared Sub SaveContractNumber(ByVal nu As Integer)
        Using ses As New DevExpress.Xpo.Session
            Using taha As New SequenceCounter(ses.DataLayer, ResourceStringResolver.GetString(358648208), ResourceStringResolver.GetString(358648199), Guid.Empty)
                taha.SetValue(nu)
                taha.Save()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Falls back to 30 when no value is stored.
    ''' </summary>
    Public Shared Function GetPreviewValue() As Short
        Return ValueStore.LoadShort(ResourceStringResolver.GetString(358659866), 30S)
    End Function

    Public Shared Sub SetPreviewValue(ByVal giorni As Short)
        ValueStore.SaveShort(ResourceStringResolver.GetString(358659866), giorni)
    End Sub

    ''' <summary>
    ''' Falls back to 1 when no value is stored. PrintContract reads this on every real print.
    ''' </summary>
    Friend Shared Function GetPrintCopies() As Short
        Return ValueStore.LoadShort(ResourceStringResolver.GetString(358659848), 1S)
    End Function

    Friend Shared Sub SetPrintCopies(ByVal nuovo As Short)
        ValueStore.SaveShort(ResourceStringResolver.GetString(358659848), nuovo)
    End Sub


End Class
