' Lists supplier orders in a grid, with the focused order's lines in a second, filtered
' collection, and lets the user print, email, delete, label and confirm the focused order. Every
' action starts from the focused ordineTes returned by ViewHelpers.GetFocusedRow, so grid focus is
' the shared input. UsePreviewCheck chooses between the order sheet report and the
' OrderReport2/OrderReport pair, and GroupSortCheck re-sorts detail rows by descrizione, for
' printing and PDF export alike. Deletion runs in a nested unit of work over the control's
' Session, and onActivate drops that session's identity map before reloading all four collections
' so data changed elsewhere is shown.
Imports DevExpress.XtraEditors
Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class OrderListControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    Implements IActivatable

    ''' <summary>
    ''' Written by the licence check in inviaMailfornitore, at the same points as
    ''' mail_sender_initiate_success.
    ''' </summary>
    Dim retvalue_sender As Boolean
    ''' <summary>
    ''' Recomputed by the licence check on each confirmed send; while True, a borderless one-cell
    ''' table holding a line of asterisks is appended to the message body before it is built.
    ''' </summary>
    Dim mail_sender_initiate_success As Boolean = True

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.UsePreviewCheck.Checked = TagliaService.IncludeNoteRowsDefault()

        ' With UsePreviewCheck on, only the thermal layout keeps the customer column; with it off,
        ' status, date and customer are all hidden.
        If Me.UsePreviewCheck.Checked = True Then
            If TagliaService.UseThermalLayout() = False Then
                Me.CustomerColumn.Visible = False
            End If
        Else
            Me.StatusColumn.Visible = False
            Me.DateColumn.Visible = False
            Me.CustomerColumn.Visible = False

        End If

        ' A negative setting leaves the designer formats untouched; for example, a setting of 2
        ' gives "n2", so 3.5 shows as 3.50 in both the article code and quantity columns.
        Dim decimaliquantita As Short = ArticleStock.GetQuantityDecimalsSetting()
        If decimaliquantita >= 0 Then
            Me.ArticleCodeColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.ArticleCodeColumn.DisplayFormat.FormatString = "n" & decimaliquantita
            Me.DetailQuantityColumn.DisplayFormat.FormatString = "n" & decimaliquantita

        End If
    End Sub


    ''' <summary>
    ''' Dropping the identity map first makes the following Reload calls build fresh objects from
    ''' the database instead of returning cached instances.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate

        Me.Session.DropIdentityMap()
        Me.Articles.Reload()
        Me.Suppliers.Reload()
        Me.Orders.Reload()
        Me.OrderLines.Reload()
    End Sub


    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles OrderGridView.FocusedRowChanged

        ' With nothing focused, selezionato is Nothing and the line filter is built with a Nothing
        ' parameter.
        If OrderGridView Is Nothing Then
            Return

        End If

        Dim selezionato As ordineTes = ViewHelpers.GetFocusedRow(Of ordineTes)(Me.OrderGridView)

        Dim mancanti As ordineTes = selezionato
        ' The header object itself is the parameter; it is compared with each line's ORDINE_GID
        ' reference.
        Me.OrderLines.Filter = CriteriaOperator.Parse("ORDINE_GID=?", mancanti)

    End Sub


    ''' <summary>
    ''' The same handler serves all three print buttons; each button's Tag is passed on as the mode,
    ''' and only "ANTEPRIMA" (any letter case) opens a preview.
    ''' </summary>
    Private Sub crystalButton_Click(sender As Object, e As EventArgs) Handles PrintDropDown.Click, PrintPreviewButton.Click, PrintDirectButton.Click
        Me.PrintPopup.HidePopup()

        ' With no focused row, reading gid throws, and the catch turns that into the warning below
        ' instead of printing.
        Dim entries_id As Guid
        Try
            Dim selezionato As ordineTes = ViewHelpers.GetFocusedRow(Of ordineTes)(Me.OrderGridView)

            entries_id = selezionato.gid

        Catch ex As Exception
            XtraMessageBox.Show("attenzione, per stampare ci vuole almeno un documento cliccato", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End Try

        ' UsePreviewCheck picks the report family, and GroupSortCheck is passed on as the flag
        ' that enables the descrizione sort.
        If Me.UsePreviewCheck.Checked Then
            stampareportmultipla(CType(sender, SimpleButton).Tag.ToString(), entries_id, Me.GroupSortCheck.Checked)

        Else
            stampareport(CType(sender, SimpleButton).Tag.ToString(), entries_id, Me.GroupSortCheck.Checked)

        End If

    End Sub

    ''' <summary>
    ''' Prints or previews the OrderSheetReport; any tipo other than "ANTEPRIMA" goes to the print
    ''' dialog owned by the main form.
    ''' </summary>
    Private Shared Sub stampareport(ByVal tipo As String, ByVal id As Guid, ByVal includiRigheDescrittive As Boolean)
        If tipo.ToUpper = "ANTEPRIMA" Then
            Using previewForm As New PrintPreviewRibbonFormEx()
                Using Rep As New OrderSheetReport(id)
                    If includiRigheDescrittive Then
                        ' Clearing first replaces the report's own sort fields, so descrizione
                        ' becomes the only sort key.
                        Rep.GetDetailBand().SortFields.Clear()

                        Rep.GetDetailBand().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))

                    End If
                    ' The preview form shares the report's PrintingSystem, so the command change
                    ' below applies to that printing system.
                    previewForm.PrintingSystem = Rep.PrintingSystem

                    ' Hides the Open command in the preview.
                    previewForm.PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.Open, DevExpress.XtraPrinting.CommandVisibility.None)
                    Rep.ShowRibbonPreviewDialog()
                End Using
            End Using

        Else
            Using Rep As New OrderSheetReport(id)
                If includiRigheDescrittive Then
                    Rep.GetDetailBand().SortFields.Clear()

                    Rep.GetDetailBand().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))

                End If
                ' The report and the print tool are both disposed when the dialog closes, whatever
                ' the user chooses.
                Using tool As New ReportPrintTool(Rep)
                    tool.PrintDialog(Startup.GetMainForm())
                End Using
            End Using

        End If
    End Sub

    Private Shared Sub stampareportmultipla(ByVal tipo As String, ByVal id As Guid, ByVal includiRigheDescrittive As Boolean)
        ' The descrizione sort is applied only when includiRigheDescrittive is set, in preview
        ' and print alike.
        If tipo.ToUpper = "ANTEPRIMA" Then
            Using previewForm As New PrintPreviewRibbonFormEx()
                ' The non-thermal layout uses OrderReport2, sorted through its group detail band;
                ' the thermal layout uses OrderReport, sorted through its nested detail band.
                If TagliaService.UseThermalLayout() = False Then
                    Using Rep As New OrderReport2(id)
                        If includiRigheDescrittive Then
                            Rep.GetGroupDetail().SortFields.Clear()

                            Rep.GetGroupDetail().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                        End If

                        previewForm.PrintingSystem = Rep.PrintingSystem

                        previewForm.PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.Open, DevExpress.XtraPrinting.CommandVisibility.None)
                        Rep.ShowRibbonPreviewDialog()
                    End Using
                Else
                    Using Rep As New OrderReport(id)
                        If includiRigheDescrittive Then
                            Rep.GetNestedDetailBand().SortFields.Clear()

                            Rep.GetNestedDetailBand().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                        End If

                        previewForm.PrintingSystem = Rep.PrintingSystem

                        previewForm.PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.Open, DevExpress.XtraPrinting.CommandVisibility.None)
                        Rep.ShowRibbonPreviewDialog()
                    End Using

                End If
            End Using
        Else

            If TagliaService.UseThermalLayout() = False Then
                Using Rep As New OrderReport2(id)
                    If includiRigheDescrittive Then
                        Rep.GetGroupDetail().SortFields.Clear()

                        Rep.GetGroupDetail().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                    End If
                    Using tool As New ReportPrintTool(Rep)

                        tool.PrintDialog(Startup.GetMainForm())

                    End Using
                End Using

            Else
                Using Rep As New OrderReport(id)
                    If includiRigheDescrittive Then
                        Rep.GetNestedDetailBand().SortFields.Clear()

                        Rep.GetNestedDetailBand().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                    End If
                    Using tool As New ReportPrintTool(Rep)

                        tool.PrintDialog(Startup.GetMainForm())

                    End Using
                End Using

            End If

        End If
    End Sub

    ''' <summary>
    ''' Exports the focused order to PDF (plus XML when enabled), opens a compose dialog prefilled
    ''' with those files and the supplier's address, and sends the result through a Chilkat mailer.
    ''' </summary>
    Private Sub inviaMailfornitore(ByVal sender As Object, ByVal e As EventArgs) Handles SendEmailButton.Click
        Dim selezionato As ordineTes = ViewHelpers.GetFocusedRow(Of ordineTes)(Me.OrderGridView)

        If selezionato Is Nothing Then
            XtraMessageBox.Show("oops, non ho capito che documento stampare", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return

        End If

        Dim entries_id As Guid = selezionato.gid

        ' addressTo stays Nothing when there is no supplier or its eMail is rejected by
        ' MailAddress; the compose form then opens with no recipient.
        Dim addressTo As System.Net.Mail.MailAddress = Nothing
        If Not selezionato.fornitore Is Nothing Then
            Try
                addressTo = New MailAddress(selezionato.fornitore.eMail)
            Catch
                XtraMessageBox.Show("questo fornitore non possiede un indirizzo e-mail valido", "ATTENZIONE!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                addressTo = Nothing
            End Try
        End If

        Dim nomefile As String = OrderManager.BuildExportPath(selezionato)
        ' The XML data file shares the PDF's path and name, with the extension changed to xml.
        Dim nomefile_dati As String = System.IO.Path.ChangeExtension(nomefile, "xml")

        ' estrazione del pdf della stampa
        Dim stampaAbortita As Boolean = False
        ' Answering No keeps the existing PDF as is: nothing is exported, yet that file is still
        ' attached below.
        If System.IO.File.Exists(nomefile) Then
            If XtraMessageBox.Show(String.Format("il file {0} esiste già, lo sovrascrivo?", System.IO.Path.GetFileName(nomefile)), "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                stampaAbortita = True

            End If
        End If


        Startup.GetMainForm().ShowProgress()
        Startup.GetMainForm().SetWaitCaption("preparazione stampa documento..")
        ' Report selection follows the print path: OrderReport for the thermal layout and
        ' OrderReport2 otherwise, each only when UsePreviewCheck is on, and OrderSheetReport when
        ' it is off.
        If stampaAbortita = False Then
            If Me.UsePreviewCheck.Checked Then
                If TagliaService.UseThermalLayout() = True Then
                    Using prinlnt As New OrderReport(entries_id)
                        If Me.GroupSortCheck.Checked Then
                            prinlnt.GetNestedDetailBand().SortFields.Clear()

                            prinlnt.GetNestedDetailBand().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                        End If

                        prinlnt.ExportToPdf(nomefile)
                    End Using

                Else
                    Using prinlnt As New OrderReport2(entries_id)
                        If Me.GroupSortCheck.Checked Then
                            prinlnt.GetGroupDetail().SortFields.Clear()

                            prinlnt.GetGroupDetail().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                        End If

                        prinlnt.ExportToPdf(nomefile)
                    End Using

                End If

            Else


                Using prinlnt As New OrderSheetReport(entries_id)
                    If Me.GroupSortCheck.Checked Then
                        prinlnt.GetDetailBand().SortFields.Clear()

                        prinlnt.GetDetailBand().SortFields.Add(New GroupField("descrizione", XRColumnSortOrder.Ascending))
                    End If


                    prinlnt.ExportToPdf(nomefile)
                End Using


            End If
        End If
        ' The XML export is written even when the PDF export was skipped.
        If OrderManager.GetFlagSetting() Then
            OrderManager.ExportOrderToXml(selezionato, nomefile_dati)

        End If
        Startup.GetMainForm().SetWaitCaption("apertura e-mail...")

        ' The compose form is disposed only after the send finishes, because its editor content
        ' and token lists are read during sending.
        Using invia As New EmailComposeForm
            invia.AddAttachment(nomefile)

            ' The file at the data path is attached only when the XML export setting is on.
            If OrderManager.GetFlagSetting() AndAlso System.IO.File.Exists(nomefile_dati) Then
                invia.AddAttachment(nomefile_dati)

            End If

            If Not addressTo Is Nothing Then
                invia.AddRecipient(addressTo.Address.ToString)

            End If
            ' The subject is the exported file name without its extension.
            invia.SetSubject(System.IO.Path.GetFileNameWithoutExtension(nomefile))

            If invia.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                Using mailman As Chilkat.MailMan = MailSettings.CreateMailer()

                    ' With no mailer, the wait form is closed and nothing is sent; the exported
                    ' files stay on disk.
                    If mailman Is Nothing Then
                        Startup.GetMainForm().CloseWaitForm()
                        Return
                    End If

                    Using Email_Instance As New Chilkat.Email()

                        ' If CheckFeature throws, the NotInitialized branch still sets the flags;
                        ' an allowed licence state clears mail_sender_initiate_success only while
                        ' the clock check reports not expired.
                        Dim service As LicenseStatus
                        Try
                            Try
                                service = LicenseService.CheckFeature(20UI, 14UI, True, False)
                            Catch
                                service = LicenseStatus.NotInitialized
                                retvalue_sender = False
                                mail_sender_initiate_success = True

                            End Try
                            If AppPaths.IsStateAllowed(service) Then

                                retvalue_sender = True
                                If AppPaths.IsClockExpired() Then
                                    mail_sender_initiate_success = True

                                Else
                                    mail_sender_initiate_success = False

                                End If
                            Else
                                retvalue_sender = False
                                mail_sender_initiate_success = True
                            End If
                        Catch
                        End Try

                        Try

                            ' Edits are wrapped in BeginUpdate and EndUpdate so the appended
                            ' paragraph and table are applied as one change, and any failure here
                            ' is ignored so sending goes on.
                            If mail_sender_initiate_success Then

                                Dim myDoc As DevExpress.XtraRichEdit.API.Native.Document = invia.RichEditControl2.Document
                                myDoc.BeginUpdate()

                                myDoc.AppendParagraph()
                                ' The table is added at the end of the document, after the
                                ' paragraph appended above, and fits the window width.
                                Dim t As DevExpress.XtraRichEdit.API.Native.Table = myDoc.Tables.Add(myDoc.Range.End, 1, 1, AutoFitBehaviorType.AutoFitToWindow)
                                myDoc.InsertHtmlText(t(0, 0).Range.Start,
                                                     "*****************************************************    ")


                                ' All four borders of every cell are removed, so only the text of
                                ' the row is visible.
                                t.ForEachCell(Sub(cell, rowIndex, cellIndex)
                                                  cell.Borders.Left.LineStyle = TableBorderLineStyle.None
                                                  cell.Borders.Top.LineStyle = TableBorderLineStyle.None
                                                  cell.Borders.Right.LineStyle = TableBorderLineStyle.None
                                                  cell.Borders.Bottom.LineStyle = TableBorderLineStyle.None
                                              End Sub)

                                myDoc.EndUpdate()

                            End If

                        Catch
                        End Try

                        Startup.GetMainForm().ShowProgress()
                        Startup.GetMainForm().SetWaitDescription("preparazione e-mail (procedura di embedding del documento in memoria)...")
                        ' RichEditEmailBuilder turns the editor's content into the Chilkat message
                        ' body; it runs after the separator step so any appended table is
                        ' included.
                        Dim object_embedding As New RichEditEmailBuilder(invia.RichEditControl2, Email_Instance)
                        object_embedding.BuildMessage()
                        Email_Instance.Subject = invia.SubjectTextEdit.Text
                        ' The sender's name and address come from the order's company, not from
                        ' the mailer settings.
                        Email_Instance.FromName = selezionato.azienda.descrizione
                        Email_Instance.FromAddress = selezionato.azienda.email

                        ' Recipients are read from the compose form's token editors, so addresses
                        ' edited or added in the dialog replace the prefilled ones.
                        For Each t As DevExpress.XtraEditors.TokenEditToken In invia.InputTokenEdit1.GetTokenList

                            Email_Instance.AddTo("", t.Value.ToString)

                        Next

                        For Each t As DevExpress.XtraEditors.TokenEditToken In invia.InputTokenEdit2.GetTokenList

                            Email_Instance.AddCC("", t.Value.ToString)

                        Next

                        For Each t As DevExpress.XtraEditors.TokenEditToken In invia.InputTokenEdit3.GetTokenList

                            Email_Instance.AddBcc("", t.Value.ToString)

                        Next


                        ' Attachments come from the form's token list; a Nothing result from
                        ' AddFileAttachment means that file failed, and a message shows the error
                        ' text while the loop carries on with the remaining files.
                        For Each t As DevExpress.XtraEditors.TokenEditToken In invia.TokenEdit1.GetTokenList

                            Dim success As String = Email_Instance.AddFileAttachment(t.Value.ToString)
                            If success Is Nothing Then
                                XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358661693), ResourceStringResolver.GetString(358635765), Email_Instance.LastErrorText), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Next

                        Email_Instance.ReturnReceipt = invia.GetReturnReceipt()


                        ' Delivery status notifications are requested for success, failure and
                        ' delay only when the form asks for them.
                        If invia.GetDeliveryNotification() Then
                            mailman.DsnNotify = "SUCCESS,FAILURE,DELAY"
                        End If

                        ' sendSuccess stays False when SendEmail throws, so an exception shows
                        ' both the exception dialog and the rejection dialog below.
                        Dim sendSuccess As Boolean
                        Try
                            Startup.GetMainForm().SetWaitCaption("invio email in corso, attendere prego...")
                            sendSuccess = mailman.SendEmail(Email_Instance)

                        Catch ex As Exception
                            Dim p As New ErrorReporter("oops, non riesco a mandare l' email con i parametri forniti", ex, "mail")
                            p.ShowErrorDialog(True)

                        Finally
                            ' The wait form is closed whether sending succeeds, fails or throws.
                            Startup.GetMainForm().CloseWaitForm()
                        End Try


                        ' On failure the method returns here, so the exported PDF and XML files
                        ' are left on disk.
                        If Not sendSuccess Then
                            Dim tx As New ErrorReporter("attenzione, il sentitore ha rifiutato il mex", Nothing, "mail")
                            tx.SetDetails(mailman.LastErrorText)
                            tx.ShowErrorDialog(True)
                            Return
                        End If

                        XtraMessageBox.Show("email mandata correttamente!", "congratulazioni", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Only after a successful send are both files deleted; errors, for example
                        ' a missing XML file, are ignored.
                        Try
                            IO.File.Delete(nomefile)
                            IO.File.Delete(nomefile_dati)
                        Catch
                        End Try

                    End Using
                End Using
            Else
                ' The XML file is not deleted on this path.
                Startup.GetMainForm().CloseWaitForm()
                ' When the compose dialog is cancelled, only a PDF exported by this run is removed here.
                Try
                    If stampaAbortita = False Then IO.File.Delete(nomefile)
                Catch
                End Try
            End If
        End Using

    End Sub


    ''' <summary>
    ''' Deletes the focused order and all its lines, after confirmation, inside a nested unit of
    ''' work so nothing is committed if a step throws.
    ''' </summary>
    Private Sub cancellaMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click

        Dim entries As DevExpress.Xpo.NestedUnitOfWork

        Dim selezionato As ordineTes = ViewHelpers.GetFocusedRow(Of ordineTes)(Me.OrderGridView)

        If selezionato Is Nothing Then
            Return

        End If

        If XtraMessageBox.Show("sei sicuro di voler cancellare quest' ordine insieme a tutte le sue righe?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then

            Return

        End If

        ' Objects are re-read by key in the nested unit of work so the changes are made on its own
        ' copies and reach the parent session only at commit.
        entries = Me.Session.BeginNestedUnitOfWork()

        Try
            Dim tes As ordineTes = entries.GetObjectByKey(Of ordineTes)(selezionato.gid)

            If Not tes Is Nothing Then
                ' For an order that is not closed, each line's ordered quantity is taken off its
                ' article's ordinato counter; for example, ordinato 10 with a line of 4 becomes 6.
                ' Closed orders leave the counters unchanged.
                If tes.chiuso = False Then

                    For Each rig As ordineRig In tes.ordineRigs

                        Dim articolo As articolo = rig.articolo

                        articolo.ordinato = articolo.ordinato - rig.qtaOrdinata
                    Next
                End If

                ' Lines are deleted before the header, and both deletions are committed together.
                entries.Delete(tes.ordineRigs)
                tes.Delete()
                entries.CommitChanges()
                ' The stale object is removed from the bound collection before the reload
                ' refreshes the list.
                Me.Orders.Remove(selezionato)
                Me.Orders.Reload()
            End If
        Finally
            ' Disposing the nested unit of work discards any uncommitted changes when an exception
            ' escapes.
            If Not entries Is Nothing Then
                entries.Dispose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Builds label records for a closed order in a throwaway in-memory XPO store and opens them in
    ''' the article print form.
    ''' </summary>
    Private Sub stampaEtichette_Click(sender As Object, e As EventArgs) Handles StockReportButton.Click

        Dim selezionato As ordineTes = ViewHelpers.GetFocusedRow(Of ordineTes)(Me.OrderGridView)

        If selezionato Is Nothing Then
            Return

        End If

        ' Open orders are refused with a warning.
        If selezionato.chiuso = False Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359011189), ResourceStringResolver.GetString(359010975), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        Dim progressivo As Integer = 0
        Using dataLayer As New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
            Using sessioneStampa As New DevExpress.Xpo.Session(dataLayer)
                Using etichette As New XPCollection(Of stampaArticoli)(sessioneStampa)
                    ' The in-memory store starts empty, so the schema for stampaArticoli's
                    ' assembly and the object type records must exist before any record is
                    ' created.
                    sessioneStampa.UpdateSchema(GetType(stampaArticoli).Assembly)
                    sessioneStampa.CreateObjectTypeRecords()

                    For Each riga As ordineRig In selezionato.ordineRigs
                        ' Articles with an expiry get one label record per lot, using the lot's
                        ' loaded quantity, and skip the delivered-quantity rule below.
                        If riga.articolo.scade Then
                            For Each lotto As ordineLotto In riga.ordineLotti
                                Dim etichetta As stampaArticoli = ArticleStock.BuildPrintRecord(sessioneStampa, progressivo, riga.articolo, lotto.caricato, False, String.Empty, Nothing)
                                etichette.Add(etichetta)
                            Next
                            Continue For
                        End If

                        If riga.qtaConsegnata > 0D Then
                            ' Other lines with a positive delivered quantity get a record only
                            ' when IncludeMissingCheck is on or the article has no barcodes; for
                            ' example, a delivery of 5 for an article with 2 barcodes and the box
                            ' off gets none.
                            If Me.IncludeMissingCheck.Checked OrElse riga.articolo.CodiciABarres.Count <= 0 Then
                                Dim etichetta As stampaArticoli = ArticleStock.BuildPrintRecord(sessioneStampa, progressivo, riga.articolo, riga.qtaConsegnata, False, String.Empty, Nothing)
                                etichette.Add(etichetta)
                            End If
                        End If
                    Next

                    Using f As New ArticlePrintForm(etichette)
                        f.ShowDialog(Startup.GetMainForm())
                    End Using
                End Using
            End Using
        End Using

    End Sub


    ''' <summary>
    ''' Asks for confirmation only when the order is still open, then passes the order and the
    ''' choice from ItemPickerDialog to OrderManager.GenerateOrders.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click


        Dim selezionato As ordineTes = ViewHelpers.GetFocusedRow(Of ordineTes)(Me.OrderGridView)

        If selezionato Is Nothing Then
            Return

        End If
        ' A closed order skips the question and goes straight to the picker dialog.
        If selezionato.chiuso = False Then
            If XtraMessageBox.Show("sei sicuro di voler trasferire le quantità ordinate in giacenza come merce ricevuta?", "attenzione, qui comincia il bello...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return

            End If

        End If

        Using f As New ItemPickerDialog

            If f.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then

                Dim gestione As New OrderManager()

                gestione.GenerateOrders(selezionato, f.GetSelectedChoice())
                ' Waits one second after generation before the main form activates the orders
                ' document.
                System.Threading.Thread.Sleep(1000)
                Startup.GetMainForm().GetWindowsUIView().ActivateDocument(Startup.GetMainForm().GetOrdersDocument())
            End If


        End Using

    End Sub

End Class
