''' <summary>
''' Builds the sale documents. The document being written is a set of tmpDoc rows in a scratch
''' session: the shared AddTextRow and ToTmpDoc put rows there (a text row, an article, or a copy of a
''' row of a document, a saved document, a repair or a web order). An instance, on the session of
''' the database, turns the rows into an issued document (docTes with its docRig rows, number,
''' totals and payments) or into a saved document (savedDocTes with savedDocRig rows).
''' </summary>
Public NotInheritable Class DocumentBuilder

    Public Enum PaymentType
        eNONE = 0
        eCASH
        eBANCOMAT
        eCCREDITO
        eASSEGNO
        eADEBITO
        eFATTURATO
        eBONIFICO
        ' The till's non-fiscal saves pass this value as a number, CType(8, PaymentType).
        eNON_FISCALE
        eGIFT_CARD
        ePAGAMENTO_MISTO
        eBUONO
        eSOSPESO_NON_INCASSATO
        eACCONTO_SU_SCONTRINO
        ' Payment rows below eRESTO are the money taken (PaymentForm3 reads TipoPagamento < eRESTO).
        eRESTO = 99
    End Enum

    ''' <summary>DocumentEditDialog maps its combo's items 0, 1, 2 to FATTURA, SCONTRINO, DeliveryNote.</summary>
    Public Enum eTipoDocumento
        FATTURA = 0
        SCONTRINO = 1
        DeliveryNote = 2
        PREVENTIVO
        BUONO_DI_CONSEGNA
        NON_FISCALE
        NOTA_DI_CREDITO
    End Enum

    Public Enum DialogAction
        None
        Save
        SaveAndPrint
        SaveOnCash
        Print
        Stampa
        Email
        Store
        StoreNewGuid
        BOZZA
        PREVENTIVO
        FATTURA
        NOTACREDITO
        res_CORRETTO_SENZA_STAMPA
        pathShowRicevuta
        pathEditDoc
    End Enum

    ''' <summary>
    ''' In limited (unlicensed) mode the issuing buttons are disabled once the document counter
    ''' passes this number.
    ''' </summary>
    Friend Const yjk As Integer = 50

    Private ReadOnly _session As Session

    Public Sub New(ByVal session As Session)
        _session = session
    End Sub

#Region "totals"

    ''' <summary>The net total of the rows.</summary>
    Friend Shared Function GetTotal(ByVal rows As IEnumerable(Of tmpDoc)) As Decimal
        Return rows.Sum(Function(r) r.totRigo)
    End Function

    ''' <summary>The total with VAT of the rows.</summary>
    Friend Shared Function GetTotalWithVat(ByVal rows As IEnumerable(Of tmpDoc)) As Decimal
        Return rows.Sum(Function(r) r.totRigoIvato)
    End Function

#End Region

#Region "document types"

    ''' <summary>
    ''' The type text that the issuers write for a document type: the receipt's and non-fiscal
    ''' document's of the till, QuoteWorkflow and WebOrderDocumentService, the invoice's of
    ''' DocumentIssuer, the delivery note's and delivery voucher's of DataEntryForm3, the credit
    ''' note's that the archive reads, the quote's of SaveNewDocument.
    ''' </summary>
    Friend Shared Function TypeText(ByVal tipo As eTipoDocumento) As String
        Select Case tipo
            Case eTipoDocumento.FATTURA : Return ResourceStringResolver.GetString(358647565)
            Case eTipoDocumento.SCONTRINO : Return ResourceStringResolver.GetString(358640473)
            Case eTipoDocumento.DeliveryNote : Return ResourceStringResolver.GetString(358639838)
            Case eTipoDocumento.BUONO_DI_CONSEGNA : Return ResourceStringResolver.GetString(358647581)
            Case eTipoDocumento.NON_FISCALE : Return ResourceStringResolver.GetString(358668079)
            Case eTipoDocumento.NOTA_DI_CREDITO : Return ResourceStringResolver.GetString(358647629)
        End Select
        Return tipo.ToString()
    End Function

    ''' <summary>The document types whose documents can be reopened and issued again.</summary>
    Friend Shared ReadOnly Property UpdatableDocumentTypes As List(Of String)
        Get
            Return New List(Of String) From {TypeText(eTipoDocumento.PREVENTIVO), TypeText(eTipoDocumento.BUONO_DI_CONSEGNA), TypeText(eTipoDocumento.DeliveryNote), TypeText(eTipoDocumento.NON_FISCALE)}
        End Get
    End Property

    ''' <summary>The document type of a type text; a text that names no type is an invoice.</summary>
    Friend Shared Function ParseTypeText(ByVal tipoDoc As String) As eTipoDocumento
        Dim result As eTipoDocumento
        For Each result In [Enum].GetValues(GetType(eTipoDocumento))
            If TypeText(result) = tipoDoc Then Return result
        Next
        If [Enum].TryParse(If(tipoDoc, String.Empty).Trim().Replace(" "c, "_"c), True, result) Then Return result
        Return eTipoDocumento.FATTURA
    End Function

    Friend Shared Function GetDocumentType(ByVal doc As Object) As eTipoDocumento
        Return ParseTypeText(CStr(doc.tipoDoc))
    End Function

    Friend Shared Function GetDocumentTypeDescription(ByVal tipoDoc As String) As String
        Return If(tipoDoc, String.Empty)
    End Function

