' Prints, previews, exports to PDF or XML, e-mails and deletes saved documents (savedDocTes),
' using the rptDDT report for all output. PrintSavedDocument and ExportDocumentToPdf pick the
' layout the same way: the given path if it exists, otherwise a resolved default path, otherwise
' the report's built-in design. SendDocumentByEmail takes its target path from BuildDocumentPath,
' fills it through ExportDocumentToPdf, and passes the file to EmailComposeForm before sending it
' through a Chilkat MailMan. The print copy count is stored in a shared field that the StartPrint
' handler reads. Printer and copy settings go through SettingsProvider, and the document counter
' goes through a SequenceCounter on a short-lived XPO Session.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Native
Imports Chilkat
Imports CALTEVEX.COM.dati

Public NotInheritable Class SavedDocumentService

#Region "Members"

    ''' <summary>
    ''' Shared across all calls. PrintSavedDocument writes it just before attaching
    ''' ePrintDocument_StartPrint, and the handler reads it when printing starts. Two prints running
    ''' at the same time would therefore share one value.
    ''' </summary>
    Private Shared scopePrinterNumCopie As Integer
    ''' <summary>
    ''' Instance fields that only the accessor pairs below read or write; no shared method touches
    ''' them.
    ''' </summary>
    Private description As String
    Private code As String
    Private sequence As Integer
    Private payment As CALTEVEX.COM.dati.pagamento
    Private timestamp As DateTime

#End Region
    ''' <summary>
    ''' Replaces the copy count in the print document's printer settings at print start, so the
    ''' configured number applies whatever the chosen printer's default is.
    ''' </summary>
    Private Shared Sub ePrintDocument_StartPrint(sender As System.Object, e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = scopePrinterNumCopie
    End Sub
    ''' <summary>
    ''' Binds the single document found by key as the report's data source. It then either prints to
    ''' a chosen printer or opens a ribbon preview when isVisualizzazioneAnteprimaPDF is True. The
    ''' session is passed ByRef but is never reassigned here.
    ''' </summary>
    Friend Shared Sub PrintSavedDocument(ByRef sbj_sessioneLavoro As Session, _
                                         ByVal idDocumentoStampare As Guid, _
                                         ByVal pathLayout As String, _
                                         ByVal isVisualizzazioneAnteprimaPDF As Boolean)
        Dim objscopeDoc As savedDocTes

        objscopeDoc = sbj_sessioneLavoro.GetObjectByKey(Of savedDocTes)(idDocumentoStampare)

        Using report As New CaltevexCom.rptDDT()
            report.DataSource = CType(objscopeDoc, XPBaseObject)
            report.ShowPrintMarginsWarning = False
            ' Layout precedence: first a non-blank pathLayout that exists on disk, then the
            ' resolved default layout for AppPaths.DocumentKind.DDT if that file exists. When
            ' neither exists, the design compiled into rptDDT stays in use.
            If Not String.IsNullOrWhiteSpace(pathLayout) AndAlso File.Exists(pathLayout) Then
                report.LoadLayout(pathLayout)
            Else
                If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358658360), AppPaths.DocumentKind.DDT)) Then
                    report.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358658360), AppPaths.DocumentKind.DDT))
                End If
            End If
            Try
                ' For one resource-identified document type, the rich text control gets fixed RTF
                ' from resources. This is done after the layout load so the loaded layout does not
                ' overwrite it. The empty Catch means any failure here leaves the control as the
                ' layout defined it.
                If (objscopeDoc.tipoDoc = ResourceStringResolver.GetString(358647581)) Then
                    report.XrRichText1.Rtf = ResourceStringResolver.GetString(358658322)
                End If
            Catch
            End Try

            Using ePrintTool As New ReportPrintTool(report)
                If (Not isVisualizzazioneAnteprimaPDF) Then
                    ' The copy count is only overridden when the setting is above 1. With 1, no
                    ' handler is attached and the printer's own copy count applies. The setting is
                    ' read twice, once for the test and once for the value.
                    If GetPrintCopiesSetting() > 1 Then
                        scopePrinterNumCopie = GetPrintCopiesSetting()
                        AddHandler report.PrintingSystem.StartPrint, AddressOf ePrintDocument_StartPrint
                    End If
                    ' The stored printer is used when it is set for all documents. Otherwise the
                    ' printer from the settings is used.
                    If (InvoiceController.LoadUseStoredPrinter()) Then
                        ePrintTool.Print(InvoiceController.LoadStoredPrinter())
                    Else
                        ePrintTool.Print(GetDefaultPrinter())
                    End If
                Else
                    ' Preview mode attaches no copy handler and chooses no printer; any copies or
                    ' printer are picked from the preview dialog.
                    ePrintTool.ShowRibbonPreviewDialog()
                End If
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Resolves a recipient, exports the document to a PDF, lets the user edit the message in
    ''' EmailComposeForm, and sends it. It then deletes the PDF on the paths that reach the end of
    ''' the Try block.
    ''' </summary>
    Public Shared Sub SendDocumentByEmail(objSavedDocTes As CALTEVEX.COM.dati.savedDocTes, ByVal pathLayout As String)
        Dim idDoc As Guid = objSavedDocTes.gid
        Dim objCliente As cliente = objSavedDocTes.idCliente

        'preperiamo l'indirizzo email per chi deve essere inviata la richiesta
        Dim indEmail As String = String.Empty
        If objCliente IsNot Nothing Then
            ' Errors while reading the customer's email are swallowed, so the fallback below is
            ' used instead.
            Try
                If Not String.IsNullOrWhiteSpace(objCliente.email) Then
                    indEmail = objCliente.email
                End If
            Catch
            End Try
        End If
        ' Fallback address: only used when there is exactly one savedDocDatis entry. For example,
        ' with a blank customer email and two entries, no recipient is prefilled.
        If String.IsNullOrWhiteSpace(indEmail) Then
            If (objSavedDocTes.savedDocDatis.Count = 1) Then
                indEmail = objSavedDocTes.savedDocDatis(0).email
            End If
        End If

        Dim eMailAddressCliente As System.Net.Mail.MailAddress = Nothing
        ' An empty or malformed address makes the MailAddress constructor throw. The address then
        ' stays Nothing, and the compose form opens without a recipient.
        Try
            eMailAddressCliente = New System.Net.Mail.MailAddress(indEmail)
        Catch
            eMailAddressCliente = Nothing
        End Try

        '******************** pdf************
        Dim filePdfRichiesta As String = SavedDocumentService.BuildDocumentPath(objSavedDocTes)
        ' A file from an earlier send of the same document has the same path. Answering No stops
        ' before any wait form is shown; answering Yes lets the export overwrite the file.
        If (File.Exists(filePdfRichiesta)) Then
            If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358658102), Path.GetFileName(filePdfRichiesta)), ResourceStringResolver.GetString(358658144), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358658120))
        ExportDocumentToPdf(objSavedDocTes, filePdfRichiesta, pathLayout)

        '*************************************
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358662046))
        Dim FormEmailer As New EmailComposeForm
        ' The Finally disposes the compose form on every exit, including each Exit Sub inside the
        ' block.
        Try
            FormEmailer.SetAttachmentPath(filePdfRichiesta)

            If (Not eMailAddressCliente Is Nothing) Then
                FormEmailer.SetRecipientAddress(eMailAddressCliente.Address.ToString())
            End If

            FormEmailer.SetSubject(Path.GetFileNameWithoutExtension(filePdfRichiesta))

            ' The wait form is closed before the modal compose dialog opens, so the dialog is not
            ' hidden behind it.
            Startup.GetMainForm().CloseWaitForm()
            ' Only OK continues to sending; any other result goes straight to deleting the PDF.
            If FormEmailer.ShowDialog(Startup.GetMainForm()) = System.Windows.Forms.DialogResult.OK Then
                Using sender As MailMan = MailSettings.CreateMailer()
                    ' When no mailer can be created, the method leaves without a message. VB skips
                    ' Dispose for a Using variable that is Nothing.
                    If sender Is Nothing Then Exit Sub

                    Using email As New Email()

                        ' htmFormat ends up False only when the license state is allowed and the
                        ' clock is not expired. A failed license query, a disallowed state or an
                        ' expired clock all set it to True. If the checks themselves throw, the
                        ' outer empty Catch keeps whatever value was already assigned.
                        Dim htmFormat As Boolean = False
                        Dim statoConfig As LicenseStatus
                        Try
                            Try
                                statoConfig = LicenseService.GetFeatureStatus(20UI, 14UI, True, False)
                            Catch
                                statoConfig = LicenseStatus.Unknown
                                htmFormat = True
                            End Try

                            If AppPaths.IsStateAllowed(statoConfig) Then
                                If AppPaths.IsClockExpired() Then
                                    htmFormat = True
                                Else
                                    htmFormat = False
                                End If
                            Else
                                htmFormat = True
                            End If
                        Catch
                        End Try

                        Try
                            ' Runs after the user has already closed the dialog with OK. It
                            ' appends a paragraph and a borderless 1x1 table holding resource HTML
                            ' to the body, so the user never saw this content before sending.
                            ' BeginUpdate and EndUpdate batch the edits. Errors are swallowed, and
                            ' the mail is then sent without the table.
                            If (htmFormat) Then
                                Dim doc As DevExpress.XtraRichEdit.API.Native.Document = FormEmailer.GetBodyEditor().Document
                                doc.BeginUpdate()
                                doc.AppendParagraph()
                                Dim T As Table = doc.Tables.Add(doc.Range.End, 1, 1, DevExpress.XtraRichEdit.API.Native.AutoFitBehaviorType.FixedColumnWidth)
                                doc.InsertHtmlText(T(0, 0).Range.Start, ResourceStringResolver.GetString(358662128))
                                T.ForEachCell(AddressOf CellProcessor)
                                doc.EndUpdate()
                            End If
                        Catch

                        End Try

                        Startup.GetMainForm().ShowWaitForm()

                        Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358661969))

                        ' Builds the Chilkat message from the rich-edit body. It runs after the
                        ' table insertion so any inserted content is part of the message.
                        Dim Traduzione As New RichEditEmailBuilder(FormEmailer.GetBodyEditor(), email)
                        Traduzione.BuildMessage()

                        email.Subject = FormEmailer.GetSubjectEditor().Text

                        ' Sender name and address come from the document's company. A failure here
                        ' is reported, but sending continues with whatever sender fields were
                        ' already set.
                        Try
                            email.FromName = objSavedDocTes.idAzienda.descrizione
                            email.FromAddress = objSavedDocTes.idAzienda.email
                        Catch ex As Exception
                            Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358661810), ex, ResourceStringResolver.GetString(358661767))
                            appExc.ShowErrorDialog(True)
                        End Try

                        ' Recipients are read from the token editors, not from
                        ' eMailAddressCliente. That address only reached the form as a prefill, so
                        ' the user may have removed it. Each address is added with an empty
                        ' display name.
                        For Each mm As DevExpress.XtraEditors.TokenEditToken In FormEmailer.GetToTokenEdit().GetTokenList
                            email.AddTo(String.Empty, mm.Value.ToString())
                        Next
                        For Each ccAdd As DevExpress.XtraEditors.TokenEditToken In FormEmailer.GetCcTokenEdit().GetTokenList
                            email.AddCC(String.Empty, ccAdd.Value.ToString())
                        Next
                        For Each bccAdd As DevExpress.XtraEditors.TokenEditToken In FormEmailer.GetBccTokenEdit().GetTokenList
                            email.AddBcc(String.Empty, bccAdd.Value.ToString())
                        Next
                        'attachment
                        For Each Attachment As DevExpress.XtraEditors.TokenEditToken In FormEmailer.GetAttachmentsTokenEdit().GetTokenList
                            Dim success As String = email.AddFileAttachment(Attachment.Value.ToString())
                            ' A Nothing result from AddFileAttachment is treated as failure. The
                            ' error is shown with LastErrorText, and the remaining attachments are
                            ' still added.
                            If (success Is Nothing) Then
                                XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358661693), ResourceStringResolver.GetString(358635765), email.LastErrorText), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Next
                        email.ReturnReceipt = FormEmailer.GetReturnReceipt()
                        If (FormEmailer.GetDeliveryNotification()) Then
                            ' Delivery status notification is requested on the mailer only when
                            ' the user ticked it; otherwise DsnNotify is left unchanged.
                            sender.DsnNotify = ResourceStringResolver.GetString(358661748)
                        End If
                        ' success0 starts as False. If SendEmail throws, the exception dialog
                        ' appears and the failure branch below shows a second dialog with
                        ' LastErrorText. The Finally closes the wait form in every case.
                        Dim success0 As Boolean
                        Try
                            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358661736))
                            success0 = sender.SendEmail(email)
                        Catch ex As Exception
                            Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358631374), ex, ResourceStringResolver.GetString(358634157))
                            appExc.ShowErrorDialog(True)
                        Finally
                            Startup.GetMainForm().CloseWaitForm()
                        End Try

                        If Not success0 Then
                            Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358661711), Nothing, ResourceStringResolver.GetString(358634157))
                            appExc.SetDetails(sender.LastErrorText)
                            appExc.ShowErrorDialog(True)
                            Exit Sub
                        Else
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358661506), ResourceStringResolver.GetString(358661615), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End Using
                End Using
            End If
            ' Reached after a non-OK dialog result or a successful send. The Exit Sub paths above
            ' return before this point. A failed delete is ignored.
            Try
                IO.File.Delete(filePdfRichiesta)
            Catch

            End Try
        Finally
            FormEmailer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike PrintSavedDocument, the data source here is an XPCollection. It is queried in the
    ''' document's own session with a resource criterion parameterized by the document's gid.
    ''' objscopeDoc must not be Nothing, because its Session is read first. ExportToPdf writes to
    ''' fileout even if the file already exists.
    ''' </summary>
    Friend Shared Sub ExportDocumentToPdf(ByVal objscopeDoc As savedDocTes, ByVal fileout As String, pathLayout As String)
        Dim obscopeSession As Session = objscopeDoc.Session
        Dim filtro As String = ResourceStringResolver.GetString(358661595)

        Using salvatiDocs As New XPCollection(Of savedDocTes)(obscopeSession, CriteriaOperator.Parse(filtro, objscopeDoc.gid))
            Using report As New CaltevexCom.rptDDT()
                report.ShowPrintMarginsWarning = False
                report.PrintingSystem.ShowMarginsWarning = False
                If Not String.IsNullOrWhiteSpace(pathLayout) AndAlso File.Exists(pathLayout) Then
                    report.LoadLayout(pathLayout)
                Else
                    If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358658360), AppPaths.DocumentKind.DDT)) Then
                        report.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358658360), AppPaths.DocumentKind.DDT))
                    End If
                End If

                ' Same fixed-RTF substitution as in PrintSavedDocument, applied after the layout
                ' load, but here without a Try, so a failure propagates to the caller.
                If (objscopeDoc.tipoDoc = ResourceStringResolver.GetString(358647581)) Then
                    report.XrRichText1.Rtf = ResourceStringResolver.GetString(358658322)
                End If

                report.DataSource = salvatiDocs
                report.ExportToPdf(fileout)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes a UTF-8, indented XML document containing one element per row that has an article.
    ''' Each element holds the article gid, the article's idArticolo and the row quantity, all
    ''' written through DocumentXml.WriteElement. Every row, including a skipped one, advances the
    ''' "n of total" progress text on the main form's wait form.
    ''' </summary>
    Friend Shared Sub ExportDocumentToXml(ByVal objscopeDoc As savedDocTes, ByVal fileout As String)
        Using writer As XmlTextWriter = New XmlTextWriter(fileout, System.Text.Encoding.UTF8)
            writer.WriteStartDocument()
            writer.Formatting = Formatting.Indented
            writer.WriteStartElement(ResourceStringResolver.GetString(358661583))
            Dim cArt As Integer = 0
            Dim numTotArt As Integer = objscopeDoc.savedDocRigs.Count
            For Each scopeRiga As savedDocRig In objscopeDoc.savedDocRigs
                cArt = cArt + 1
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358661438) + cArt.ToString() + ResourceStringResolver.GetString(358661422) + numTotArt.ToString())
                ' Rows without an article are skipped before any element is opened, so no empty
                ' element is written for them.
                If (scopeRiga.idArticolo Is Nothing) Then
                    Continue For
                End If

                writer.WriteStartElement(ResourceStringResolver.GetString(358661397))
                DocumentXml.WriteElement(writer, ResourceStringResolver.GetString(358619135), scopeRiga.idArticolo.gid)
                DocumentXml.WriteElement(writer, ResourceStringResolver.GetString(358618934), scopeRiga.idArticolo.idArticolo)
                DocumentXml.WriteElement(writer, ResourceStringResolver.GetString(358661380), scopeRiga.Qta)
                writer.WriteEndElement()
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Both the target folder and the file name are deterministic. The folder comes from
    ''' AppPaths.GetLogFilePath and is created when missing. The file name uses one of two resource
    ''' format strings, chosen by tipoDoc, with numDoc as argument 0 and dataCreazione as argument
    ''' 1. The same document therefore always maps to the same path.
    ''' </summary>
    Friend Shared Function BuildDocumentPath(ByVal objDoc As savedDocTes) As String
        Dim directory As String = AppPaths.GetLogFilePath()
        If Not IO.Directory.Exists(directory) Then
            IO.Directory.CreateDirectory(directory)
        End If
        If (objDoc.tipoDoc = ResourceStringResolver.GetString(358647581)) Then
            Return Path.Combine(directory, String.Format(ResourceStringResolver.GetString(358661386), objDoc.numDoc, objDoc.dataCreazione))
        End If
        Return Path.Combine(directory, String.Format(ResourceStringResolver.GetString(358661446), objDoc.numDoc, objDoc.dataCreazione))
    End Function

    ''' <summary>
    ''' Optionally returns each row's quantity to stock, then deletes the rows, the data entries and
    ''' the header, in that order. A missing document only produces a warning.
    ''' </summary>
    Friend Shared Sub DeleteSavedDocument(ByVal id As Guid, ByVal obscopeSession As Session, isRipristinaDisponibilita As Boolean, ByVal tipoMovimento As String)
        'Il documento deve avere un id (deve essere salvato correttamente su DB)
        Dim objscopeDoc As savedDocTes = obscopeSession.GetObjectByKey(Of savedDocTes)(id)
        If (objscopeDoc Is Nothing) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358661280), ResourceStringResolver.GetString(358661364), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            Dim scopeRiga As savedDocRig
            For Each scopeRiga In objscopeDoc.savedDocRigs
                'se l'articolo è un lotto allora vale la pena aggiornare la giacenza 
                If Not scopeRiga.idArticolo Is Nothing AndAlso Not scopeRiga.idLotto Is Nothing Then
                    If (isRipristinaDisponibilita) Then
                        Dim objLotto As lotto = obscopeSession.FindObject(Of lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661353), scopeRiga.idLotto))
                        LotStockService.AddStock(objLotto, scopeRiga.Qta, tipoMovimento)
                    End If
                ElseIf Not scopeRiga.idArticolo Is Nothing AndAlso scopeRiga.idArticolo.movimentaMagazzino Then
                    If (isRipristinaDisponibilita) Then
                        Dim objEntity As articolo = obscopeSession.GetObjectByKey(Of articolo)(scopeRiga.idArticolo.gid)
                        If Not objEntity Is Nothing Then
                            If (isRipristinaDisponibilita) Then
                                ArticleStock.AddStockMovement(objEntity, scopeRiga.Qta, tipoMovimento)
                            End If
                        End If
                    End If
                End If
            Next

            ' Child collections are deleted and saved before the header itself is deleted.
            objscopeDoc.Session.Delete(objscopeDoc.savedDocRigs)
            objscopeDoc.Session.Save(objscopeDoc.savedDocRigs)
            objscopeDoc.Session.Delete(objscopeDoc.savedDocDatis)
            objscopeDoc.Session.Save(objscopeDoc.savedDocDatis)
            objscopeDoc.Delete()
        Catch ex As Exception
            Dim appExc As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
            appExc.ShowErrorDialog(True)
        End Try
    End Sub

    Public Function GetDescription() As String
        Return description
    End Function
    Public Sub SetDescription(ByVal value As String)
        description = value
    End Sub
    Public Function GetTimestamp() As DateTime
        Return timestamp
    End Function
    Public Sub SetTimestamp(ByVal value As DateTime)
        timestamp = value
    End Sub
    Public Function GetSequence() As Integer
        Return sequence
    End Function
    Public Sub SetSequence(ByVal value As Integer)
        sequence = value
    End Sub
    Public Function GetCode() As String
        Return code
    End Function
    Public Sub SetCode(ByVal value As String)
        code = value
    End Sub

    ''' <summary>
    ''' Reads the copy count from a settings section; the initial value 1 is passed along with the
    ''' key and section names. SetPrintCopiesSetting stores the count under the same key and section
    ''' as a string, for example 3 becomes "3".
    ''' </summary>
    Friend Shared Function GetPrintCopiesSetting() As Integer
        Dim Dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim numCopyAppUsed As Integer = 1
        numCopyAppUsed = Dns.getValue(ResourceStringResolver.GetString(358661127), numCopyAppUsed, ResourceStringResolver.GetString(358640926))
        Dns = Nothing
        Return numCopyAppUsed
    End Function
    Friend Shared Sub SetPrintCopiesSetting(ByVal numCopy As Integer)
        Dim Dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dns.setValue(ResourceStringResolver.GetString(358661127), CStr(numCopy), ResourceStringResolver.GetString(358640926))
    End Sub
    ''' <summary>
    ''' Opens a new XPO Session just for the counter and disposes it in the Finally. The
    ''' SequenceCounter is identified by two resource strings and Guid.Empty. SetDocumentCounter
    ''' uses the same identifiers, so both methods address the same counter.
    ''' </summary>
    Friend Shared Function GetDocumentCounter() As Integer
        Dim xprinter As New DevExpress.Xpo.Session
        Try
            Using Du As New SequenceCounter(xprinter.DataLayer, ResourceStringResolver.GetString(358661245), ResourceStringResolver.GetString(358661219), Guid.Empty)
                GetDocumentCounter = Du.GetValue(False)
            End Using
        Finally
            xprinter.Dispose()
        End Try
    End Function
    Friend Shared Sub SetDocumentCounter(ByVal numcop1 As Integer)
        Dim xprinter As New DevExpress.Xpo.Session
        Try
            Using Du As New SequenceCounter(xprinter.DataLayer, ResourceStringResolver.GetString(358661245), ResourceStringResolver.GetString(358661219), Guid.Empty)
                ' The new value is saved explicitly before the counter and session are disposed.
                Du.SetValue(numcop1)
                Du.Save()
            End Using
        Finally
            xprinter.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Reads the printer name used by PrintSavedDocument when no stored printer applies. It shares
    ''' the settings section with the copy count and starts from an empty string. SetDefaultPrinter
    ''' writes the same key.
    ''' </summary>
    Friend Shared Function GetDefaultPrinter() As String
        Dim Dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim layoutAppUsed As String = String.Empty
        layoutAppUsed = Dns.getValue(ResourceStringResolver.GetString(358661213), layoutAppUsed, ResourceStringResolver.GetString(358640926))
        Dns = Nothing
        Return layoutAppUsed
    End Function
    Friend Shared Sub SetDefaultPrinter(ByVal printerName As String)
        Dim Dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dns.setValue(ResourceStringResolver.GetString(358661213), printerName, ResourceStringResolver.GetString(358640926))
    End Sub

    ''' <summary>
    ''' ForEachCell callback for the table inserted into the e-mail body; it removes all four
    ''' borders from each cell, so the table shows no frame.
    ''' </summary>
    Private Shared Sub CellProcessor(ByVal cell As TableCell, ByVal rowIndex As Integer, ByVal cellIndex As Integer)
        cell.Borders.Left.LineStyle = TableBorderLineStyle.None
        cell.Borders.Top.LineStyle = TableBorderLineStyle.None
        cell.Borders.Right.LineStyle = TableBorderLineStyle.None
        cell.Borders.Bottom.LineStyle = TableBorderLineStyle.None
    End Sub

End Class
