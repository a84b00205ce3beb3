' Builds and emits the document's printed output and handles the lookup dialogs used while a
' document is being entered. The article and customer pickers return a code or a gid that goes
' through the same validation handlers as typed input, or is resolved straight against the XPO
' collections and session. PrintDocument is the shared entry point at emission: a negative total
' becomes a printed voucher, and any other total is sent to the output routine selected by
' DocumentAction. WriteReceiptFile and WriteGiftReceipts rebuild, on each call, the text file at
' AppPaths.GetReportsPath() from the document's rows in ordinamento order, along with its
' payments, loyalty data and barcode.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

#Region "DICHIARAZIONI"

#End Region

#Region "DICHIARAZIONI LOCALI"
    ''' <summary>
    ''' Ricerca uno o più articoli e li carica nel documento
    ''' </summary>
    Friend Function ImportArticlesFromSelection(_testoRicerca As String) As Boolean
        ' The filter is cleared first so that the picker is given the full article collection, not
        ' a subset left filtered by an earlier search.
        GetArticleCollection().Filter = Nothing
        Dim form As New ArticleSelectionForm2(GetArticleCollection(), _testoRicerca)
        Try

            ' When search text is given the picker allows only a single selection. With no text,
            ' multi-selection is allowed only while _isDirty is set.
            If Not String.IsNullOrWhiteSpace(_testoRicerca) Then
                form.EnableMultiSelect(False)
            Else
                form.EnableMultiSelect(_isDirty)
            End If

            If form.ShowDialog(ParentForm) = DialogResult.OK Then
                ' A single pick is pushed through OnCodeEntryValidating, exactly as if the code
                ' had been typed, so it takes the same lookup and row-adding path as manual entry.
                If Not form.IsMultiSelect() Then
                    GetMainTextEdit().Text = form.SelectedCode()
                    OnCodeEntryValidating(GetMainTextEdit(), New System.ComponentModel.CancelEventArgs)
                Else
                    Dim errBreak As New PriceTagCodeParser(ResourceStringResolver.GetString(358752024))
                    ' BeginDataUpdate batches the grid refresh across all added rows. The Finally
                    ' below always ends it, including on the early Return False, so the grid never
                    ' stays locked.
                    GetMainGridView().BeginDataUpdate()
                    Try
                        For Each selectedId As Guid In form.SelectedIds()
                            ' Each selected gid is resolved by filtering the secondary collection
                            ' to that gid. Only an exact single match is passed to ResolveLot.
                            GetSecondaryCollection().Filter = CriteriaOperator.Parse("[gid] = ?", selectedId)
                            If GetSecondaryCollection().Count = 1 Then
                                Dim articoloSelezionato As articolo = DirectCast(GetSecondaryCollection().[Object](0), articolo)
                                ' If ResolveLot returns False, the whole import stops and the
                                ' method returns False. Rows already added for earlier ids stay in
                                ' the document.
                                If Not ResolveLot(articoloSelezionato, Nothing) Then Return False
                            Else
                                ' A gid that matches zero objects or more than one shows an error,
                                ' and the loop moves on to the next selected id.
                                Dim articoloAmbiguoErr As New ErrorReporter(ResourceStringResolver.GetString(358743893), Nothing, ResourceStringResolver.GetString(358743882))
                                articoloAmbiguoErr.ShowErrorDialog(True)
                            End If
                        Next

                    Catch ex As Exception
                        Dim importErr As New ErrorReporter("Importazione non disponibile", ex, "Errore durante il caricamento degli articoli")
                        importErr.ShowErrorDialog(True)
                        Return False
                    Finally
                        GetMainGridView().EndDataUpdate()
                    End Try
                    RefreshCursorPosition()
                End If

                ' BeginInvoke posts FocusDocumentControl to run after the current message has been
                ' handled, while the code entry box takes focus right away.
                Me.BeginInvoke(New MethodInvoker(AddressOf FocusDocumentControl))
                GetMainTextEdit().Focus()
                Return True
            End If

            ' Reached when the dialog is cancelled. Focus returns to the code entry box and False
            ' tells the caller nothing was imported.
            GetMainTextEdit().Focus()
            Return False
        Finally
            form.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Opens the customer picker with no preset collection.
    ''' </summary>
    Friend Sub OpenCustomerLookup()
        SelectCustomer(Nothing)
    End Sub
    ''' <summary>
    ''' Ricerca un cliente e lo imposta nel documento
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SelectCustomer(defaultValue As DevExpress.Xpo.XPCollection)
        ' defaultValue is passed unchanged to the picker.
        Dim form As New CustomerPickerForm2(defaultValue)
        Try
            If form.ShowDialog(ParentForm) = DialogResult.OK Then
                ' The chosen gid is looked up in the main session. A hit becomes the document's
                ' customer and marks the customer as loaded before the display is refreshed.
                Me._customer = GetMainSession().FindObject(Of cliente)(CriteriaOperator.Parse("[gid] = ?", form.GetSelectedGuid()))
                If (Me._customer IsNot Nothing) Then
                    _clientLoaded = True
                    RefreshClientInfo()
                Else
                    ' When no cliente matches the gid, the picker's code is placed in the search
                    ' box and run through SearchClient, as for a typed search.
                    GetSearchEdit().Text = form.GetSelectedCode()
                    SearchClient(GetSearchEdit(), New System.ComponentModel.CancelEventArgs)
                End If
                GetMainTextEdit().Focus()
                Exit Sub
            End If

            ' On cancel the search box is cleared and focused, so the user can type a new search.
            GetSearchEdit().Text = String.Empty
            GetSearchEdit().Focus()

        Finally
            form.Dispose()
        End Try
    End Sub


    Private Sub OnDiscountButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        EditDiscount()
    End Sub

    ''' <summary>
    ''' The value returned by GetAmount is stored in CurrentQuantity. Cancelling the dialog leaves
    ''' CurrentQuantity unchanged.
    ''' </summary>
    Private Sub EditDiscount()
        Dim frm As New DiscountForm
        Try
            If frm.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK Then
                Me.CurrentQuantity = frm.GetAmount()
                GetMainTextEdit().Focus()
            End If

        Finally
            frm.Dispose()
        End Try
    End Sub

    Private Sub OnCodeLookupClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Uses ArticleSelectionForm with single selection only. The chosen id goes through the
        ' same validation path as typed codes.
        Dim form As New ArticleSelectionForm
        Try
            If form.ShowDialog(ParentForm) = DialogResult.OK Then
                GetMainTextEdit().Text = form.GetSelectedArticleId()
                OnCodeEntryValidating(GetMainTextEdit(), New System.ComponentModel.CancelEventArgs)
            End If
        Finally
            form.Dispose()
        End Try
    End Sub
    Private Sub OnActionButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        DeleteSelectedDoc()
    End Sub
    Private Sub OnConfirmButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        AddFidelityRedemption()

    End Sub

    ''' <summary>
    ''' Shared, so it can be called without a control instance. It works only on the docTes passed
    ''' in and on the static printing settings.
    ''' </summary>
    Friend Shared Sub PrintDocument(ByVal _dirTes As docTes, ByVal _datiPagamento As clsDatiPagamento, ByVal _pagamenti As List(Of clsPagamentoScontrino), ByVal _tipoPagamento As DocumentBuilder.PaymentType, ByVal _tipoEmissione As DocumentAction, ByVal frmParent As Form, ByVal triggerBarcodeDaScansionePromozioni As Boolean)
        ' A negative VAT-inclusive total is not sent to a printer; it becomes a voucher for the
        ' absolute amount. A zero or positive total goes to the Else branch.
        If _dirTes.totDocIvato < 0 Then
            ' When the setting equals the resource value, the user is asked first and answering No
            ' exits with no voucher. Otherwise only an information message is shown, and the
            ' voucher is always created.
            If stampaBuonoSeScontrinoNegativo = ResourceStringResolver.GetString(358640600) Then
                If XtraMessageBox.Show(ResourceStringResolver.GetString(358752014), ResourceStringResolver.GetString(358752092), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
            Else
                XtraMessageBox.Show(ResourceStringResolver.GetString(358752075), ResourceStringResolver.GetString(358752092), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Dim buono As New buoni(_dirTes.Session)
            buono.gid = System.Guid.NewGuid
            buono.dataCreazione = DateTime.Now
            buono.dataUltimaModifica = DateTime.Now
            ' For example, a totDocIvato of -15.00 gives a voucher importo of 15.00.
            buono.importo = Math.Abs(_dirTes.totDocIvato)
            ' Customers whose idCliente is below 100 get a free-text name entered in InputDialog3.
            ' Any other customer's name is built from descrizione and descrizione2.
            If _dirTes.idCliente.idCliente < 100 Then
                Dim inputCF As New InputDialog3
                Try
                    inputCF.ShowDialog(frmParent)
                    buono.nome = inputCF.GetInputEdit().Text
                Finally
                    inputCF.Dispose()
                End Try
            Else
                buono.nome = String.Format(ResourceStringResolver.GetString(358646157), _dirTes.idCliente.descrizione, _dirTes.idCliente.descrizione2)
            End If
            buono.barCode = PatternGenerator.GenerateFromPattern(6, ResourceStringResolver.GetString(358751896))
            ' The voucher is saved in the document's own session before printing, so it exists
            ' even if the preview is closed without printing.
            buono.Save()

            Dim lstBuoni As New List(Of buoni)
            lstBuoni.Add(buono)
            Dim rptLayoutBuono As New rptBuono
            Try
                ' A custom voucher layout file is loaded only when the call does not come from
                ' promotion barcode scanning and the file exists. Otherwise rptBuono keeps its
                ' built-in layout.
                If triggerBarcodeDaScansionePromozioni = False Then
                    If System.IO.File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710582), AppPaths.DocumentKind.BUONO)) Then
                        rptLayoutBuono.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710582), AppPaths.DocumentKind.BUONO))
                    End If
                End If
                rptLayoutBuono.DataSource = lstBuoni
                Dim ptb As New DevExpress.XtraReports.UI.ReportPrintTool(rptLayoutBuono)
                Try
                    rptLayoutBuono.PrintingSystem.ShowMarginsWarning = False
                    ' The main form's wait form is closed before the modal preview opens, so it
                    ' does not stay over the dialog.
                    Startup.GetMainForm().CloseWaitForm()
                    Dim hf As New ReceiptPreviewHandler
                    Dim previewForm As DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx = ptb.PreviewRibbonForm
                    hf.Target = Startup.GetMainForm()
                    ' hf, with the main form as Target, runs HandleRefresh once the ribbon preview
                    ' form is shown.
                    AddHandler previewForm.Shown, AddressOf hf.HandleRefresh

                    ptb.ShowRibbonPreviewDialog()

                Finally
                    ' The print tool is disposed in an inner Finally and the report in the outer
                    ' one, so both are released even if the preview throws.
                    ptb.Dispose()
                End Try
            Finally
                rptLayoutBuono.Dispose()
            End Try

        Else
            ' If IsNotReceiptLine matches none of the rows, nothing is emitted. An alert is shown
            ' on the dashboard when one exists, otherwise in a message box.
            If _dirTes.docRigs.AsEnumerable().Count(AddressOf IsNotReceiptLine) = 0 Then
                If Startup.GetMainForm().GetDashboard() IsNot Nothing Then
                    Startup.GetMainForm().GetDashboard().ShowAlert(ResourceStringResolver.GetString(358751883), ResourceStringResolver.GetString(358751977), False, ImageResources.NoIcon)
                Else
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358751977), ResourceStringResolver.GetString(358751883), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return
            End If

            ' Hands the document, its customer data and the payments to the routine for the chosen
            ' emission mode. A DocumentAction not listed here produces no output.
            Select Case _tipoEmissione
                Case DocumentAction.ReceiptFile
                    WriteReceiptFile(_dirTes, _datiPagamento, _dirTes.datiCliente, _pagamenti)
                Case DocumentAction.ReceiptWriter
                    ReceiptWriter.WriteReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.ReceiptPrinter3
                    ReceiptPrinter3.PrintReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.FiscalPrinter
                    Dim fiscale As New FiscalPrinter
                    fiscale.PrintReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.ReceiptPrinter6
                    Dim stampante6 As New ReceiptPrinter6
                    stampante6.PrintFiscalReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.ReceiptPrinter7
                    Dim stampante7 As New ReceiptPrinter7
                    stampante7.WriteReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.ReceiptPrinter
                    Dim stampante As New ReceiptPrinter
                    stampante.PrintReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.Export
                    Dim esporta As New ExportPaths
                    esporta.ExportReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.CefPrinter
                    Dim driverCef As New CefPrinterDriver
                    driverCef.PrintReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.PaymentReceipt
                    Dim stampante5 As New ReceiptPrinter5
                    stampante5.WritePaymentReceipt(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.ReceiptPrinter2
                    Dim stampante2 As New ReceiptPrinter2
                    stampante2.PrintReceiptDocument(_dirTes, _dirTes.datiCliente, _tipoPagamento, _datiPagamento, _pagamenti)
                Case DocumentAction.Xml
                    BuildDocumentXml(_dirTes)
            End Select

        End If
    End Sub

    Friend Shared Sub WriteReceiptFile(ByVal _dirTes As docTes, ByVal _datiPagamento As clsDatiPagamento, _datiCliente As String, ByVal _pagamenti As List(Of clsPagamentoScontrino))

        ' Adds an ascending sort on ordinamento so that rows are written in display order.
        _dirTes.docRigs.Sorting.Add(New SortProperty("ordinamento", DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' append is False, so each call overwrites the file at the reports path.
        Dim txt As New IO.StreamWriter(AppPaths.GetReportsPath(), False)
        Try

            txt.WriteLine(ResourceStringResolver.GetString(358669855))

            txt.WriteLine(ResourceStringResolver.GetString(358669827))
            If Not String.IsNullOrWhiteSpace(_datiCliente) Then
                txt.WriteLine(ResourceStringResolver.GetString(358669936))
                txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669934), _datiCliente))
            End If

            Dim totaleDovuto As Decimal = 0
            ' Rows flagged NOScontrino are skipped entirely. They are neither printed nor counted
            ' in totaleDovuto.
            For Each rig As docRig In _dirTes.docRigs
                If rig.NOScontrino = True Then
                Else
                    ' The total sums Qta times listinoIvato for each printed row. For example, 2 ×
                    ' 5.00 plus 1 × 3.50 gives 13.50.
                    totaleDovuto += (rig.Qta * rig.listinoIvato)
                    ' A failure while formatting one row is reported and the loop goes on. That
                    ' row's amount is already in totaleDovuto.
                    Try
                        ' Rows without an article print only their till description. Apostrophes
                        ' are replaced by spaces, so L'ARTE becomes L ARTE.
                        If rig.idArticolo Is Nothing Then
                            txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669891), rig.desCassa.Replace("'"c, " "c)))
                        Else

                            ' With discount lines enabled and a positive quantity, a row whose
                            ' listinoNettoIvato exceeds listinoIvato prints at the higher price,
                            ' then a discount line. For example, prices of 12.00 and 10.00 with
                            ' Qta 2 give a discount of 4.00.
                            If LoadPrintDiscountLine() AndAlso (rig.Qta > 0 And (rig.listinoNettoIvato - rig.listinoIvato) > 0) Then
                                ' Each number is formatted and then has every comma replaced by a
                                ' dot, so a culture output such as 1,50 is written as 1.50.
                                txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669754), rig.idDipartimento.idDipartimento, rig.Qta.ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c), rig.listinoNettoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c), rig.desCassa.Replace("'"c, " "c)))
                                txt.WriteLine(ResourceStringResolver.GetString(358669797) & ((rig.listinoNettoIvato - rig.listinoIvato) * rig.Qta).ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c))
                            Else
                                ' The quantity is printed as its absolute value. A negative
                                ' quantity is marked by the suffix appended below.
                                Dim str As String = String.Format(ResourceStringResolver.GetString(358669754), rig.idDipartimento.idDipartimento, Math.Abs(rig.Qta).ToString(ResourceStringResolver.GetString(358669706)).Replace(","c, "."c), rig.listinoIvato.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c), rig.desCassa.Replace("'"c, " "c))
                                If rig.Qta < 0 Then
                                    str &= ResourceStringResolver.GetString(358669779)
                                End If
                                txt.WriteLine(str)
                            End If
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter("Stampa non disponibile", ex, "Errore durante la stampa")
                        reporter.ShowErrorDialog(False)
                    End Try

                End If
            Next

            Dim stampaBfatto As Boolean = False
            ' The marker line is written at most once. stampaBfatto blocks a second copy when the
            ' loyalty data and the barcode are both enabled.
            If _datiPagamento IsNot Nothing AndAlso _datiPagamento.IsFidelityEnabled() Then
                txt.WriteLine(ResourceStringResolver.GetString(358669572))
                stampaBfatto = True
            End If

            Dim stampaBarcode As Boolean = scontrino_StampaBarcode
            If Not stampaBfatto And stampaBarcode Then
                txt.WriteLine(ResourceStringResolver.GetString(358669572))
                stampaBfatto = True
            End If

            ' A single payment equal to totaleDovuto is labelled from the document's
            ' modalitaPagamento text. For example, one payment of 13.50 against 13.50 takes this
            ' path, while 10.00 plus 3.50 goes to the per-payment loop.
            If _pagamenti.Count = 1 AndAlso _pagamenti(0).importo = totaleDovuto Then
                If _dirTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eADEBITO) Then
                    txt.WriteLine(ResourceStringResolver.GetString(358669687))
                ElseIf _dirTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBANCOMAT) Then
                    txt.WriteLine(ResourceStringResolver.GetString(358669671) & CStr(ReceiptPrinter4.GetBancomatCode()))
                ElseIf _dirTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eCCREDITO) Then
                    txt.WriteLine(ResourceStringResolver.GetString(358669671) & CStr(ReceiptPrinter4.GetCreditCardCode()))
                ElseIf _dirTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eADEBITO) Then
                    txt.WriteLine(ResourceStringResolver.GetString(358669671) & ReceiptPrinter4.GetDebitLabel())
                ElseIf _dirTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eASSEGNO) Or _dirTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBONIFICO) Then
                    txt.WriteLine(ResourceStringResolver.GetString(358669671) & CStr(ReceiptPrinter4.GetChequeCode()))
                Else
                    txt.WriteLine(ResourceStringResolver.GetString(358669654))
                End If
            Else
                ' Each payment writes its type label with Write and its amount with WriteLine, so
                ' both appear on one line.
                For Each Pag As clsPagamentoScontrino In _pagamenti
                    If Pag.eTipoPagamento = DocumentBuilder.PaymentType.eADEBITO Then
                        txt.Write(ResourceStringResolver.GetString(358669687))
                    ElseIf Pag.eTipoPagamento = DocumentBuilder.PaymentType.eBANCOMAT Then
                        txt.Write(ResourceStringResolver.GetString(358669671) & CStr(ReceiptPrinter4.GetBancomatCode()))
                    ElseIf Pag.eTipoPagamento = DocumentBuilder.PaymentType.eCCREDITO Then
                        txt.Write(ResourceStringResolver.GetString(358669671) & CStr(ReceiptPrinter4.GetCreditCardCode()))
                    ElseIf Pag.eTipoPagamento = DocumentBuilder.PaymentType.eADEBITO Then
                        txt.Write(ResourceStringResolver.GetString(358669671) & ReceiptPrinter4.GetDebitLabel())
                    ElseIf Pag.eTipoPagamento = DocumentBuilder.PaymentType.eASSEGNO Or Pag.eTipoPagamento = DocumentBuilder.PaymentType.eBONIFICO Then
                        txt.Write(ResourceStringResolver.GetString(358669671) & CStr(ReceiptPrinter4.GetChequeCode()))
                    ElseIf Pag.eTipoPagamento = DocumentBuilder.PaymentType.eRESTO Then
                        Continue For
                    Else
                        txt.Write(ResourceStringResolver.GetString(358669654))
                    End If
                    txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669638), Pag.importo.ToString(ResourceStringResolver.GetString(358669822)).Replace(","c, "."c)))
                Next
            End If

            ' The closing block is written only when a marker line was written above.
            If stampaBfatto Then
                If _datiPagamento IsNot Nothing AndAlso _datiPagamento.IsFidelityEnabled() Then
                    txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669641), DateFormatter.ToPrintable(LoyaltyPoints.GetPrimarySetting())))
                    ' Every loyalty label is padded to the longest setting length so the values
                    ' line up. For example, with a width of 12, Saldo is padded to 12 characters.
                    Dim larghezzaEtichetta As Integer = LoyaltyPoints.GetMaxSettingLength()
                    txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetSecondarySetting()).PadRight(larghezzaEtichetta), _datiPagamento.GetPreviousBalance()))
                    txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetTertiarySetting()).PadRight(larghezzaEtichetta), _datiPagamento.GetEarnedPoints()))
                    ' The redeemed and coupon lines appear only when their values are above zero.
                    ' The previous, earned and current balances are always written.
                    If _datiPagamento.GetRedeemedPoints() > 0 Then
                        txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetQuaternarySetting()).PadRight(larghezzaEtichetta), _datiPagamento.GetRedeemedPoints()))
                    End If
                    If _datiPagamento.GetCouponPoints() > 0 Then
                        txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetQuinarySetting()).PadRight(larghezzaEtichetta), _datiPagamento.GetCouponPoints()))
                    End If
                    txt.WriteLine(String.Format(ResourceStringResolver.GetString(358669472), DateFormatter.ToPrintable(LoyaltyPoints.GetSenarySetting()).PadRight(larghezzaEtichetta), _datiPagamento.GetCurrentBalance()))
                End If
                If stampaBarcode Then
                    Dim ean As String = String.Empty
                    Try
                        ' If GenerateEan throws, ean keeps its empty value. The error is shown,
                        ' and the barcode line below is still written with an empty code.
                        ean = DocumentBuilder.GenerateEan(_dirTes)
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                        reporter.SetDetails(ResourceStringResolver.GetString(358751795) & ean)
                        reporter.ShowErrorDialog(True)
                    End Try
                    txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751775), ean))
                End If
                txt.WriteLine(ResourceStringResolver.GetString(358669443))
            End If

            ' Close before the Finally's Dispose writes the file completely before the method
            ' returns.
            txt.Flush()
            txt.Close()
        Finally
            txt.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Genera il file di stampa degli scontrini regalo
    ''' </summary>
    ''' <param name="_dirTes"></param>
    ''' <remarks></remarks>
    Friend Shared Sub WriteGiftReceipts(ByVal _dirTes As docTes)
        ' Adds the same ordinamento sort as WriteReceiptFile. Unlike that method, rows flagged
        ' NOScontrino are not filtered out here.
        _dirTes.docRigs.Sorting.Add(New SortProperty("ordinamento", DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' One file per row in this mode, otherwise one file listing all rows.
        If UnoScontrinoRegaloPerOgniArticolo Then

            For Each rig As docRig In _dirTes.docRigs
                ' Each pass waits for the interval from LoadDefaultLimit() and then reopens the
                ' same reports path with append False, replacing the previous row's file.
                System.Threading.Thread.Sleep(LoadDefaultLimit())


                Try

                    Dim txt As New IO.StreamWriter(AppPaths.GetReportsPath(), False)
                    Try
                        txt.WriteLine(ResourceStringResolver.GetString(358751867))
                        Try

                            If rig.idArticolo Is Nothing Then
                                txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751848), rig.desCassa.Replace("'"c, " "c)))
                            Else
                                txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751811), rig.idArticolo.idArticolo, rig.idArticolo.descrizioneCassa))
                            End If
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358751652), ex, "Errore durante la stampa")
                            reporter.ShowErrorDialog(True)
                            ' Continue For leaves the inner Try, so the Finally still disposes the
                            ' writer. That row's file keeps only the header line, with no barcode
                            ' or trailer.
                            Continue For
                        End Try

                        If scontrinoRegalo_StampaBarcode Then
                            Dim ean As String = String.Empty
                            Try


                                ' The barcode is generated from the whole document, so every
                                ' per-row gift receipt carries the same code. It is written only
                                ' when non-blank.
                                ean = DocumentBuilder.GenerateEan(_dirTes)
                                If Not String.IsNullOrWhiteSpace(ean) Then txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751720), ean))
                            Catch ex As Exception
                                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                                reporter.SetDetails(ResourceStringResolver.GetString(358751795) & ean)
                                reporter.ShowErrorDialog(True)
                            End Try
                        End If

                        txt.Write(ResourceStringResolver.GetString(358751542))
                        txt.WriteLine(ResourceStringResolver.GetString(358751525))

                        txt.Flush()
                        txt.Close()
                    Finally
                        txt.Dispose()
                    End Try

                Catch ex As Exception
                    Dim uscita As String = String.Format(ResourceStringResolver.GetString(358751504), DateTime.Now)
                    Dim pth As String = IO.Path.Combine(AppPaths.GetStoredFolder(), uscita)
                    Dim wr As New IO.StreamWriter(pth)
                    Try
                        wr.WriteLine(ResourceStringResolver.GetString(358751613))
                        wr.WriteLine(ex.ToString)
                        wr.Flush()
                        wr.Close()
                    Finally
                        wr.Dispose()
                    End Try
                End Try

            Next

        Else
            ' Waits once for the LoadDefaultLimit() interval before overwriting the reports file
            ' with all rows.
            System.Threading.Thread.Sleep(LoadDefaultLimit())
            Dim txt As New IO.StreamWriter(AppPaths.GetReportsPath(), False)
            Try
                txt.WriteLine(ResourceStringResolver.GetString(358751867))
                For Each rig1 As docRig In _dirTes.docRigs
                    ' A row that fails to format is reported and left out, and the remaining rows
                    ' are still written.
                    Try

                        If rig1.idArticolo Is Nothing Then
                            txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751848), rig1.desCassa.Replace("'"c, " "c)))
                        Else


                            txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751811), rig1.idArticolo.idArticolo, rig1.idArticolo.descrizioneCassa))
                        End If
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter("Stampa non disponibile", ex, "Errore durante la stampa")
                        reporter.ShowErrorDialog(True)
                    End Try
                Next

                If scontrinoRegalo_StampaBarcode Then
                    Dim ean As String = String.Empty
                    Try
                        ean = DocumentBuilder.GenerateEan(_dirTes)
                        ' As in the per-row mode, the barcode line is written only for a non-blank
                        ' code. A generation error is reported and the line is left out.
                        If Not String.IsNullOrWhiteSpace(ean) Then txt.WriteLine(String.Format(ResourceStringResolver.GetString(358751720), ean))
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358663974), ex, ResourceStringResolver.GetString(358668687))
                        reporter.SetDetails(ResourceStringResolver.GetString(358751795) & ean)
                        reporter.ShowErrorDialog(True)
                    End Try

                End If
                ' The trailer is written with Write and then WriteLine, so both parts end up on
                ' the last line.
                txt.Write(ResourceStringResolver.GetString(358751542))
                txt.WriteLine(ResourceStringResolver.GetString(358751525))

                txt.Flush()
                txt.Close()
            Finally
                txt.Dispose()
            End Try
        End If

    End Sub
#End Region


End Class