#End Region

#Region "barcode and search"

    ''' <summary>
    ''' The EAN-13 code printed on a receipt: 2, the two digits of the year, the number in nine
    ''' digits and the check digit. FindByNumber reads it back.
    ''' </summary>
    Friend Shared Function GenerateEan(ByVal doc As docTes) As String
        Dim code As String = "2" & doc.dataDoc.ToString("yy") & doc.numDoc.ToString("D9")
        Dim sum As Integer = 0
        For i As Integer = 0 To 11
            sum += CInt(code(i).ToString()) * If(i Mod 2 = 0, 1, 3)
        Next
        Return code & ((10 - sum Mod 10) Mod 10).ToString()
    End Function

    ''' <summary>The documents of a receipt barcode, or of a document number.</summary>
    Friend Shared Function FindByNumber(ByVal text As String) As Guid()
        text = If(text, String.Empty).Trim()
        Dim number As Integer
        If text.Length = 13 AndAlso text.StartsWith("2") AndAlso text.All(AddressOf Char.IsDigit) Then
            Dim year As Integer = 2000 + CInt(text.Substring(1, 2))
            Return Find(CriteriaOperator.Parse("numDoc = ? And dataDoc >= ? And dataDoc < ?", CInt(text.Substring(3, 9)), New Date(year, 1, 1), New Date(year + 1, 1, 1)))
        ElseIf Integer.TryParse(text, number) Then
            Return Find(CriteriaOperator.Parse("numDoc = ?", number))
        End If
        Return New Guid() {}
    End Function

    Friend Shared Function FindByDateAndNumber(ByVal day As Date, ByVal number As Integer) As Guid()
        Return Find(CriteriaOperator.Parse("numDoc = ? And dataDoc >= ? And dataDoc < ?", number, day.Date, day.Date.AddDays(1)))
    End Function

    Private Shared Function Find(ByVal criteria As CriteriaOperator) As Guid()
        Using session As New Session()
            Using docs As New XPCollection(Of docTes)(session, criteria)
                Return docs.Select(Function(d) d.gid).ToArray()
            End Using
        End Using
    End Function

#End Region

#Region "issued documents"

    Friend Shared Function IsDocumentPaid(ByVal gid As Guid, ByVal session As Session) As Boolean
        Dim doc As docTes = session.GetObjectByKey(Of docTes)(gid)
        Return doc IsNot Nothing AndAlso doc.pagato
    End Function

    ''' <summary>A document that is paid or has payments recorded asks for confirmation before it goes.</summary>
    Friend Shared Function RequiresConfirmation(ByVal doc As docTes) As Boolean
        If doc.pagato Then Return True
        Using payments As New XPCollection(Of docTesPagamento)(doc.Session, CriteriaOperator.Parse("docTes = ?", doc))
            Return payments.Count > 0
        End Using
    End Function

    ''' <summary>Prints an issued receipt again, with its recorded payments, on the configured printer.</summary>
    Friend Shared Sub ProcessReceipt(ByVal doc As docTes)
        Dim payments As New List(Of clsPagamentoScontrino)
        Using rows As New XPCollection(Of docTesPagamento)(doc.Session, CriteriaOperator.Parse("docTes = ?", doc))
            For Each p As docTesPagamento In rows
                payments.Add(New clsPagamentoScontrino(CType(p.tipoPagamento, PaymentType), p.importo))
            Next
        End Using
        ctlEmissioneDocumento.PrintDocument(doc, Nothing, payments, ViewHelpers.TextToPaymentType(doc.modalitaPagamento), ctlEmissioneDocumento.LoadPrintFormat(), Startup.GetMainForm(), LicenseManager.IsLicensed())
    End Sub

    ''' <summary>Deletes a document with its rows and payments.</summary>
    Friend Shared Sub DeleteDocument(ByVal doc As docTes)
        Dim session As Session = doc.Session
        Using payments As New XPCollection(Of docTesPagamento)(session, CriteriaOperator.Parse("docTes = ?", doc))
            session.Delete(payments)
        End Using
        session.Delete(doc.docRigs)
        doc.Delete()
    End Sub

    ''' <summary>
    ''' Issues a document of the given type from the scratch rows: the header with the customer,
    ''' the next number (of the cash desk's daily receipt counter when a cash desk is given, else of
    ''' its type in the year), totals and payment text, a row for each scratch row, and a payment
    ''' record for each payment. A document that copies no other (linkedGid empty) takes its rows
    ''' out of stock, as deleting it (DocumentsUserControl) puts them back.
    ''' </summary>
    Friend Function IssueDocument(ByVal rows As IEnumerable(Of tmpDoc), ByVal paymentType As PaymentType, ByVal payments As List(Of clsPagamentoScontrino), ByVal tipoDoc As String, ByVal customer As cliente, ByVal linkedGid As Guid, ByVal cashDesk As Guid, ByVal fiscalCode As String, ByVal extra As Object, ByVal isNew As Boolean, ByVal inProgress As Boolean, ByVal previousDoc As Object) As docTes
        Dim now As Date = Date.Now
        Dim doc As New docTes(_session)
        doc.gid = Guid.NewGuid()
        doc.dataCreazione = now
        doc.tipoDoc = tipoDoc
        doc.data = now
        doc.dataDoc = now
        If cashDesk = Guid.Empty Then
            doc.numDoc = NextNumber(Of docTes)(tipoDoc, now.Year)
        Else
            Using counter As New SequenceCounter(_session.DataLayer, StringLookup.FetchTextFive(), StringLookup.FetchTextSix(), cashDesk)
                doc.numDoc = counter.Increment(True)
                counter.Save()
            End Using
        End If
        If customer IsNot Nothing Then doc.idCliente = _session.GetObjectByKey(Of cliente)(customer.gid)
        If Startup.GetCurrentCompany() IsNot Nothing Then doc.idAzienda = _session.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)
        doc.datiCliente = fiscalCode
        doc.dtOrigine = linkedGid
        doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(paymentType)
        doc.totDoc = GetTotal(rows)
        doc.totDocIvato = GetTotalWithVat(rows)
        doc.pagato = paymentType <> PaymentType.eADEBITO AndAlso paymentType <> PaymentType.eSOSPESO_NON_INCASSATO
        doc.Save()
        Dim index As Integer = 0
        For Each t As tmpDoc In rows
            index += 1
            Dim row As New docRig(_session)
            row.gid = Guid.NewGuid()
            CopyValues(t, row)
            row.idDocTes = doc
            row.nRiga = index
            row.Qta = t.qta
            row.idArt = t.idArticolo
            row.sconto = If(t.sconto, 0D)
            If t.gidArticolo <> Guid.Empty Then row.idArticolo = _session.GetObjectByKey(Of articolo)(t.gidArticolo)
            If t.idIva <> Guid.Empty Then row.idIVA = _session.GetObjectByKey(Of codiciIVA)(t.idIva)
            row.idDipartimento = _session.FindObject(Of Dipartimenti)(CriteriaOperator.Parse("idDipartimento = ?", CInt(t.idDipartimento)))
            If Not String.IsNullOrEmpty(t.idLotto) AndAlso row.idArticolo IsNot Nothing Then row.idLotto = _session.FindObject(Of lotto)(CriteriaOperator.Parse("idLotto = ? And idArticolo = ?", t.idLotto, row.idArticolo))
            row.Save()
            If linkedGid = Guid.Empty AndAlso row.idArticolo IsNot Nothing Then
                If row.idLotto IsNot Nothing Then
                    LotStockService.RemoveStock(row.idLotto, row.Qta, doc.tipoDoc & " " & doc.numDoc)
                ElseIf Not row.idArticolo.scade Then
                    ArticleStock.RemoveStockMovement(row.idArticolo, row.Qta, doc.tipoDoc & " " & doc.numDoc)
                End If
            End If
        Next
        If payments IsNot Nothing Then
            For Each p As clsPagamentoScontrino In payments
                Dim payment As New docTesPagamento(_session)
                payment.gid = Guid.NewGuid()
                payment.docTes = doc
                payment.importo = p.importo
                payment.tipoPagamento = CInt(p.eTipoPagamento)
                payment.pagato = doc.pagato
                payment.dataPagamento = now
                payment.Save()
            Next
        End If
        Return doc
    End Function

    ''' <summary>
    ''' The till's sale: a receipt, or a non-fiscal document when paid as eNON_FISCALE, of the
    ''' type texts the other issuers (QuoteWorkflow, WebOrderDocumentService) write for them. The
    ''' till's text for it (the open balance it books itself, RecordSuspendedDebit) is not the type.
    ''' </summary>
    Friend Function Save(ByVal rows As IEnumerable(Of tmpDoc), ByVal paymentType As PaymentType, ByVal payments As List(Of clsPagamentoScontrino), ByVal saleText As String, ByVal customer As cliente, ByVal linkedGid As Guid, ByVal cashDesk As Guid, ByVal fiscalCode As String, ByVal extra As Object, ByVal isNew As Boolean, ByVal inProgress As Boolean, ByVal previousDoc As Object) As docTes
        Dim tipoDoc As String = ResourceStringResolver.GetString(If(paymentType = PaymentType.eNON_FISCALE, 358668079, 358640473))
        Return IssueDocument(rows, paymentType, payments, tipoDoc, customer, linkedGid, cashDesk, fiscalCode, extra, isNew, inProgress, previousDoc)
    End Function

    ''' <summary>The number after the highest of the type in the year (1 for the first).</summary>
    Private Function NextNumber(Of T)(ByVal tipoDoc As String, ByVal year As Integer) As Integer
        Dim max As Object = _session.Evaluate(GetType(T), CriteriaOperator.Parse("Max(numDoc)"), CriteriaOperator.Parse("tipoDoc = ? And dataDoc >= ? And dataDoc < ?", tipoDoc, New Date(year, 1, 1), New Date(year + 1, 1, 1)))
        If max Is Nothing OrElse TypeOf max Is DBNull Then Return 1
        Return CInt(max) + 1
    End Function

#End Region

#Region "saved documents"

    ''' <summary>Saves the rows as a new quote, with the date, notes and sent state of the workflow.</summary>
    Friend Function SaveNewDocument(ByVal rows As IEnumerable(Of tmpDoc), ByVal customer As cliente, ByVal workflow As QuoteWorkflow) As savedDocTes
        Dim doc As savedDocTes = NewSavedDocument(rows, customer, eTipoDocumento.PREVENTIVO.ToString(), workflow.GetLastSendDate())
        doc.note = workflow.GetMailRecipient()
        doc.noteInterne = workflow.GetMailSubject()
        doc.statoPreventivo = If(workflow.GetIsSent(), 2, 0)
        doc.Save()
        SaveRows(doc, rows, True, True)
        Return doc
    End Function

    ''' <summary>Replaces the rows of a saved document with the scratch rows.</summary>
    Friend Sub UpdateDocumentRows(ByVal rows As IEnumerable(Of tmpDoc), ByVal isSent As Boolean, ByVal doc As savedDocTes)
        DeleteSavedRows(True, doc, True)
        SaveRows(doc, rows, True, True)
    End Sub

    ''' <summary>Saves a delivery document: header from the document data, carrier, then its rows.</summary>
    Friend Function SaveHeader(ByVal rows As IEnumerable(Of tmpDoc), ByVal customer As cliente, ByVal carrierGid As Guid, ByVal isDirty As Boolean, ByVal data As SavedDocumentService, ByVal tipoDoc As String) As savedDocTes
        Dim doc As savedDocTes = NewSavedDocument(rows, customer, tipoDoc, data.GetTimestamp())
        If data.GetSequence() > 0 Then doc.numDoc = data.GetSequence()
        If carrierGid <> Guid.Empty Then doc.idVettore = _session.GetObjectByKey(Of vettore)(carrierGid)
        doc.Save()
        SaveRows(doc, rows, isDirty, True)
        Return doc
    End Function

    ''' <summary>Saves the rows as a new saved document of the type; the caller completes and saves it.</summary>
    Friend Function SaveAsNewDocument(ByVal rows As IEnumerable(Of tmpDoc), ByVal customer As cliente, ByRef docId As Guid, ByVal withRows As Boolean, ByVal extra As Object, ByVal tipoDoc As String) As savedDocTes
        Dim doc As savedDocTes = NewSavedDocument(rows, customer, tipoDoc, Date.Now)
        doc.Save()
        If withRows Then SaveRows(doc, rows, True, True)
        docId = doc.gid
        Return doc
    End Function

    Private Function NewSavedDocument(ByVal rows As IEnumerable(Of tmpDoc), ByVal customer As cliente, ByVal tipoDoc As String, ByVal day As Date) As savedDocTes
        Dim doc As New savedDocTes(_session)
        doc.gid = Guid.NewGuid()
        doc.tipoDoc = tipoDoc
        doc.dataCreazione = Date.Now
        doc.data = day
        doc.dataDoc = day
        doc.numDoc = NextNumber(Of savedDocTes)(tipoDoc, day.Year)
        If customer IsNot Nothing Then doc.idCliente = _session.GetObjectByKey(Of cliente)(customer.gid)
        If Startup.GetCurrentCompany() IsNot Nothing Then doc.idAzienda = _session.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)
        doc.totDoc = GetTotal(rows)
        doc.totDocIvato = GetTotalWithVat(rows)
        Return doc
    End Function

    ''' <summary>Writes a saved row for each scratch row.</summary>
    Friend Sub SaveRows(ByVal doc As savedDocTes, ByVal rows As IEnumerable(Of tmpDoc), ByVal isDirty As Boolean, ByVal withArticles As Boolean)
        For Each t As tmpDoc In rows
            Dim row As New savedDocRig(doc.Session)
            row.gid = Guid.NewGuid()
            CopyValues(t, row)
            row.idSavedDocTes = doc
            row.Qta = t.qta
            ' As the quote print reads a saved row: the line's taxable unit price after its discount and its VAT rate.
            row.listinoIvato = t.listino
            row.perSconto = t.percIva
            row.imponibileScontato = t.totRigo
            row.ivaScontato = t.totRigoIvato - t.totRigo
            If withArticles AndAlso t.gidArticolo <> Guid.Empty Then row.idArticolo = doc.Session.GetObjectByKey(Of articolo)(t.gidArticolo)
            If Not String.IsNullOrEmpty(t.idLotto) AndAlso row.idArticolo IsNot Nothing Then row.idLotto = doc.Session.FindObject(Of lotto)(CriteriaOperator.Parse("idLotto = ? And idArticolo = ?", t.idLotto, row.idArticolo))
            row.Save()
        Next
    End Sub

    ''' <summary>Deletes the rows of a saved document.</summary>
    Friend Shared Sub DeleteSavedRows(ByVal flag As Boolean, ByVal doc As savedDocTes, ByVal withRows As Boolean)
        If doc Is Nothing Then Return
        doc.Session.Delete(doc.savedDocRigs)
    End Sub

#End Region

#Region "scratch rows"

    ''' <summary>Adds a text row (a description only) to the scratch document.</summary>
    Friend Shared Function AddTextRow(ByVal text As String, ByVal session As Session) As tmpDoc
        Dim t As New tmpDoc(session)
        t.descrizione = text
        t.desCassa = text
        t.Save()
        Return t
    End Function

    ''' <summary>
    ''' Adds a row to the scratch document: for an article, the article at its list price in the
    ''' quantity given; for a row of a document, saved document, repair or web order, a copy of it
    ''' with its article, prices, VAT and department (the quantity given, when given, replaces its
    ''' own).
    ''' </summary>
    Friend Shared Function ToTmpDoc(ByVal source As Object, ByVal session As Session, ByVal quantity As Object) As tmpDoc
        Dim t As New tmpDoc(session)
        Dim art As articolo = TryCast(source, articolo)
        If art Is Nothing Then art = TryCast(PropertyValue(source, "idArticolo"), articolo)
        If art IsNot Nothing Then
            t.idArticolo = art.idArticolo
            t.gidArticolo = art.gid
            t.descrizione = art.descrizione
            t.desCassa = If(String.IsNullOrEmpty(art.descrizioneCassa), art.descrizione, art.descrizioneCassa)
            t.listino = art.listinoVendita
            t.listinoIvato = art.listinoVenditaIvato
            t.prezzoAcquisto = art.prezzoAcquisto
            t.prezzoAcquistoIvato = art.prezzoAcquistoIvato
            t.IVASuListino = art.ivaSuListino
            If art.idCodiceIVA IsNot Nothing Then
                t.idIva = art.idCodiceIVA.gid
                t.percIva = art.idCodiceIVA.Percentuale
            End If
            If art.idDipartimento IsNot Nothing Then t.idDipartimento = CShort(art.idDipartimento.idDipartimento)
            t.qta = 1D
        End If
        If art IsNot source Then
            CopyValues(source, t)
            Dim qty As Object = If(PropertyValue(source, "Qta"), PropertyValue(source, "qta"))
            If qty IsNot Nothing Then t.qta = CDec(qty)
            Dim vat As Object = If(PropertyValue(source, "idIVA"), PropertyValue(source, "idIva"))
            If TypeOf vat Is codiciIVA Then
                t.idIva = DirectCast(vat, codiciIVA).gid
                t.percIva = DirectCast(vat, codiciIVA).Percentuale
            End If
            Dim department As Object = If(PropertyValue(source, "idDipartimento"), PropertyValue(source, "repCassa"))
            If TypeOf department Is Dipartimenti Then t.idDipartimento = CShort(DirectCast(department, Dipartimenti).idDipartimento)
            Dim lot As lotto = TryCast(PropertyValue(source, "idLotto"), lotto)
            If lot IsNot Nothing Then t.idLotto = lot.idLotto
            ' The row is priced again as the till prices a discounted line: a saved row keeps the line's taxable unit price
            ' after its discount (listinoIvato) beside the list price net of VAT, an issued row its discount (sconto) beside
            ' the discounted price with VAT.
            If TypeOf source Is savedDocRig Then
                t.listino = t.listinoIvato
                t.listinoIvato = Math.Round(PriceMath.AddVat(t.listino, t.percIva), 2, MidpointRounding.AwayFromZero)
                t.listinoNettoIvato = Math.Round(PriceMath.AddVat(t.listinoNetto, t.percIva), 2, MidpointRounding.AwayFromZero)
                t.sconto = Math.Round(PriceMath.ComputeDiscountPercent(t.listinoNettoIvato, t.listinoIvato), 2, MidpointRounding.AwayFromZero)
            ElseIf TypeOf source Is docRig AndAlso DirectCast(source, docRig).sconto <> 0D Then
                t.sconto = DirectCast(source, docRig).sconto
                t.listino = PriceMath.RemoveVat(t.listinoIvato, t.percIva)
            End If
        End If
        If t.listinoNetto = 0D Then t.listinoNetto = t.listino
        If t.listinoNettoIvato = 0D Then t.listinoNettoIvato = t.listinoIvato
        If quantity IsNot Nothing Then t.qta = CDec(quantity)
        t.totRigo = If(t.sconto.GetValueOrDefault() = 0D, t.listinoNetto, t.listino) * t.qta
        t.totRigoIvato = If(t.sconto.GetValueOrDefault() = 0D, t.listinoNettoIvato, t.listinoIvato) * t.qta
        t.Save()
        Return t
    End Function

    ''' <summary>The value of a public property of the object, or Nothing when it has none.</summary>
    Private Shared Function PropertyValue(ByVal source As Object, ByVal name As String) As Object
        Dim p = source.GetType().GetProperty(name)
        If p Is Nothing OrElse Not p.CanRead OrElse p.GetIndexParameters().Length > 0 Then Return Nothing
        Return p.GetValue(source, Nothing)
    End Function

    ''' <summary>
    ''' Copies the plain values (texts, numbers, dates, flags) of the source's public properties to
    ''' the target's writable properties of the same name and type; references are left to the
    ''' caller.
    ''' </summary>
    Private Shared Sub CopyValues(ByVal source As Object, ByVal target As Object)
        For Each tp In target.GetType().GetProperties()
            If Not tp.CanWrite OrElse tp.GetIndexParameters().Length > 0 Then Continue For
            Dim t As Type = If(Nullable.GetUnderlyingType(tp.PropertyType), tp.PropertyType)
            If Not (t.IsPrimitive OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date)) Then Continue For
            Dim sp = source.GetType().GetProperty(tp.Name)
            If sp Is Nothing OrElse Not sp.CanRead OrElse sp.GetIndexParameters().Length > 0 OrElse sp.PropertyType IsNot tp.PropertyType Then Continue For
            tp.SetValue(target, sp.GetValue(source, Nothing), Nothing)
        Next
    End Sub

#End Region

End Class
