' Moves a saved quote (savedDocTes) through its lifecycle: emailing it as a PDF, printing it,
' changing its status, and turning it into an invoice, receipt, delivery note or confirmed sale.
' The document-building instance methods share two sessions. mainSession holds the persisted
' objects, and tempSession is a throwaway in-memory XPO store. OpenTempSession creates that store,
' quote rows or synthetic articles are copied into it as tmpDoc records, and then either a
' DataEntryForm3 dialog or CreateDocument turns those records into a real document.
' CloseTempSession then tears the store down. ConvertToFiscalDocument and CreateDeliveryNote read
' savedDoc and documentNumber, so they need the constructor that takes a quote.
Imports System.IO
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Instances carry the session and customer state used to build documents. The shared members work
''' directly on a quote they are given and touch no instance state.
''' </summary>
Public NotInheritable Class QuoteWorkflow
    Implements IDisposable

    ''' <summary>
    ''' The members take the implicit values 0 to 4 and are compared directly with the persisted
    ''' quote.statoPreventivo, so a stored 0 means BOZZA. SetDocumentStatus treats CONFERMATO and
    ''' FATTURATO as final.
    ''' </summary>
    Friend Enum QuoteStatus
        BOZZA
        INVIATO
        CONFERMATO
        RIFIUTATO
        FATTURATO
    End Enum


    ''' <summary>
    ''' Mail state exposed only through the Get/Set pairs below. Nothing else in this class reads or
    ''' writes these fields.
    ''' </summary>
    Private isSent As Boolean
    Private mailSubject As String
    Private mailRecipient As String
    ''' <summary>
    ''' Shared by every instance. OnPrintDocument copies it into the printer settings of each print
    ''' job.
    ''' </summary>
    Private Shared copies As Integer
    Private lastSendDate As DateTime

    Public Function GetMailRecipient() As String
        Return mailRecipient
    End Function

    Public Sub SetMailRecipient(ByVal value As String)
        mailRecipient = value
    End Sub

    Public Function GetMailSubject() As String
        Return mailSubject
    End Function

    Public Sub SetMailSubject(ByVal value As String)
        mailSubject = value
    End Sub

    Public Function GetLastSendDate() As DateTime
        Return lastSendDate
    End Function

    Public Sub SetLastSendDate(ByVal value As DateTime)
        lastSendDate = value
    End Sub

    Public Function GetIsSent() As Boolean
        Return isSent
    End Function

    Public Sub SetIsSent(ByVal value As Boolean)
        isSent = value
    End Sub

#Region "Stati"
    ''' <summary>
    ''' In-memory status of this instance. It is separate from the persisted statoPreventivo, which
    ''' the shared methods change.
    ''' </summary>
    Private status As QuoteStatus = QuoteStatus.BOZZA
    Friend Function GetStatus() As QuoteStatus
        Return status
    End Function

    Friend Sub SetStatus(ByVal value As QuoteStatus)
        status = value
    End Sub
#End Region

    ''' <summary>
    ''' Set only by the quote constructor. With the parameterless constructor it stays Nothing.
    ''' </summary>
    Private savedDoc As savedDocTes = Nothing
    ''' <summary>
    ''' Opens a new Session on the default data layer and leaves savedDoc and customer as Nothing
    ''' and documentNumber at -1. Only ConfirmQuote and the shared members work from this state.
    ''' </summary>
    Public Sub New()
        mainSession = New DevExpress.Xpo.Session
    End Sub
    ''' <summary>
    ''' Adopts the quote's own session, so every later lookup through mainSession returns objects
    ''' that live in the same session as the quote. When the passed client has a different gid from
    ''' the quote's client, it is fetched by key into that session rather than used directly. This
    ''' keeps objects from two sessions from being mixed in one document. When the gids match, the
    ''' quote's own client reference is reused.
    ''' </summary>
    Friend Sub New(ByVal quote As savedDocTes, ByVal number As Integer, ByVal client As cliente)
        mainSession = quote.Session
        savedDoc = quote
        documentNumber = number
        If client.gid <> quote.idCliente.gid Then
            customer = mainSession.GetObjectByKey(Of cliente)(client.gid)
        Else
            customer = quote.idCliente
        End If
    End Sub
    ''' <summary>
    ''' mainSession holds real documents. tempDataLayer and tempSession exist only between
    ''' OpenTempSession and CloseTempSession. documentNumber stays -1 unless the quote constructor
    ''' sets it.
    ''' </summary>
    Private mainSession As DevExpress.Xpo.Session = Nothing
    Private tempDataLayer As DevExpress.Xpo.IDataLayer = Nothing
    Private tempSession As DevExpress.Xpo.Session = Nothing
    Private documentNumber As Integer = -1
    Private customer As cliente = Nothing

    ''' <summary>
    ''' Each call builds a fresh in-memory data store, so rows left from an earlier run never reach
    ''' a new document.
    ''' </summary>
    Private Sub OpenTempSession()
        tempDataLayer = New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())

        Using schemaSession As New DevExpress.Xpo.Session(tempDataLayer)
            ' Creates the tables for every persistent class in the assembly that declares tmpDoc,
            ' so the tmpDoc rows written by DocumentBuilder have somewhere to go. The schema
            ' session is disposed at the end of the Using block, but the data layer and its tables
            ' remain for tempSession.
            schemaSession.UpdateSchema(GetType(CaltevexCom.tmp.tmpDoc).Assembly)
            schemaSession.CreateObjectTypeRecords()

            ' A session still open from a previous call is disposed before the field is replaced,
            ' so the field only ever points at the session on the current store.
            If tempSession IsNot Nothing Then
                tempSession.Dispose()
                tempSession = Nothing
            End If

            tempSession = New DevExpress.Xpo.Session(tempDataLayer)
            tempSession.Connect()
        End Using

    End Sub

    ''' <summary>
    ''' Precondition: OpenTempSession has run since the last close. Both fields are dereferenced
    ''' without a null check, so a second call throws. The session is disposed before the data layer
    ''' it sits on.
    ''' </summary>
    Private Sub CloseTempSession()
        tempSession.Disconnect()
        tempSession.Dispose()
        tempSession = Nothing

        tempDataLayer.Dispose()
        tempDataLayer = Nothing
    End Sub

    ''' <summary>
    ''' Exports the quote to a PDF, lets the user edit an email around it, and sends it with a
    ''' Chilkat Email through the configured mailer. A draft quote becomes INVIATO once the send
    ''' succeeds. The PDF is deleted after a successful send or when the dialog is cancelled. It
    ''' stays on disk when sending fails.
    ''' </summary>
    Friend Shared Sub SendQuoteEmail(ByVal quote As savedDocTes, ByVal layoutPath As String)
        ' The only branch is Case Else, so the body runs for every quote gid.
        Select Case quote.gid
            Case Else

                Dim client As cliente = quote.idCliente
                Dim address As String = String.Empty
                If client IsNot Nothing Then
                    ' Any exception while reading the client's email is swallowed and leaves the
                    ' address empty, so the fallback below can still apply.
                    Try
                        If Not (String.IsNullOrWhiteSpace(client.email)) Then
                            address = client.email
                        End If
                    Catch
                    End Try
                End If

                ' The contact row's email is used only when exactly one savedDocDatis row exists.
                ' With zero or several rows the address stays empty.
                If (String.IsNullOrWhiteSpace(address) AndAlso quote.savedDocDatis.Count = 1) Then
                    address = quote.savedDocDatis(0).email
                End If

                Dim recipientAddress As System.Net.Mail.MailAddress = Nothing
                ' The MailAddress constructor throws on empty or malformed text. The catch turns
                ' that into Nothing, so the dialog opens with no prefilled recipient instead of
                ' failing.
                Try
                    recipientAddress = New System.Net.Mail.MailAddress(address)
                Catch
                    recipientAddress = Nothing
                End Try

                ' The path depends only on the quote's number and creation date, so a leftover
                ' file from an earlier send is found here. Answering No aborts the whole send
                ' before any wait form is shown.
                Dim pdfPath As String = GetQuotePdfPath(quote)
                If File.Exists(pdfPath) Then
                    If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358658102), Path.GetFileName(pdfPath)), ResourceStringResolver.GetString(358658144), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' This wait form covers only the PDF export. It is closed again before the compose
                ' dialog opens.
                Startup.GetMainForm().ShowWaitForm()
                Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358658120))
                ' The report is bound to a collection of savedDocTes filtered with quote.gid as
                ' the criteria parameter, not to the single object as in PrintQuote.
                Using quoteDocs As XPCollection(Of savedDocTes) = New XPCollection(Of savedDocTes)(quote.Session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), New Object() {quote.gid}))
                    Using rp As New CaltevexCom.rptPreventivo()
                        rp.ShowPrintMarginsWarning = False
                        rp.PrintingSystem.ShowMarginsWarning = False

                        ' Layout precedence: an explicit layoutPath that exists, then the resolved
                        ' default quote layout if that file exists, otherwise the report's
                        ' built-in layout. PrintQuote uses the same order.
                        If (Not String.IsNullOrWhiteSpace(layoutPath) AndAlso File.Exists(layoutPath)) Then
                            rp.LoadLayout(layoutPath)
                        Else
                            If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358708944), AppPaths.DocumentKind.PREVENTIVO)) Then
                                rp.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358708944), AppPaths.DocumentKind.PREVENTIVO))
                            End If
                        End If

                        rp.DataSource = quoteDocs
                        ' Writes over any existing file at pdfPath, including one the user just
                        ' agreed to replace.
                        rp.ExportToPdf(pdfPath)
                    End Using
                End Using

                Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358662046))
                Startup.GetMainForm().CloseWaitForm()


                ' The dialog is prefilled with the PDF as attachment, the parsed recipient when
                ' one was valid, and the PDF file name without extension as the subject.
                Using dlg As New EmailComposeForm
                    dlg.SetAttachmentPath(pdfPath)

                    If (recipientAddress IsNot Nothing) Then
                        dlg.SetRecipientAddress(recipientAddress.Address.ToString())
                    End If

                    dlg.SetSubject(Path.GetFileNameWithoutExtension(pdfPath))


                    ' Only OK sends the email. Any other result goes to the Else branch, which
                    ' deletes the PDF.
                    If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                        Using mailer = MailSettings.CreateMailer()

                            Using message As New Chilkat.Email
                                ' addFooter ends True when the license check throws, when the
                                ' state is not allowed, or when the clock is expired. It is False
                                ' only for an allowed state on an unexpired clock. The outer catch
                                ' swallows errors from the later checks and keeps whatever value
                                ' was set before them.
                                Dim addFooter = False
                                Dim licenseState As LicenseStatus
                                Try
                                    Try
                                        licenseState = LicenseService.CheckFeature(20UI, 14UI, True, False)
                                    Catch
                                        licenseState = LicenseStatus.CODEVERIFY_ERROR
                                        addFooter = True
                                    End Try
                                    If AppPaths.IsStateAllowed(licenseState) Then
                                        If AppPaths.IsClockExpired() Then
                                            addFooter = True
                                        Else
                                            addFooter = False
                                        End If
                                    Else
                                        addFooter = True
                                    End If
                                Catch
                                End Try

                                ' The footer is a one-cell table appended after a new paragraph at
                                ' the end of the body. HTML text goes into the cell, then every
                                ' border is removed so only the text shows. BeginUpdate and
                                ' EndUpdate batch the edits. Any failure is swallowed and the mail
                                ' goes out without the footer.
                                Try
                                    If addFooter Then
                                        Dim doc As Document = dlg.GetBodyEditor().Document
                                        doc.BeginUpdate()
                                        doc.AppendParagraph()
                                        Dim tbl As Table = doc.Tables.Add(doc.Range.[End], 1, 1, AutoFitBehaviorType.AutoFitToWindow)
                                        Dim firstCell As DocumentPosition = tbl(0, 0).Range.Start

                                        doc.InsertHtmlText(firstCell, ResourceStringResolver.GetString(358662128))
                                        tbl.ForEachCell(Sub(cell, rowIndex, cellIndex)
                                                            cell.Borders.Left.LineStyle = TableBorderLineStyle.None
                                                            cell.Borders.Top.LineStyle = TableBorderLineStyle.None
                                                            cell.Borders.Right.LineStyle = TableBorderLineStyle.None
                                                            cell.Borders.Bottom.LineStyle = TableBorderLineStyle.None
                                                        End Sub)

                                        doc.EndUpdate()
                                    End If
                                Catch
                                End Try


                                ' A second wait form opens for building and sending. The Finally
                                ' after SendEmail closes it on every path.
                                Startup.GetMainForm().ShowWaitForm()
                                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358661969))
                                ' The message is built from the editor content after the footer
                                ' step, so the footer is part of the body. The subject is set
                                ' afterwards from the subject editor.
                                Dim builder As New RichEditEmailBuilder(dlg.GetBodyEditor(), message)

                                builder.BuildMessage()

                                message.Subject = dlg.GetSubjectEditor().Text
                                ' The sender comes from the quote's company. If reading it throws,
                                ' an error dialog is shown and the message still goes out without
                                ' these sender fields.
                                Try
                                    message.FromName = quote.idAzienda.descrizione
                                    message.FromAddress = quote.idAzienda.email
                                Catch ex As Exception
                                    Dim err = New ErrorReporter(ResourceStringResolver.GetString(358661810), ex, ResourceStringResolver.GetString(358661767))
                                    err.ShowErrorDialog(True)
                                End Try

                                ' Each To, Cc and Bcc token value becomes an address with an empty
                                ' display name.
                                For Each l As DevExpress.XtraEditors.TokenEditToken In dlg.GetToTokenEdit().GetTokenList()
                                    message.AddTo(String.Empty, l.Value.ToString)
                                Next

                                For Each l As DevExpress.XtraEditors.TokenEditToken In dlg.GetCcTokenEdit().GetTokenList()
                                    message.AddCC(String.Empty, l.Value.ToString)
                                Next

                                For Each l As DevExpress.XtraEditors.TokenEditToken In dlg.GetBccTokenEdit().GetTokenList()
                                    message.AddBcc(String.Empty, l.Value.ToString)
                                Next


                                ' AddFileAttachment returns Nothing on failure. The error dialog
                                ' shows LastErrorText, the loop continues, and the mail is sent
                                ' without that file.
                                For Each l As DevExpress.XtraEditors.TokenEditToken In dlg.GetAttachmentsTokenEdit().GetTokenList()
                                    Dim attachmentResult As String = message.AddFileAttachment(l.Value.ToString)

                                    If attachmentResult Is Nothing Then
                                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358661693), ResourceStringResolver.GetString(358635765), message.LastErrorText), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                Next

                                message.ReturnReceipt = dlg.GetReturnReceipt()
                                ' DsnNotify is set only when delivery notification is requested;
                                ' otherwise the mailer keeps its own setting.
                                If dlg.GetDeliveryNotification() Then
                                    mailer.DsnNotify = ResourceStringResolver.GetString(358661748)
                                End If
                                ' If SendEmail throws, didSend stays False. The user then sees the
                                ' exception dialog and also the not-sent dialog below, which
                                ' carries the mailer's LastErrorText.
                                Dim didSend = False
                                Try
                                    Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358661736))
                                    didSend = mailer.SendEmail(message)
                                Catch ex As Exception
                                    Dim err = New ErrorReporter(ResourceStringResolver.GetString(358631374), ex, ResourceStringResolver.GetString(358634157))
                                    err.ShowErrorDialog(True)
                                Finally
                                    Startup.GetMainForm().CloseWaitForm()
                                End Try

                                If Not didSend Then
                                    Dim err = New ErrorReporter(ResourceStringResolver.GetString(358661711), Nothing, ResourceStringResolver.GetString(358634157))
                                    err.SetDetails(mailer.LastErrorText)
                                    err.ShowErrorDialog(True)
                                Else
                                    ' Only a quote stored with status 0 (BOZZA) is moved to
                                    ' INVIATO. Quotes already sent, confirmed, rejected or
                                    ' invoiced keep their status.
                                    If (quote.statoPreventivo = 0) Then
                                        SetDocumentStatus(quote, QuoteStatus.INVIATO)
                                    End If

                                    XtraMessageBox.Show(ResourceStringResolver.GetString(358661506), ResourceStringResolver.GetString(358661615), MessageBoxButtons.OK, MessageBoxIcon.Information)

                                    ' Delete failures are ignored, so a locked file never turns a
                                    ' successful send into an error.
                                    Try
                                        File.Delete(pdfPath)
                                    Catch
                                    End Try
                                End If

                            End Using
                        End Using
                    Else
                        Try
                            File.Delete(pdfPath)
                        Catch
                        End Try
                    End If
                End Using
        End Select
    End Sub

    ''' <summary>
    ''' The target folder from AppPaths.GetLogFilePath is created when missing. The file name is
    ''' formatted from numDoc and dataCreazione, so the same quote always maps to the same path.
    ''' SendQuoteEmail relies on this for its overwrite prompt.
    ''' </summary>
    Friend Shared Function GetQuotePdfPath(ByVal quote As savedDocTes) As String
        Dim folder = AppPaths.GetLogFilePath()
        If Not Directory.Exists(folder) Then
            Directory.CreateDirectory(folder)
        End If

        Return Path.Combine(folder, String.Format(ResourceStringResolver.GetString(358708929), quote.numDoc, quote.dataCreazione))
    End Function

    ''' <summary>
    ''' Loads the quote by key in the given session, fills its acconto total, and either prints or
    ''' previews the quote report. ses is passed ByRef but never reassigned here.
    ''' </summary>
    Friend Shared Sub PrintQuote(ByRef ses As Session, ByVal docId As Guid, ByVal layoutPath As String, ByVal preview As Boolean)
        Dim quote = ses.GetObjectByKey(Of savedDocTes)(docId)

        ' Evaluates an aggregate over docTes with a criteria parameterized by the quote. If
        ' Evaluate returns Nothing, CDec yields 0. The value is set on the object but not saved
        ' here.
        quote.acconto = CDec(ses.Evaluate(GetType(docTes), CriteriaOperator.Parse(ResourceStringResolver.GetString(358659875)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358708754), quote)))

        Using rp As New CaltevexCom.rptPreventivo

            rp.DataSource = quote
            rp.ShowPrintMarginsWarning = False
            If (Not String.IsNullOrWhiteSpace(layoutPath) AndAlso File.Exists(layoutPath)) Then
                rp.LoadLayout(layoutPath)
            Else
                If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358708944), AppPaths.DocumentKind.PREVENTIVO)) Then
                    rp.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358708944), AppPaths.DocumentKind.PREVENTIVO))
                End If
            End If

            ' Binds the advance-payments subreport to the documents linked to the quote through
            ' docTesCollection.
            rp.rptAcconti.ReportSource.DataSource = quote.docTesCollection

            Using pt As New ReportPrintTool(rp)

                rp.PrintingSystem.ShowMarginsWarning = False
                ' Prints to the stored printer when it is set for all documents, otherwise to the
                ' receipt printer setting. Preview ignores both.
                If Not preview Then
                    If InvoiceController.LoadUseStoredPrinter() Then
                        pt.Print(InvoiceController.LoadStoredPrinter())
                    Else
                        pt.Print(GetPrinterSetting())
                    End If
                Else
                    pt.ShowRibbonPreviewDialog()
                End If

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Print-document handler that copies the shared copies value into the printer settings as each
    ''' document is printed.
    ''' </summary>
    Private Shared Sub OnPrintDocument(ByVal sender As Object, ByVal e As PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = copies
    End Sub

    ''' <summary>
    ''' Passes each row's quantity and the confirmed flag to ArticleStock. Text rows, which have no
    ''' article, are skipped, as are articles whose code ArticleStock excludes.
    ''' </summary>
    Friend Shared Sub UpdateStockForRows(ByVal quote As savedDocTes, ByVal confirmed As Boolean)

        For Each row As savedDocRig In quote.savedDocRigs
            If Not row.idArticolo Is Nothing AndAlso Not ArticleStock.IsExcludedCode(row.idArticolo.idArticolo) Then
                ArticleStock.AdjustStockQuantity(row.idArticolo, row.Qta, confirmed, True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A row without an article is carried over as a plain text row using its description. An
    ''' article row goes through ToTmpDoc with Nothing as the third argument, unlike the 1 and -1
    ''' passed for the synthetic articles elsewhere.
    ''' </summary>
    Private Sub AddRowToTemp(ByVal row As savedDocRig)
        If row.idArticolo Is Nothing Then
            DocumentBuilder.AddTextRow(row.descrizione, tempSession)
        Else
            DocumentBuilder.ToTmpDoc(row, tempSession, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Saves only when the status really changes and the quote is neither CONFERMATO nor FATTURATO.
    ''' For example, BOZZA to INVIATO is saved, while CONFERMATO to RIFIUTATO is silently ignored.
    ''' Moving to CONFERMATO also adjusts stock for every article row and stamps dataConferma before
    ''' the save.
    ''' </summary>
    Friend Shared Sub SetDocumentStatus(ByVal quote As savedDocTes, ByVal newStatus As QuoteStatus)
        If quote.statoPreventivo = newStatus Then Exit Sub

        If Not quote.statoPreventivo = QuoteStatus.CONFERMATO AndAlso Not quote.statoPreventivo = QuoteStatus.FATTURATO Then
            quote.statoPreventivo = newStatus

            If newStatus = QuoteStatus.CONFERMATO Then
                UpdateStockForRows(quote, True)
                quote.dataConferma = DateTime.Now
            End If

            quote.Save()
        End If
    End Sub

    ''' <summary>
    ''' Confirms a quote by selling one synthetic article priced at amount. The sale is issued
    ''' through the invoice dialog or through CreateDocument, and then the quote is marked
    ''' confirmed. The quote parameter is ByRef but only read; its matching object is fetched from
    ''' mainSession as source. Each validation failure closes the temp session and the caller's wait
    ''' form, shows a warning, and returns False.
    ''' </summary>
    Friend Function ConfirmQuote(ByRef quote As savedDocTes, ByVal amount As Decimal, ByVal vatId As Guid, ByVal departmentId As Guid, ByVal docType As DocumentBuilder.eTipoDocumento, ByVal paymentType As DocumentBuilder.PaymentType) As Boolean
        OpenTempSession()
        If mainSession Is Nothing Then
            mainSession = New DevExpress.Xpo.Session
        End If

        ' Looks up the placeholder article by a parameterized criteria. It is overwritten below
        ' with this quote's VAT, department, price and description before being copied into the
        ' temp store.
        Dim article As articolo = mainSession.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), New Object() {ResourceStringResolver.GetString(358641354)}))

        Dim vat As codiciIVA = mainSession.GetObjectByKey(Of codiciIVA)(vatId)
        Dim department As Dipartimenti = mainSession.GetObjectByKey(Of Dipartimenti)(departmentId)
        Dim source As savedDocTes = mainSession.GetObjectByKey(Of savedDocTes)(quote.gid)

        ' Customer falls back to the quote's client only when no constructor set it.
        If customer Is Nothing Then
            customer = mainSession.GetObjectByKey(Of cliente)(quote.idCliente.gid)
        End If


        If article Is Nothing Then
            CloseTempSession()
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show(ResourceStringResolver.GetString(358652888), ResourceStringResolver.GetString(358652703), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        If vat Is Nothing Then
            CloseTempSession()
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show(ResourceStringResolver.GetString(358708750), ResourceStringResolver.GetString(358695769), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' A department is required only for SCONTRINO. Other document types accept a missing
        ' department and assign Nothing to the article.
        If department Is Nothing AndAlso docType = DocumentBuilder.eTipoDocumento.SCONTRINO Then
            CloseTempSession()
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show(ResourceStringResolver.GetString(358708827), ResourceStringResolver.GetString(358695540), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        article.idCodiceIVA = vat
        article.idDipartimento = department
        ' The gross price is rounded to 2 decimals away from zero, so 12.345 becomes 12.35. The
        ' net price is derived from the unrounded amount and the VAT percentage by
        ' PriceMath.RemoveVat.
        article.listinoVenditaIvato = Math.Round(amount, 2, MidpointRounding.AwayFromZero)
        article.listinoVendita = PriceMath.RemoveVat(amount, vat.Percentuale)
        article.descrizione = String.Format(ResourceStringResolver.GetString(358708627), quote.numDoc, quote.dataDoc)

        article.descrizioneCassa = ResourceStringResolver.GetString(358708706) & quote.numDoc
        article.sconto = 0
        DocumentBuilder.ToTmpDoc(article, tempSession, 1D)

        ' The invoice path closes the wait form while the modal dialog is shown and reopens it
        ' afterwards, so the caller's wait state is as it found it.
        If docType = DocumentBuilder.eTipoDocumento.FATTURA Then
            Startup.GetMainForm().CloseWaitForm()

            Using dlg As New DataEntryForm3(customer, tempSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, Nothing)
                dlg.SetIsCancelled(True)
                dlg.SetIsDirty(True)

                ' On OK, the invoice the dialog created is fetched by its gid and linked to the
                ' quote through riferimento. It is printed only when the dialog ended in the BOZZA
                ' action.
                If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then


                    Dim newDoc = mainSession.GetObjectByKey(Of docTes)(dlg.GetDocumentGid())
                    newDoc.riferimento = source
                    newDoc.Save()

                    Dim action As DocumentBuilder.DialogAction = dlg.GetCurrentKind()
                    If action = DocumentBuilder.DialogAction.BOZZA Then
                        InvoiceController.PrintInvoice(mainSession, dlg.GetDocumentGid(), String.Empty, False)

                    End If
                End If
            End Using

            Startup.GetMainForm().ShowWaitForm()

        Else
            CreateDocument(docType, paymentType, source)
        End If

        ' Stock, status and dataConferma are updated directly rather than through
        ' SetDocumentStatus. This step runs after either branch, including when the invoice dialog
        ' did not return OK. The status check keeps stock from being moved twice for a quote that
        ' is already confirmed.
        If (source.statoPreventivo <> QuoteStatus.CONFERMATO) Then
            UpdateStockForRows(source, True)
            source.statoPreventivo = QuoteStatus.CONFERMATO
            source.dataConferma = DateTime.Now
            source.Save()
        End If


        CloseTempSession()
        Return True
    End Function


    ''' <summary>
    ''' Converts the quote given to the constructor into an invoice or a receipt. The quote rows are
    ''' copied into the temp store, linked advance documents are added as negative lines, and the
    ''' result is handed to the invoice dialog or to CreateDocument. Every Return inside the Try
    ''' still runs the Finally, so the temp session is closed on each path. Exceptions are reported
    ''' in a dialog and leave the result False.
    ''' </summary>
    Friend Function ConvertToFiscalDocument(ByVal docType As DocumentBuilder.eTipoDocumento, ByVal paymentType As DocumentBuilder.PaymentType) As Boolean
        OpenTempSession()
        If mainSession Is Nothing Then
            mainSession = New DevExpress.Xpo.Session
        End If


        Dim result As Boolean = False

        Try
            ' A sort is added only when none exists, so repeated calls do not stack sort
            ' properties. The reload applies the order before the rows are read. Errors here are
            ' ignored, and the rows are then copied in their existing order.
            If savedDoc.savedDocRigs.Sorting.Count = 0 Then
                savedDoc.savedDocRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
                savedDoc.savedDocRigs.Reload()
            End If
        Catch
        End Try


        Try
            ' Invoices start with a heading text row that contains documentNumber and the quote
            ' date.
            If docType = DocumentBuilder.eTipoDocumento.FATTURA Then
                DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358697230), ResourceStringResolver.GetString(358708703), documentNumber, savedDoc.data), tempSession)
            End If


            'Preventivo
            For Each row In savedDoc.savedDocRigs
                AddRowToTemp(row)
            Next

            'carico gli acconti
            Dim accontiTot As Decimal = 0
            ' Linked documents are split by tipoDoc. The first code, the same resource string
            ' CreateDocument uses as its default document code, and the second code each get a
            ' label and become a negative line. The third code, the one CreateDocument uses for
            ' NON_FISCALE, is only added to accontiTot. Documents with any other code are ignored.
            If savedDoc.docTesCollection.Count > 0 Then
                For Each advanceDoc In savedDoc.docTesCollection
                    Dim advanceKind As String = String.Empty

                    If advanceDoc.tipoDoc = ResourceStringResolver.GetString(358640473) Then
                        advanceKind = ResourceStringResolver.GetString(358680068)
                    ElseIf advanceDoc.tipoDoc = ResourceStringResolver.GetString(358647565) Then
                        advanceKind = ResourceStringResolver.GetString(358708684)
                    ElseIf advanceDoc.tipoDoc = ResourceStringResolver.GetString(358668079) Then
                        accontiTot = accontiTot + advanceDoc.totDocIvato
                    End If

                    If (Not String.IsNullOrWhiteSpace(advanceKind)) Then
                        Dim advanceArticle As articolo = mainSession.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), New Object() {ResourceStringResolver.GetString(358641266)}))
                        ' VAT and department come from the advance document's last row. A document
                        ' with no rows gives index -1, and that lookup throws into the Catch
                        ' below.
                        Dim lastIndex As Integer = advanceDoc.docRigs.Count - 1
                        Dim vat As codiciIVA = mainSession.GetObjectByKey(Of codiciIVA)(advanceDoc.docRigs(lastIndex).idIVA.gid)
                        Dim department As Dipartimenti = mainSession.GetObjectByKey(Of Dipartimenti)(advanceDoc.docRigs(lastIndex).idDipartimento.gid)

                        If customer Is Nothing Then
                            customer = mainSession.GetObjectByKey(Of cliente)(savedDoc.idCliente.gid)
                        End If

                        If advanceArticle Is Nothing Then
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358652888), ResourceStringResolver.GetString(358652703), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                        If vat Is Nothing Then
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358708750), ResourceStringResolver.GetString(358695769), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                        If department Is Nothing AndAlso docType = DocumentBuilder.eTipoDocumento.SCONTRINO Then
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358708827), ResourceStringResolver.GetString(358695540), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If

                        advanceArticle.idCodiceIVA = vat
                        advanceArticle.idDipartimento = department
                        ' The gross value is the advance's total rounded to 2 decimals, for
                        ' example 50.005 becomes 50.01. The net value is derived from that rounded
                        ' figure. The quantity -1 passed to ToTmpDoc makes the line subtract from
                        ' the document.
                        advanceArticle.listinoVenditaIvato = Math.Round(advanceDoc.totDocIvato, 2, MidpointRounding.AwayFromZero)
                        advanceArticle.listinoVendita = PriceMath.RemoveVat(advanceArticle.listinoVenditaIvato, vat.Percentuale)
                        advanceArticle.descrizione = String.Format(ResourceStringResolver.GetString(358708542), advanceDoc.numDoc, advanceDoc.data, advanceKind)
                        advanceArticle.descrizioneCassa = ResourceStringResolver.GetString(358708492)
                        advanceArticle.sconto = 0
                        DocumentBuilder.ToTmpDoc(advanceArticle, tempSession, -1D)
                    End If
                Next
            End If


            If docType = DocumentBuilder.eTipoDocumento.FATTURA Then
                Dim validationMessage As String = String.Empty
                If Not InvoiceController.ValidateClient(customer, validationMessage) Then
                    XtraMessageBox.Show(validationMessage, ResourceStringResolver.GetString(358697282), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                Dim did As Guid
                Using dlg As New DataEntryForm3(customer, tempSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, did)
                    ' The total is handed to the dialog only when the summed documents add up to
                    ' more than zero.
                    If accontiTot > 0 Then
                        dlg.SetTotalAmount(accontiTot)
                    End If

                    dlg.SetIsCancelled(True)
                    dlg.SetIsDirty(True)

                    If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                        ' The quote is marked paid with the invoiced payment type. If saving the
                        ' held object throws, a fresh copy is forced from the database by key and
                        ' the same change is saved on it.
                        Try
                            savedDoc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                            savedDoc.pagato = True
                            savedDoc.Save()
                        Catch
                            Dim reloaded = mainSession.GetObjectByKey(Of savedDocTes)(savedDoc.gid, True)
                            If reloaded IsNot Nothing Then
                                reloaded.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                                reloaded.pagato = True
                                reloaded.Save()
                            End If
                        End Try


                        Dim action As DocumentBuilder.DialogAction = dlg.GetCurrentKind()
                        If action = DocumentBuilder.DialogAction.BOZZA Then
                            InvoiceController.PrintInvoice(mainSession, dlg.GetDocumentGid(), String.Empty, False)
                        End If
                        result = True
                    End If
                End Using

            Else
                ' Any docType other than FATTURA issues a SCONTRINO. Nothing is passed for the
                ' quote, so the receipt gets no riferimento link.
                CreateDocument(DocumentBuilder.eTipoDocumento.SCONTRINO, paymentType, Nothing)
                result = True

            End If

        Catch ex As Exception
            Dim err = New ErrorReporter(ResourceStringResolver.GetString(358697133), ex, ResourceStringResolver.GetString(358697215))
            err.ShowErrorDialog(True)
        Finally
            CloseTempSession()
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Issues a real document from every tmpDoc row in the temp store. The whole total is paid in a
    ''' single payment of the given type. The document is linked to quote when one is given.
    ''' Receipts also get loyalty points, printing and affiliate commission. The temp collection is
    ''' disposed in Finally even when issuing fails.
    ''' </summary>
    Friend Sub CreateDocument(ByVal docType As DocumentBuilder.eTipoDocumento, ByVal paymentType As DocumentBuilder.PaymentType, ByVal quote As savedDocTes)
        Dim ins As docTes
        Dim payments As List(Of CaltevexCom.clsPagamentoScontrino)
        Dim des As DocumentBuilder = New DocumentBuilder(mainSession)
        ' The default document code applies to every type except NON_FISCALE, which uses its own
        ' code.
        Dim docCode As String = ResourceStringResolver.GetString(358640473)
        If (docType = DocumentBuilder.eTipoDocumento.NON_FISCALE) Then
            docCode = ResourceStringResolver.GetString(358668079)
        End If

        Dim allTmpDoc = New XPCollection(Of CaltevexCom.tmp.tmpDoc)(tempSession)
        Try
            ' The criteria parsed from an empty string applies no filter, so the aggregate covers
            ' every tmpDoc row. That total becomes the single payment amount.
            Dim total As Decimal = CDec(tempSession.Evaluate(GetType(CaltevexCom.tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358667916)), CriteriaOperator.Parse(String.Empty)))
            payments = New List(Of CaltevexCom.clsPagamentoScontrino)
            payments.Add(New CaltevexCom.clsPagamentoScontrino(paymentType, total))
            ins = des.IssueDocument(allTmpDoc, paymentType, payments, docCode, customer, Guid.Empty, Guid.Empty, String.Empty, Nothing, True, False, Nothing)


            Dim toSav As savedDocTes
            ' The quote is fetched again from mainSession by gid, so the reference stored in
            ' riferimento belongs to the same session as the new document.
            If Not quote Is Nothing Then
                toSav = mainSession.GetObjectByKey(Of savedDocTes)(quote.gid)

                ins.riferimento = toSav
                ins.Save()
            End If


            Dim loyalty As clsDatiPagamento = Nothing
            ' Loyalty points, printing and affiliate commission apply only to SCONTRINO. Loyalty
            ' is computed only when the loyalty setting is on, and commission is recorded only for
            ' a customer with presentatoDa set.
            If docType = DocumentBuilder.eTipoDocumento.SCONTRINO Then
                If LoyaltyPoints.GetFlagSetting() Then
                    loyalty = ApplyLoyaltyPoints(ins.gid, ins.tipoDoc, ins.dataDoc)
                End If

                CaltevexCom.ctlEmissioneDocumento.PrintDocument(ins, loyalty, payments, paymentType, CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat(), Startup.GetMainForm(), LicenseManager.IsLicensed())

                If AffiliateCommissions.ReadBoolSetting() Then
                    If customer.presentatoDa IsNot Nothing Then
                        AffiliateCommissions.RecordAffiliateCommission(ins)
                    End If

                End If
            End If
        Finally
            allTmpDoc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the loyalty data to print on the receipt, or Nothing when no points apply. Nothing
    ''' is returned when there is no customer, when the customer has no type (a warning is shown
    ''' first), when the customer is not eligible, or when the license check below blocks it.
    ''' </summary>
    Private Function ApplyLoyaltyPoints(ByVal docId As Guid, ByVal docKind As String, ByVal docDate As Date) As clsDatiPagamento
        Dim points As LoyaltyPoints
        Dim referenceDate As Date? = Nothing

        If customer Is Nothing Then Return Nothing

        If customer.idTipoCliente Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358709227), ResourceStringResolver.GetString(358709007), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' Without LICENSE_OK, points stop once more than 10 fidelityPunto records exist: 10
        ' records still allow points, 11 block them.
        If LicenseManager.GetLicenseStatus() <> LicenseManager.LicenseStatus.LICENSE_OK Then
            'Limita presenza di 10 punti tessere
            Using fidCh = New XPCollection(Of fidelityPunto)(mainSession)
                If fidCh.Count > 10 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358709100), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return Nothing
                End If
            End Using

        End If

        points = New LoyaltyPoints(customer.idCliente, customer.idTipoCliente.gid, customer.tessera)
        If points.IsEligible() Then
            Dim fnInsertedFidelity = New clsDatiPagamento()
            ' The previous balance is read before AssignPoints runs, with no reference date. The
            ' balance then stored through AddPoints is the result's current balance after the
            ' assigned points are set, with zero deducted points and zero coupon points.
            fnInsertedFidelity.SetPreviousBalance(LoyaltyPoints.GetCustomerPoints(customer, referenceDate))

            Dim previousPoints = points.AssignPoints(docId)
            fnInsertedFidelity.SetAssignedPoints(previousPoints)
            fnInsertedFidelity.SetDeductedPoints(0)
            fnInsertedFidelity.SetCouponPoints(0)

            'Accumulo punti seguendo regola
            points.AddPoints(docId, fnInsertedFidelity.GetCurrentBalance())

            Return fnInsertedFidelity
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds a delivery note from the quote given to the constructor. The steps are a heading row,
    ''' the quote rows in sorted order, then the delivery-note dialog. Client validation runs before
    ''' any row is added and closes the temp session itself on failure. Any later exception is
    ''' swallowed and gives False, and Finally closes the temp session.
    ''' </summary>
    Friend Function CreateDeliveryNote() As Boolean
        OpenTempSession()

        Dim result = False

        Dim reloaded As savedDocTes
        Dim validationMessage As String = String.Empty
        If Not InvoiceController.ValidateClient(customer, validationMessage) Then
            XtraMessageBox.Show(validationMessage, ResourceStringResolver.GetString(358697003), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CloseTempSession()
            Return False
        End If


        Try
            DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358680113), ResourceStringResolver.GetString(358708703), documentNumber, savedDoc.data), tempSession)
            ' Unlike ConvertToFiscalDocument, the sort property is added on every call before the
            ' reload.
            savedDoc.savedDocRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
            savedDoc.savedDocRigs.Reload()


            For Each row In savedDoc.savedDocRigs
                AddRowToTemp(row)
            Next

            Dim toAdd As Guid
            Using dlg As New DataEntryForm3(customer, tempSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.DeliveryNote, toAdd)
                dlg.SetIsCancelled(True)
                dlg.SetIsDirty(True)

                If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                    ' Same paid-marking step as ConvertToFiscalDocument: on a failed save, a fresh
                    ' copy is reloaded by key and the same change is saved on it.
                    Try
                        savedDoc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                        savedDoc.pagato = True
                        savedDoc.Save()
                    Catch
                        reloaded = mainSession.GetObjectByKey(Of savedDocTes)(savedDoc.gid, True)
                        If reloaded IsNot Nothing Then
                            reloaded.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                            reloaded.pagato = True
                            reloaded.Save()
                        End If
                    End Try


                    Dim action As DocumentBuilder.DialogAction = dlg.GetCurrentKind()
                    ' Printing uses SavedDocumentService, not InvoiceController, and only for the
                    ' BOZZA action.
                    If action = DocumentBuilder.DialogAction.BOZZA Then
                        SavedDocumentService.PrintSavedDocument(mainSession, dlg.GetDocumentGid(), String.Empty, False)
                    End If
                    result = True
                End If
            End Using

        Catch
        Finally
            CloseTempSession()
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Reads the shared document counter through a short-lived session on the default data layer.
    ''' SetNextDocumentNumber uses the same two key strings and Guid.Empty, so a value written there
    ''' is read back here.
    ''' </summary>
    Friend Shared Function GetNextDocumentNumber() As Integer
        Dim value As Integer

        Using ses = New DevExpress.Xpo.Session
            Using counter As New SequenceCounter(ses.DataLayer, ResourceStringResolver.GetString(358667467), ResourceStringResolver.GetString(358667313), Guid.Empty)
                value = counter.GetValue(False)
            End Using
        End Using

        Return value
    End Function

    ''' <summary>
    ''' The counter is saved explicitly before the session is disposed.
    ''' </summary>
    Friend Shared Sub SetNextDocumentNumber(ByVal value As Integer)

        Using ses = New DevExpress.Xpo.Session
            Using counter As New SequenceCounter(ses.DataLayer, ResourceStringResolver.GetString(358667467), ResourceStringResolver.GetString(358667313), Guid.Empty)
                counter.SetValue(value)
                counter.Save()
            End Using
        End Using
    End Sub


#Region "Stampante scontrini"
    ''' <summary>
    ''' Reads the receipt-printer name from a named settings key and section, with String.Empty as
    ''' the fallback. PrintQuote uses it when the stored-printer option is off.
    ''' </summary>
    Friend Shared Function GetPrinterSetting() As String
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()

        Dim printerName As String = String.Empty
        printerName = settings.getValue(ResourceStringResolver.GetString(358708582), printerName, ResourceStringResolver.GetString(358640926))

        settings = Nothing

        Return printerName
    End Function

    ''' <summary>
    ''' Writes to the same key and section that GetPrinterSetting reads.
    ''' </summary>
    Friend Shared Sub SetPrinterSetting(ByVal value As String)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ResourceStringResolver.GetString(358708582), value, ResourceStringResolver.GetString(358640926))
    End Sub
#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' Set by Dispose2 and not read anywhere in this class.
    ''' </summary>
    Private disposedValue As Boolean
    ' Per rilevare chiamate ridondanti

    ' IDisposable
    Protected Sub Dispose2(ByVal disposing As Boolean)
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Calls Dispose2 with True and then suppresses finalization for this instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose2(True)

        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
