' Prints, previews, exports to PDF and emails invoices stored as persisted document objects, and
' keeps the settings and sequence-counter accessors used around invoicing. PrintInvoice and
' ExportInvoicePdf set up the report the same way: bind the document, load a layout from the given
' path or a fallback path, then find the subreport in the report footer or page footer and bind it
' to the document's docRigs. EmailInvoice and ExportInvoicesZip call ExportInvoicePdf to write
' files in the AppPaths.GetLogFilePath folder, pass them to a compose dialog, and delete them
' after the dialog. EditSavedInvoice rebuilds a saved document in an in-memory session, which
' CreateTempSession must create first and CloseTempSession must release afterwards.
Imports System.IO
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Most members are Shared and need no instance. EditSavedInvoice, the temporary session fields and
''' the plain get/set values belong to an instance, so each caller of EditSavedInvoice gets its own
''' in-memory database.
''' </summary>
Public NotInheritable Class InvoiceController

    ' I dati che andranno in stampa
    Private creationDate As Date
    Private defaultPrinter As String
    Private total As Decimal
    Private referenceId As Guid
    Private amount As Double
    Private reference As String
    ''' <summary>
    ''' Shared by all instances. SetPrintCopies converts it with CShort, so any value above 32767
    ''' throws an overflow error there.
    ''' </summary>
    Private Shared copyCount As Integer
    Private notes As String
    Private code As String
    Private number As Integer
    Private payment As CALTEVEX.COM.dati.pagamento
    Private dueDate As Date
    ''' <summary>
    ''' Both fields are created by CreateTempSession and released by CloseTempSession. Outside an
    ''' EditSavedInvoice call they are Nothing.
    ''' </summary>
    Private tempDataLayer As Global.DevExpress.Xpo.IDataLayer = Nothing
    Private tempSession As Global.DevExpress.Xpo.Session = Nothing
    Private selectedId As Guid


    ''' <summary>
    ''' The session is passed ByRef but never reassigned. With preview False the report goes to the
    ''' stored printer once per stored copy; with preview True it opens the ribbon preview instead.
    ''' </summary>
    Friend Shared Sub PrintInvoice(ByRef session As Global.DevExpress.Xpo.Session, ByVal invoiceId As Guid, ByVal layoutPath As String, ByVal preview As Boolean)
        Dim report As rptFattura
        Dim subreport As XRSubreport
        Dim printTool As ReportPrintTool

        ' GetObjectByKey returns Nothing when no object has this key. The report then has no data
        ' source, and the docRigs binding below throws inside the Try, which shows the error
        ' dialog.
        Dim invoice As docTes = session.GetObjectByKey(Of docTes)(invoiceId)

        report = New rptFattura
        Using report

            report.DataSource = invoice
            report.ShowPrintMarginsWarning = False

            ' Layout precedence: first the caller's path if it is non-blank and exists, then the
            ' resolved FATTURA fallback path if that file exists. If neither exists, the report
            ' keeps its built-in layout.
            If Not String.IsNullOrWhiteSpace(layoutPath) AndAlso File.Exists(layoutPath) Then
                report.LoadLayout(layoutPath)
            Else
                If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358674555), AppPaths.DocumentKind.FATTURA)) Then
                    report.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358674555), AppPaths.DocumentKind.FATTURA))
                End If
            End If

            ' FindControl with True also searches nested controls. The report footer is searched
            ' first and the page footer second. If neither holds the control, subreport stays
            ' Nothing and the cast below fails inside the Try.
            subreport = CType(report.Bands(BandKind.ReportFooter).FindControl(ResourceStringResolver.GetString(358674513), True), XRSubreport)
            If subreport Is Nothing Then
                subreport = CType(report.Bands(BandKind.PageFooter).FindControl(ResourceStringResolver.GetString(358674513), True), XRSubreport)
            End If

            Try
                ' CType on a Nothing ReportSource gives Nothing, so setting DataSource then
                ' throws. Any failure here is reported but does not stop printing.
                CType(subreport.ReportSource, XtraReportBase).DataSource = invoice.docRigs
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358674501), ex, ResourceStringResolver.GetString(358678435))
                reporter.ShowErrorDialog(True)
            End Try

            printTool = New ReportPrintTool(report)


            ' This Using sits inside the report's Using, so the print tool is disposed before the
            ' report it wraps.
            Using printTool
                If preview = False Then
                    ' Invia la stampa alla stampante selezionata
                    Dim copies As Integer = 1
                    ' LoadCopyCount reads the settings again on each call. Stored values of 1 or
                    ' less print once; a stored 3 makes the loop run for i = 0 to 2, sending three
                    ' separate print jobs.
                    If LoadCopyCount() > 1 Then
                        copies = LoadCopyCount()
                    End If
                    For i = 0 To copies - 1
                        printTool.Print(LoadStoredPrinter())
                    Next


                Else
                    ' The preview path ignores both the stored copy count and the stored printer.
                    printTool.ShowRibbonPreviewDialog()
                End If
            End Using

        End Using


        Return

    End Sub


    ''' <summary>
    ''' Returns the PDF path on success and String.Empty when binding the subreport fails. When any
    ''' other exception is caught, the function ends with no Return and so gives Nothing.
    ''' EmailInvoice tests only for Nothing, while ExportInvoicesZip skips both kinds of failure.
    ''' </summary>
    Private Shared Function ExportInvoicePdf(ByVal invoice As docTes, ByVal layoutPath As String) As String
        ' BuildInvoicePath creates the folder if needed, so the folder exists before ExportToPdf
        ' writes the file.
        Dim pdfPath As String = BuildInvoicePath(invoice)
        ' Reloads the document by its gid through a parsed criteria in the invoice's own session.
        ' If the collection is empty, invoices(0) throws and the outer Catch makes the function
        ' return Nothing.
        Using invoices As New XPCollection(Of docTes)(invoice.Session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), invoice.gid))
            Try
                Using report As New rptFattura() With {.DataSource = invoices(0)}
                    report.ShowPrintMarginsWarning = False
                    ' The margins warning is turned off both on the report and on its printing
                    ' system, so exporting does not stop to show it.
                    report.PrintingSystem.ShowMarginsWarning = False
                    If Not String.IsNullOrWhiteSpace(layoutPath) AndAlso File.Exists(layoutPath) Then
                        report.LoadLayout(layoutPath)
                    Else
                        If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358674555), AppPaths.DocumentKind.FATTURA)) Then
                            report.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358674555), AppPaths.DocumentKind.FATTURA))
                        End If
                    End If

                    Dim subreport As XRSubreport = CType(report.Bands(BandKind.ReportFooter).FindControl(ResourceStringResolver.GetString(358674513), True), XRSubreport)

                    If subreport Is Nothing Then
                        subreport = CType(report.Bands(BandKind.PageFooter).FindControl(ResourceStringResolver.GetString(358674513), True), XRSubreport)
                    End If

                    Try
                        CType(subreport.ReportSource, XtraReportBase).DataSource = invoices(0).docRigs
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358674501), ex, ResourceStringResolver.GetString(358678435))
                        reporter.ShowErrorDialog(True)
                        ' Returning from here disposes the report and the collection through their
                        ' Using blocks.
                        Return String.Empty
                    End Try

                    report.ExportToPdf(pdfPath)
                    Return pdfPath
                End Using


            Catch exportError As Exception
                ' errore
            End Try
        End Using

    End Function

    ''' <summary>
    ''' Steps in order: pick a recipient, export the PDF under the wait form, show the compose form,
    ''' then on OK build and send the message. The PDF is deleted after a successful send, a cancel,
    ''' or a missing mailer. After a failed send it is kept.
    ''' </summary>
    Public Shared Sub EmailInvoice(ByVal invoice As docTes, ByVal layoutPath As String)
        Dim invoiceGid = invoice.gid

        Dim customer As cliente = invoice.idCliente
        Dim recipient As String = String.Empty
        ' Reading the customer's email is wrapped in a Try, so any exception there just leaves
        ' recipient empty.
        If customer IsNot Nothing Then
            Try
                If Not String.IsNullOrWhiteSpace(customer.email) Then
                    recipient = customer.email
                End If
            Catch
                ' Tanto per fare qualcosa
            End Try
        End If

        If String.IsNullOrWhiteSpace(recipient) Then
            ' Falls back to the billing-data email only when there is exactly one entry. Zero or
            ' several entries leave the recipient blank.
            If invoice.datiFatt.Count = 1 Then
                ' Puo' capitare che il cliente non abbia una email ma vi sia una mail di 
                ' fatturazione unica, nel caso proponiamo quella
                recipient = invoice.datiFatt(0).email
            End If
        End If

        Dim recipientAddress As System.Net.Mail.MailAddress = Nothing
        ' The MailAddress constructor throws for a null, empty or malformed address.
        ' recipientAddress is then Nothing and the To field is not prefilled.
        Try
            recipientAddress = New System.Net.Mail.MailAddress(recipient)
        Catch ex As Exception
            recipientAddress = Nothing
        End Try

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358658120))
        Dim pdfPath As String = ExportInvoicePdf(invoice, layoutPath)
        ' Only the Nothing result gets this dialog. A String.Empty result has already shown its
        ' own dialog in ExportInvoicePdf. Either way the compose form still opens.
        If pdfPath Is Nothing Then
            Dim exportReporter As New ErrorReporter(ResourceStringResolver.GetString(358674501), Nothing, ResourceStringResolver.GetString(358678435))
            exportReporter.ShowErrorDialog(True)
        End If

        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358662046))
        Using composeForm As New EmailComposeForm
            composeForm.SetAttachmentPath(pdfPath)
            If recipientAddress IsNot Nothing Then
                composeForm.SetRecipientAddress(recipientAddress.Address.ToString)
            End If
            ' The subject defaults to the PDF file name without its extension, so a path ending in
            ' X.pdf gives the subject X.
            composeForm.SetSubject(System.IO.Path.GetFileNameWithoutExtension(pdfPath))

            ' The wait form is closed before the modal compose dialog opens, so it does not cover
            ' the dialog.
            Startup.GetMainForm().CloseWaitForm()
            If composeForm.ShowDialog(Startup.GetMainForm()) = System.Windows.Forms.DialogResult.OK Then

                ' Invio della mail con chilkat
                Using mailer As Chilkat.MailMan = MailSettings.CreateMailer()
                    ' When no mailer is returned, the exported PDF is removed and nothing is sent.
                    If mailer Is Nothing Then
                        DeleteFileQuietly(pdfPath)
                        Return
                    End If
                    Using email = New Chilkat.Email()
                        Dim abilitaAnteprimaPdfMail As Boolean = False
                        Dim status As LicenseStatus

                        ' A throwing GetStatus sets the flag to True, but the If chain below still
                        ' sets the flag again from IsStateAllowed and IsClockExpired. The result
                        ' is True when the status is not allowed, or when it is allowed but
                        ' IsClockExpired is True. If that chain itself throws, the outer Catch
                        ' keeps the earlier value.
                        Try
                            Try
                                status = LicenseService.GetStatus(20UI, 14UI, True, False)
                            Catch
                                status = LicenseStatus.Unverified
                                abilitaAnteprimaPdfMail = True
                            End Try

                            If AppPaths.IsStateAllowed(status) Then
                                If AppPaths.IsClockExpired() = True Then
                                    abilitaAnteprimaPdfMail = True
                                Else
                                    abilitaAnteprimaPdfMail = False
                                End If
                            Else
                                abilitaAnteprimaPdfMail = True
                            End If
                        Catch
                        End Try

                        Dim editorDocument As DevExpress.XtraRichEdit.API.Native.Document
                        Try
                            ' When the flag is set, a one-cell table with all borders removed is
                            ' appended to the body and filled with the HTML resource text.
                            ' BeginUpdate and EndUpdate group these edits. Any error is swallowed,
                            ' so the mail is still sent without the notice.
                            If abilitaAnteprimaPdfMail = True Then
                                editorDocument = composeForm.GetBodyEditor().Document
                                editorDocument.BeginUpdate()
                                editorDocument.AppendParagraph()
                                Dim noticeTable As Table = editorDocument.Tables.Add(editorDocument.Range.End, 1, 1, AutoFitBehaviorType.AutoFitToWindow)
                                editorDocument.InsertHtmlText(noticeTable(0, 0).Range.Start, ResourceStringResolver.GetString(358662128))
                                noticeTable.ForEachCell(Sub(cell As TableCell, rowIndex As Integer, cellIndex As Integer)
                                                            cell.Borders.Left.LineStyle = TableBorderLineStyle.None
                                                            cell.Borders.Top.LineStyle = TableBorderLineStyle.None
                                                            cell.Borders.Right.LineStyle = TableBorderLineStyle.None
                                                            cell.Borders.Bottom.LineStyle = TableBorderLineStyle.None
                                                        End Sub)
                                editorDocument.EndUpdate()
                            End If
                        Catch
                            ' Nel caso di errore mi va bene non avere nessuna attachment
                        End Try

                        ' The wait form is opened again here because it was closed before the
                        ' compose dialog was shown.
                        Startup.GetMainForm().ShowWaitForm()
                        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358661969))

                        ' The message body is built from the editor before the subject, sender,
                        ' recipients and attachments are set on the same email object.
                        Dim builder As New RichEditEmailBuilder(composeForm.GetBodyEditor(), email)
                        builder.BuildMessage()
                        email.Subject = composeForm.GetSubjectEditor().Text

                        Try
                            ' The sender name and address come from the document's company. If
                            ' reading them fails, the error is shown and sending still goes ahead
                            ' without them.
                            email.FromName = CType(invoice.idAzienda, BASE_ALL_DESC).descrizione

                            email.FromAddress = invoice.idAzienda.email
                        Catch ex As Exception
                            ' Se lavorando dal portale succede un errore se non c'e un email
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661810), ex, ResourceStringResolver.GetString(358661767))
                            reporter.ShowErrorDialog(True)
                        End Try
                        ' Recipients come only from the token editors, not from recipientAddress.
                        ' Each address is added with an empty display name.
                        For Each token As TokenEditToken In composeForm.GetToTokenEdit().GetTokenList
                            email.AddTo(String.Empty, token.Value.ToString)
                        Next
                        For Each token As TokenEditToken In composeForm.GetCcTokenEdit().GetTokenList
                            email.AddCC(String.Empty, token.Value.ToString)
                        Next
                        For Each token As TokenEditToken In composeForm.GetBccTokenEdit().GetTokenList
                            email.AddBcc(String.Empty, token.Value.ToString)
                        Next

                        For Each token As TokenEditToken In composeForm.GetAttachmentsTokenEdit().GetTokenList
                            Dim attachResult As String = email.AddFileAttachment(token.Value.ToString)

                            ' A Nothing result from AddFileAttachment means that attachment
                            ' failed. The message shows the mailer's LastErrorText, and the loop
                            ' continues with the rest, so the mail can still be sent without the
                            ' failed file.
                            If attachResult Is Nothing Then
                                Dim message As String = String.Format(ResourceStringResolver.GetString(358661693), ResourceStringResolver.GetString(358635765), email.LastErrorText)

                                XtraMessageBox.Show(message, ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End If
                        Next

                        email.ReturnReceipt = composeForm.GetReturnReceipt()
                        If composeForm.GetDeliveryNotification() Then
                            ' A delivery notification option is set on the mailer only when the
                            ' form asks for one. Otherwise the mailer's current setting is left as
                            ' it is.
                            mailer.DsnNotify = ResourceStringResolver.GetString(358661748)
                        End If

                        ' sent starts as False. If SendEmail throws, the exception dialog appears
                        ' and then the send-failure dialog below also appears, and the method
                        ' returns with the PDF kept.
                        Dim sent As Boolean

                        ' Mostriamo l'errore di invio mail
                        Try
                            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358661736))
                            sent = mailer.SendEmail(email)
                        Catch ex As Exception

                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358631374), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(True)
                        Finally
                            ' The Finally closes the wait form whether or not sending threw, so it
                            ' never stays open behind the dialogs that follow.
                            Startup.GetMainForm().CloseWaitForm()
                        End Try

                        If sent = False Then
                            Dim sendReporter As New ErrorReporter(ResourceStringResolver.GetString(358661711), Nothing, ResourceStringResolver.GetString(358634157))
                            sendReporter.SetDetails(mailer.LastErrorText)
                            sendReporter.ShowErrorDialog(True)
                            Return
                        End If
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358661506), ResourceStringResolver.GetString(358661615), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Try
                            ' The PDF is deleted only after a successful send. A failure to delete
                            ' it is ignored.
                            File.Delete(pdfPath)
                        Catch

                        End Try

                    End Using
                End Using
            Else
                ' Cancelling the compose form discards the exported PDF.
                DeleteFileQuietly(pdfPath)

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Only sets captions on the wait form without opening it, and closes and reopens it around the
    ''' warning box. Every PDF that was written successfully goes into a single zip, which is
    ''' offered in a compose dialog. The PDFs and the zip are deleted only if that dialog returns
    ''' True.
    ''' </summary>
    Public Shared Sub ExportInvoicesZip(ByVal invoices As XPCollection(Of docTes), ByVal layoutPath As String)
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358658120))

        Dim pdfFiles As New List(Of String)

        Dim index As Integer = 1

        Dim documentCount As Integer = invoices.Count

        For Each invoice As docTes In invoices

            ' Shows progress as position and total: the third of ten documents shows 3 and 10.
            Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358678489), index, documentCount))

            Dim pdfPath As String = ExportInvoicePdf(invoice, layoutPath)
            ' Skips both failure results of ExportInvoicePdf, Nothing and String.Empty, so
            ' pdfFiles holds only files that were written.
            If Not String.IsNullOrWhiteSpace(pdfPath) Then
                pdfFiles.Add(pdfPath)
            End If

            index = index + 1

        Next

        ' For example, with 8 files out of 10 the warning reports 8 and 10, and the zip is still
        ' built from the 8. The wait form is closed around the message box so the box is not
        ' hidden.
        If pdfFiles.Count <> invoices.Count Then

            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358678328), pdfFiles.Count, invoices.Count), ResourceStringResolver.GetString(358678337), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Startup.GetMainForm().ShowWaitForm()

        End If

        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358678191))

        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358678154))

        ' The zip has a fixed name in the same folder as the PDFs. Any earlier zip is deleted
        ' first, and an error there, such as a locked file, is not caught.
        Dim zipPath As String = Path.Combine(AppPaths.GetLogFilePath(), ResourceStringResolver.GetString(358678251))
        If File.Exists(zipPath) Then
            File.Delete(zipPath)
        End If

        Using zip As New DevExpress.Compression.ZipArchive
            ' AddFiles places every PDF under the folder name from the resource string inside the
            ' archive.
            zip.AddFiles(pdfFiles, ResourceStringResolver.GetString(358678233))
            zip.Save(zipPath)
        End Using

        ' When the dialog does not return True, the PDFs and the zip stay on disk. The next run
        ' deletes and rebuilds the zip.
        If MailDialogHelper2.ShowComposeWithFile(String.Empty, zipPath) Then
            For Each pdfFile In pdfFiles
                Try
                    IO.File.Delete(pdfFile)
                Catch

                End Try
            Next
            Try
                IO.File.Delete(zipPath)
            Catch

            End Try
        End If


    End Sub

    ''' <summary>
    ''' Deletes the file and ignores every exception, including one for a Nothing path. File.Delete
    ''' does not throw when the file does not exist.
    ''' </summary>
    Private Shared Sub DeleteFileQuietly(ByVal filePath As String)
        Try
            IO.File.Delete(filePath)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The file name comes from the document number and creation date only. Two documents with the
    ''' same number and date map to the same path, so the later export replaces the earlier file.
    ''' </summary>
    Friend Shared Function BuildInvoicePath(ByVal invoice As docTes) As String

        Dim folder As String = AppPaths.GetLogFilePath()
        If Not Directory.Exists(folder) Then
            Directory.CreateDirectory(folder)
        End If

        Return Path.Combine(folder, String.Format(ResourceStringResolver.GetString(358678209), invoice.numDoc, invoice.dataCreazione))

    End Function

    ''' <summary>
    ''' Returns False and sets message when client is Nothing or its idCliente is below 100; for
    ''' example 99 fails and 100 passes. On success message is left unchanged.
    ''' </summary>
    Friend Shared Function ValidateClient(ByVal client As cliente, ByRef message As String) As Boolean
        Dim result As Boolean = False

        If client Is Nothing Then

            message = ResourceStringResolver.GetString(358678039)

            Return result
        End If

        If client.idCliente < 100 Then

            message = ResourceStringResolver.GetString(358678132)

            Return result
        End If


        Return True
    End Function


    ''' <summary>
    ''' Stops with an information box unless HasFeature2 is True. Otherwise it copies a saved
    ''' document into the temporary session: a text header row, then each saved row in ascending
    ''' sort order. The copy is shown in DataEntryForm3. On OK the saved record is deleted, and it
    ''' is printed when the form's current action is Print.
    ''' </summary>
    Friend Sub EditSavedInvoice(ByRef savedId As Guid, ByRef owner As Form)

        ' Conversione dei documenti salvati
        If LicenseManager.HasFeature2() = False Then
            Global.DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358678099), ResourceStringResolver.GetString(358677910), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Return
        End If

        ' This call sits before the Try, so the Finally cleanup runs only once the session exists.
        ' From here on, every path, including the early Return when the saved record is missing,
        ' reaches CloseTempSession.
        CreateTempSession()

        Try
        ' A Session built without a data layer uses XPO's default data layer, separate from the
        ' in-memory one in tempSession.
        Using session As DevExpress.Xpo.Session = New DevExpress.Xpo.Session()

            Dim saved As savedDocTes = session.GetObjectByKey(Of savedDocTes)(savedId)
            If saved Is Nothing Then
                Dim missingReporter As New ErrorReporter(ResourceStringResolver.GetString(358677770), Nothing, ResourceStringResolver.GetString(358634157))
                missingReporter.ShowErrorDialog(True)
                Return
            End If
            DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358678008), saved.numDoc, saved.data), tempSession)

            saved.savedDocRigs.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' Reload fetches the rows again so they come back in the newly added sort order before
            ' they are copied.
            saved.savedDocRigs.Reload()

            For Each savedRow As savedDocRig In saved.savedDocRigs

                DocumentBuilder.ToTmpDoc(savedRow, tempSession, Nothing)

            Next

            Dim points As Integer = 0
            ' Points are looked up only when the loyalty flag is set. Otherwise the form gets 0.
            If LoyaltyPoints.GetFlagSetting() Then

                points = LoyaltyPoints.GetCustomerPoints(saved.idCliente, Nothing)
            End If

            Using entryForm As DataEntryForm3 = New DataEntryForm3(saved.idCliente, tempSession, New List(Of DocumentEntry), points, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, Nothing)

                ' Both form flags are reset before the dialog opens, so the form starts as not
                ' cancelled and not dirty.
                entryForm.SetIsCancelled(False)
                entryForm.SetIsDirty(False)

                If entryForm.ShowDialog(owner) = DialogResult.OK Then

                    If saved IsNot Nothing Then
                        Try
                            ' Ora elimino il salvato
                            saved.Delete()
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358677967) & saved.numDoc, ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(True)
                        End Try
                    Else
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358677770), Nothing, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End If

                    Dim action As DocumentBuilder.DialogAction = entryForm.GetCurrentKind()


                    If action = DocumentBuilder.DialogAction.Print Then
                        ' Prints using the same session and the gid returned by the form. The
                        ' empty layout path makes PrintInvoice use its fallback layout.
                        PrintInvoice(session, entryForm.GetDocumentGid(), String.Empty, False)
                    End If

                End If

            End Using
        End Using
        Finally
            CloseTempSession()
        End Try


    End Sub

    ''' <summary>
    ''' Builds a new in-memory data layer and creates its schema from the assembly that holds the
    ''' temporary document types, using a short-lived session. Only after that does it dispose any
    ''' previous session and layer and connect a new tempSession to the fresh layer. Repeated calls
    ''' therefore replace the old resources instead of leaving them open.
    ''' </summary>
    Private Sub CreateTempSession()

        ' DataBase temporaneo in-memory
        Dim oldDataLayer As Global.DevExpress.Xpo.IDataLayer = tempDataLayer
        tempDataLayer = New SimpleDataLayer(New InMemoryDataStore)


        Using session As New DevExpress.Xpo.Session(tempDataLayer)


            session.UpdateSchema(GetType(CaltevexCom.tmp.tmpDoc).Assembly)
            session.CreateObjectTypeRecords()

            If tempSession IsNot Nothing Then
                ' se già esisteva elimino la vecchia
                tempSession.Dispose()
                tempSession = Nothing
            End If
            If oldDataLayer IsNot Nothing Then
                oldDataLayer.Dispose()
            End If
            ' Ricreo la sessione
            tempSession = New DevExpress.Xpo.Session(tempDataLayer)

            tempSession.Connect()

        End Using

    End Sub

    ''' <summary>
    ''' Needs both tempSession and tempDataLayer to be non-Nothing. Calling this twice in a row
    ''' throws a NullReferenceException on the second call.
    ''' </summary>
    Private Sub CloseTempSession()
        ' Questo chiude la connessione e libera risorse
        tempSession.Disconnect()
        tempSession.Dispose()
        tempSession = Nothing

        ' Idem per il DataLayer
        tempDataLayer.Dispose()
        tempDataLayer = Nothing

    End Sub

    ''' <summary>
    ''' The signature matches a print-document event handler. The handler copies the shared
    ''' copyCount into the printer settings.
    ''' </summary>
    Private Shared Sub SetPrintCopies(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = CShort(copyCount)
    End Sub


    ''' <summary>
    ''' These are plain get/set pairs with no validation. The values live only in this instance.
    ''' </summary>
    Public Function GetNotes() As String
        Return notes
    End Function

    Public Sub SetNotes(ByVal value As String)
        notes = value
    End Sub

    Public Function GetDueDate() As Date
        Return dueDate
    End Function

    Public Sub SetDueDate(ByVal value As Date)
        dueDate = value
    End Sub

    Public Function GetPayment() As pagamento
        Return payment
    End Function

    Public Sub SetPayment(ByVal value As pagamento)
        payment = value
    End Sub

    Public Function GetAmount() As Double
        Return amount
    End Function

    Public Sub SetAmount(ByVal value As Double)
        amount = value
    End Sub

    Public Function GetNumber() As Integer
        Return number
    End Function

    Public Sub SetNumber(ByVal value As Integer)
        number = value
    End Sub

    Public Function GetCode() As String
        Return code
    End Function

    Public Sub SetCode(ByVal value As String)
        code = value
    End Sub

    Public Function GetReference() As String
        Return reference
    End Function

    Public Sub SetReference(ByVal value As String)
        reference = value
    End Sub

    Public Function GetReferenceId() As Guid
        Return referenceId
    End Function

    Public Sub SetReferenceId(ByVal value As Guid)
        referenceId = value
    End Sub

    Public Function GetTotal() As Decimal
        Return total
    End Function

    Public Sub SetTotal(ByVal value As Decimal)
        total = value
    End Sub

    Public Function GetDefaultPrinter() As String
        Return defaultPrinter
    End Function

    Public Sub SetDefaultPrinter(ByVal value As String)
        defaultPrinter = value
    End Sub

    Public Function GetCreationDate() As Date
        Return creationDate
    End Function

    Public Sub SetCreationDate(ByVal value As Date)
        creationDate = value
    End Sub


    ''' <summary>
    ''' Passes 1 as the default value to getValue. SaveCopyCount stores the number as a string,
    ''' using the same key and section.
    ''' </summary>
    Friend Shared Function LoadCopyCount() As Integer
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        Dim result As Integer = 1
        result = settings.getValue(ResourceStringResolver.GetString(358677851), result, ResourceStringResolver.GetString(358640926))
        settings = Nothing
        Return result
    End Function

    Friend Shared Sub SaveCopyCount(value As Integer)
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ResourceStringResolver.GetString(358677851), CStr(value), ResourceStringResolver.GetString(358640926))
    End Sub

    ''' <summary>
    ''' Each call opens its own default Session and counter. Load and Save here use one pair of
    ''' counter keys; LoadLastNumber and SaveLastNumber use a different pair.
    ''' </summary>
    Friend Shared Function LoadNextNumber() As Integer
        Using session As New DevExpress.Xpo.Session
            Using counter As New SequenceCounter(session.DataLayer, ResourceStringResolver.GetString(358667833), ResourceStringResolver.GetString(358667823), Guid.Empty)
                Return counter.GetValue(False)
            End Using
        End Using
    End Function
    Friend Shared Sub SaveNextNumber(value As Integer)
        Using session As New DevExpress.Xpo.Session
            Using counter As New SequenceCounter(session.DataLayer, ResourceStringResolver.GetString(358667833), ResourceStringResolver.GetString(358667823), Guid.Empty)
                counter.SetValue(value)
                counter.Save()

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The empty string is passed to getValue as the default. SaveStoredPrinter writes to the same
    ''' key and section.
    ''' </summary>
    Friend Shared Function LoadStoredPrinter() As String
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        Dim result As String = String.Empty
        result = settings.getValue(ResourceStringResolver.GetString(358677681), result, ResourceStringResolver.GetString(358640926))
        settings = Nothing
        Return result
    End Function


    Friend Shared Sub SaveStoredPrinter(value As String)
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ResourceStringResolver.GetString(358677681), value, ResourceStringResolver.GetString(358640926))
    End Sub


    ''' <summary>
    ''' Reads the GUID through ValueStore with Guid.Empty as the default. LoadOtherGuid does the
    ''' same under a different key.
    ''' </summary>
    Friend Shared Function LoadStoredGuid() As Guid
        Dim key As String = ResourceStringResolver.GetString(358677675)
        Dim value As Guid = Guid.Empty
        Return ValueStore.LoadGuid(key, value)
    End Function

    Friend Shared Sub SaveStoredGuid(value As Guid)
        ValueStore.SaveGuid(ResourceStringResolver.GetString(358677675), value)
    End Sub


    Friend Shared Function LoadOtherGuid() As Guid
        Dim key As String = ResourceStringResolver.GetString(358677636)
        Dim value As Guid = Guid.Empty
        Return ValueStore.LoadGuid(key, value)
    End Function


    Friend Shared Sub SaveOtherGuid(value As Guid)
        ValueStore.SaveGuid(ResourceStringResolver.GetString(358677636), value)
    End Sub


    Friend Function GetSelectedId() As Guid
        Return selectedId
    End Function


    Friend Sub SetSelectedId(value As Guid)
        selectedId = value
    End Sub


    ''' <summary>
    ''' Passes False as the default for this flag. IsElectronicInvoice reads it.
    ''' </summary>
    Public Shared Function LoadElectronicInvoicing() As Boolean
        Dim key As String = ResourceStringResolver.GetString(358677744)
        Dim value As Boolean = False
        Return ValueStore.LoadBool(key, value)
    End Function

    Public Shared Sub SaveElectronicInvoicing(value As Boolean)
        ValueStore.SaveBool(ResourceStringResolver.GetString(358677744), value)
    End Sub

    Friend Shared Function LoadLastNumber() As Integer
        Using session As New DevExpress.Xpo.Session
            Using counter As New SequenceCounter(session.DataLayer, ResourceStringResolver.GetString(358661245), ResourceStringResolver.GetString(358661219), Guid.Empty)
                Return counter.GetValue(False)
            End Using
        End Using
    End Function

    Friend Shared Sub SaveLastNumber(value As Integer)
        Using session As New DevExpress.Xpo.Session
            Using counter As New SequenceCounter(session.DataLayer, ResourceStringResolver.GetString(358661245), ResourceStringResolver.GetString(358661219), Guid.Empty)
                counter.SetValue(value)
                counter.Save()

            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Using the stored printer defaults to True when the setting is absent.
    ''' </summary>
    Friend Shared Function LoadUseStoredPrinter() As Boolean
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        Dim result As Boolean = True
        result = settings.getValue(ResourceStringResolver.GetString(358677742), result, ResourceStringResolver.GetString(358640926))
        settings = Nothing
        Return result
    End Function


    ''' <summary>
    ''' CStr turns the Boolean into the text True or False before it is stored.
    ''' </summary>
    Friend Shared Sub SaveUseStoredPrinter(value As Boolean)
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ResourceStringResolver.GetString(358677742), CStr(value), ResourceStringResolver.GetString(358640926))
    End Sub

    Public Shared Function IsElectronicInvoice(series As fattureSerie) As Boolean
        ' And does not short-circuit, so LoadElectronicInvoicing runs on every call. With no
        ' series, the result is the global flag. With a series, the result is the series' own
        ' fatturaElettronica value whatever the global flag says.
        If LoadElectronicInvoicing() And series Is Nothing Then
            Return True
        End If
        Return series IsNot Nothing AndAlso series.fatturaElettronica
    End Function

End Class
