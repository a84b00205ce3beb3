' Sales documents: the sales archive (reopening a document in the till, reprinting an invoice or a receipt, turning a receipt
' into an invoice, deleting a document, choosing columns), the saved documents screen (deleting, printing, saving to XML,
' sending by mail, merging delivery notes into an invoice), the quotes page (print, mail, open in the till, status, convert,
' delete) and the till (sales and the documents it issues).

Public Class SalesTests
    Implements IDisposable

    ' The controls a screen leaves undisposed are finalized after each test, while the display is still there (Mono's
    ' finalizer of a control fails once the display is gone, at the end of the run).
    Public Sub Dispose() Implements IDisposable.Dispose
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ' The parts of a multipart mail as a mail reader finds them (what precedes the first boundary is no part): headers and
    ' decoded content.
    Private Shared Function MailParts(mail As String) As List(Of KeyValuePair(Of String, String))
        Dim boundary = Text.RegularExpressions.Regex.Match(mail, "boundary=""?([^""\r\n;]+)").Groups(1).Value
        Return mail.Split({"--" & boundary}, StringSplitOptions.None).Skip(1).Select(
            Function(part)
                Dim m = Text.RegularExpressions.Regex.Match(part, "^\r?\n(.*?)\r?\n\r?\n(.*)$", Text.RegularExpressions.RegexOptions.Singleline)
                Dim head = m.Groups(1).Value.ToLowerInvariant(), body = m.Groups(2).Value
                If head.Contains("base64") Then body = Text.Encoding.UTF8.GetString(Convert.FromBase64String(Text.RegularExpressions.Regex.Replace(body, "\s", "")))
                If head.Contains("quoted-printable") Then body = Text.RegularExpressions.Regex.Replace(body, "=\r?\n", "").Replace("=3D", "=")
                Return New KeyValuePair(Of String, String)(head, body)
            End Function).ToList()
    End Function

    ' Saved documents, send by mail: the text typed in the mail window reaches the mail the SMTP server gets, with the PDF.
    <Fact>
    Public Sub MailOfASavedDocumentCarriesTheTypedText()
        UseFreshStore()
        Dim docId = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim company As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .email = "negozio@example.com", .dataCreazione = Now, .dataUltimaModifica = Now}
            Dim customer As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi", .email = "rossi@example.com"}
            Dim d As New savedDocTes(uow) With {.gid = docId, .numDoc = 4, .idCliente = customer, .idAzienda = company, .dataCreazione = Now}
            uow.CommitChanges()
            Startup.SetCurrentCompany(company)
        End Using
        Dim mail As New LocalMailServer()
        MailSettings.SetSmtpHost("127.0.0.1")
        MailSettings.SetSmtpPort(mail.Port)
        Dim main = UseMainWindow()
        Dim answer As EventHandler = Sub()
                                         For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                             If TypeOf f Is EmailComposeForm AndAlso f.Visible Then
                                                 Dim dlg = DirectCast(f, EmailComposeForm)
                                                 dlg.GetBodyEditor().Focus()
                                                 dlg.GetBodyEditor().SelectedText = "Buongiorno, ecco il documento."
                                                 dlg.AcceptButton.PerformClick()
                                             ElseIf f.GetType().Name = "MessageBoxForm" Then
                                                 f.DialogResult = DialogResult.OK
                                             End If
                                         Next
                                     End Sub
        AddHandler Application.Idle, answer
        Try
            Using s As New Session()
                SavedDocumentService.SendDocumentByEmail(s.GetObjectByKey(Of savedDocTes)(docId), Nothing)
            End Using
        Finally
            RemoveHandler Application.Idle, answer
            main.Dispose()
            mail.Dispose()
        End Try
        Dim parts = MailParts(Assert.Single(mail.Messages))
        Assert.Contains(parts, Function(p) p.Value.Contains("Buongiorno, ecco il documento."))
        Assert.Contains(parts, Function(p) p.Key.Contains("attachment") AndAlso p.Value.StartsWith("%PDF"))
    End Sub

    ' The till as the main window's alert tile opens it, behind the licence check as Startup does after it: settings and a
    ' database of the test's own, built and seeded by the first start under the workstation id PrepareDatabase stores, with
    ' three articles (2.50, 4.00 and 25.00 with VAT, the seeded VAT code and department, stock 10) and a customer (105, with
    ' payment terms).
    Private Shared Function OpenTill(dir As String) As ctlEmissioneDocumento
        Dim dbFile = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(IO.Path.Combine(dir, "DatiCalex.mdb"), String.Empty, String.Empty)
        SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid.ToString(), ResourceStringResolver.GetString(358670069))
        Startup.InitializeNewDatabase(dbFile)
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(dbFile, AutoCreateOption.None)
        XpoDefault.Session = Nothing
        Using uow As New UnitOfWork()
            Dim iva = New XPCollection(Of codiciIVA)(uow).First()
            Dim dep = New XPCollection(Of Dipartimenti)(uow).First()
            Dim prices = {2.5D, 4D, 25D}
            For i = 0 To 2
                Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "A" & (i + 1), .descrizione = "Articolo " & (i + 1), .listinoVenditaIvato = prices(i), .listinoVendita = Math.Round(prices(i) / 1.22D, 2), .idCodiceIVA = iva, .idDipartimento = dep, .movimentaMagazzino = True, .giacenza = 10D}
            Next
            Dim terms As New pagamento(uow) With {.gid = Guid.NewGuid(), .descrizione = "Rimessa diretta", .idTipoPagamento = New XPCollection(Of tipoPagamento)(uow).First()}
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .descrizione = "Rossi", .idCliente = 105, .idTipoCliente = New XPCollection(Of tipoCliente)(uow).First(), .idPagamento = terms}
            Dim company As New Company(uow) With {.gid = Guid.NewGuid(), .dataCreazione = Now, .dataUltimaModifica = Now}
            uow.CommitChanges()
        End Using
        Using s As New Session()
            Startup.SetCurrentCompany(New XPCollection(Of Company)(s).First())
        End Using
        GetType(Startup).GetMethod("LoadConfigFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Dim main As New MainForm2()
        main.Show()
        Application.DoEvents()
        AllControls(main).OfType(Of Button)().Single(Function(b) b.Tag Is main.Tile87).PerformClick()
        Application.DoEvents()
        Return main.GetDashboard().Controls.OfType(Of ctlEmissioneDocumento)().Single()
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ' Adds the article with the code as the till's code lookup does once it has found it (the lookup's criteria are hidden).
    Private Shared Sub AddLine(till As ctlEmissioneDocumento, code As String)
        Dim art = New XPCollection(Of articolo)(till.GetMainSession()).Single(Function(a) a.idArticolo = code)
        GetType(ctlEmissioneDocumento).GetMethod("ResolveLot", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(till, New Object() {art, New PriceTagCodeParser(code)})
    End Sub

    ' Runs a till job on a till opened on a database of its own in dir (the settings folder too), then closes it.
    Friend Shared Sub WithTill(job As Action(Of ctlEmissioneDocumento, String))
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-till-" & Guid.NewGuid().ToString("N"))
        Using UseOwnSettings(dir)
            Dim till = OpenTill(dir)
            Try
                job(till, dir)
            Finally
                CloseTill(till)
            End Try
        End Using
    End Sub

    Private Shared Sub CloseTill(till As ctlEmissioneDocumento)
        Dim main = Startup.GetMainForm()
        till.ParentForm.Hide()
        main.Hide()
        main.GetScheduleForm()?.Dispose()
        ' The actions flyout, once shown, sits in its drop-down, out of the till's window.
        till.GetFlyoutPanel2().Dispose()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        main.Dispose()
        Startup.SetMainForm(Nothing)
        ' What the till's windows leave is finalized now, while the display is there (Mono's finalizers fail without it).
        GC.Collect()
        GC.WaitForPendingFinalizers()
        UseFreshStore()
    End Sub

    ' Job: a sale of two articles paid in cash at the till saves a receipt, numbered by the cash desk's counter, with its
    ' rows, total and payment, and takes the rows out of stock (a movement for each; the stock figures themselves are
    ' changed by hidden SQL).
    <Fact>
    Public Sub CashSaleSavesTheReceiptWithRowsTotalPaymentAndStockMovements()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            AddLine(till, "A2")
            till.sendButton.PerformClick()
            Using uow As New UnitOfWork()
                Dim doc = Assert.Single(New XPCollection(Of docTes)(uow))
                Assert.Equal(ResourceStringResolver.GetString(358640473), doc.tipoDoc)
                Assert.Equal(1, doc.numDoc)
                Assert.Equal(6.5D, doc.totDocIvato)
                Assert.Equal(ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eCASH), doc.modalitaPagamento)
                Assert.Equal({"A1", "A2"}, doc.docRigs.OrderBy(Function(r) r.nRiga).Select(Function(r) r.idArticolo.idArticolo))
                Assert.All(doc.docRigs, Sub(r) Assert.Equal(1D, r.Qta))
                Assert.Equal(CInt(DocumentBuilder.PaymentType.eCASH), Assert.Single(doc.pagamenti).tipoPagamento)
                Dim moved = New XPCollection(Of logMov)(uow).Select(Function(m) uow.GetObjectByKey(Of articolo)(m.articolo).idArticolo)
                Assert.Equal({"A1", "A2"}, moved.OrderBy(Function(x) x))
            End Using
            Assert.Equal(0, till.GetTempDocuments().Count)
        End Sub)
    End Sub

    ' Job: a document opened in a window of its own (as the sales archive opens one) and closed again leaves the till's sale as
    ' it was: its line is still read where the payment and saved documents windows read it, the main window's till.
    <Fact>
    Public Sub ClosingADocumentWindowKeepsTheTillsSale()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            Dim customer = New XPCollection(Of cliente)(till.GetMainSession()).Single(Function(c) c.idCliente = 105).gid
            Using other As New DocumentIssueForm(Guid.NewGuid(), DocumentBuilder.eTipoDocumento.FATTURA, customer)
            End Using
            Using s As New Session(Startup.GetMainForm().GetDashboard().GetDataLayer())
                Assert.Equal({"A1"}, New XPCollection(Of tmp.tmpDoc)(s).Select(Function(t) t.idArticolo))
            End Using
        End Sub)
    End Sub

    ' Job: parking a receipt at the till keeps its rows and customer aside and empties the till; recalling it (the import
    ' button, the parked receipt picked) brings them back.
    <Fact>
    Public Sub ParkedReceiptIsRecalledWithItsRowsAndCustomer()
        WithTill(Sub(till, dir)
            Using s As New Session()
                till.LoadClient(New XPCollection(Of cliente)(s).Single(Function(c) c.idCliente = 105).gid)
            End Using
            AddLine(till, "A1")
            AddLine(till, "A2")
            till._addButton.PerformClick()
            Assert.Equal(0, till.GetTempDocuments().Count)
            Assert.NotEqual("105", CStr(till.GetSearchEdit().EditValue))
            OnDialog(Of ReceiptPickerForm)(Sub(f) f.ConfirmButton.PerformClick())
            till.openButton.PerformClick()
            Assert.Equal({"A1", "A2"}, till.GetTempDocuments().Select(Function(t) t.idArticolo).OrderBy(Function(x) x))
            Assert.All(till.GetTempDocuments(), Sub(t) Assert.Equal(1D, t.qta))
            Assert.Equal("105", CStr(till.GetSearchEdit().EditValue))
        End Sub)
    End Sub

    ' A parked receipt's vouchers are read back under the names they are written with, so recalling it applies them again.
    <Fact>
    Public Sub ParkedVouchersAreReadBackAsWritten()
        UseFreshStore()
        Dim keys As New List(Of Guid)
        Dim xml As New Xml.XmlDocument()
        Using uow As New UnitOfWork(), ms As New IO.MemoryStream(), writer As New Xml.XmlTextWriter(ms, Text.Encoding.UTF8)
            Dim vouchers = Enumerable.Range(1, 2).Select(Function(i) New buoni(uow) With {.gid = Guid.NewGuid(), .importo = i}).ToList()
            keys.AddRange(vouchers.Select(Function(v) v.gid))
            writer.WriteStartElement("receipt")
            DocumentXml.WriteVouchersXml(vouchers, writer)
            writer.WriteEndElement()
            writer.Flush()
            ms.Position = 0
            xml.Load(ms)
        End Using
        Assert.Equal(keys, DocumentXml.ReadGuidList(xml))
    End Sub

    ' Jobs: a discount typed on a line (the discount cell's dialog) prices that line, and one given as a percentage on the
    ' whole document prices every line from its list price.
    <Fact>
    Public Sub LineAndDocumentDiscountsPriceTheLines()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            AddLine(till, "A2")
            Dim grid = AllControls(till._gridControl).OfType(Of DataGridView)().Single()
            Dim discountCell = grid.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.Tag Is till._columnDiscount).Index
            Dim discount = Sub(row As Integer, value As Decimal, wholeDocument As Boolean)
                               OnDialog(Of DiscountDialog2)(Sub(f)
                                                                AllControls(f).OfType(Of DevExpress.XtraEditors.SpinEdit)().Single().EditValue = value
                                                                AllControls(f).OfType(Of DevExpress.XtraEditors.CheckEdit)().First().Checked = wholeDocument
                                                                f.AcceptButton.PerformClick()
                                                            End Sub)
                               grid.CurrentCell = grid.Rows(row).Cells(discountCell)
                               grid.BeginEdit(True)
                           End Sub
            Dim price = Function(code As String) till.GetTempDocuments().Single(Function(t) t.idArticolo = code).totRigoIvato
            discount(0, 10D, False)
            Assert.Equal(2.25D, price("A1"))
            Assert.Equal(4D, price("A2"))
            discount(1, 20D, True)
            Assert.Equal(2D, price("A1"))
            Assert.Equal(3.2D, price("A2"))
        End Sub)
    End Sub

    ' Job: spreading a discount at the till (the amount to pay typed below the total, the rows ticked in the dialog) takes it
    ' from the ticked rows only: 31.50 brought to 25.50 over A2 (4.00) and A3 (25.00) takes 3.00 from each, and A1 (2.50),
    ' unticked and below that share, stays as it is. The till's total comes from a hidden expression, so the test gives it.
    <Fact>
    Public Sub SpreadDiscountTakesTheAmountFromTheTickedRowsOnly()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            AddLine(till, "A2")
            AddLine(till, "A3")
            GetType(ctlEmissioneDocumento).GetField("_discountTotal", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(till, 31.5D)
            till.GetSecondTextBox().Text = 25.5D.ToString()
            OnDialog(Of DiscountDialog)(Sub(f)
                                            Dim list = AllControls(f).OfType(Of CheckedListBox)().Single()
                                            list.SetItemChecked(list.Items.Cast(Of tmp.tmpDoc)().ToList().FindIndex(Function(t) t.idArticolo = "A1"), False)
                                            f.AcceptButton.PerformClick()
                                        End Sub)
            Using AnswerMessages()
                till._cancelButton.PerformClick()
            End Using
            Dim price = Function(code As String) till.GetTempDocuments().Single(Function(t) t.idArticolo = code).totRigoIvato
            Assert.Equal((2.5D, 1D, 22D), (price("A1"), price("A2"), price("A3")))
        End Sub)
    End Sub

    ' Job: an article in today's discount promotion is priced at the till with its discount there, found by the till's
    ' promotion lookup for the article; another article keeps its price, and a free one in it is added at 0. The till's list of
    ' today's promotions is selected by a hidden criterion, so the test gives it its rows.
    <Fact>
    Public Sub ArticleInAPromotionIsPricedWithItsDiscount()
        WithTill(Sub(till, dir)
            Using uow As New UnitOfWork()
                Dim promo As New promozione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Saldi", .tipo = 1, .dataInizio = Today, .dataFine = Today}
                promo.articoli.Add(New promozioneArticolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = "A1"), .sconto = 20D})
                ' A free article (price 0) in the promotion too: its line is added with a margin of 0.
                Dim a2 = New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = "A2")
                Dim free As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "FREE", .descrizione = "Omaggio", .idCodiceIVA = a2.idCodiceIVA, .idDipartimento = a2.idDipartimento}
                promo.articoli.Add(New promozioneArticolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = free, .sconto = 20D})
                uow.CommitChanges()
            End Using
            GetType(ctlEmissioneDocumento).GetField("_activePromotions", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(till, New XPCollection(Of promozioneArticolo)(till.GetMainSession()))
            AddLine(till, "A1")
            AddLine(till, "A2")
            AddLine(till, "FREE")
            Dim line = Function(code As String) till.GetTempDocuments().Single(Function(t) t.idArticolo = code)
            Assert.True(line("A1").isPromo)
            Assert.Equal(2D, line("A1").totRigoIvato)
            Assert.False(line("A2").isPromo)
            Assert.Equal(4D, line("A2").totRigoIvato)
            Assert.Equal((0D, 0D), (line("FREE").totRigoIvato, line("FREE").margine))
        End Sub)
    End Sub

    ' Job: with the tax code box ticked, the code typed when paying is printed on the receipt (saved with it).
    <Fact>
    Public Sub TaxCodeTypedWhenPayingIsSavedOnTheReceipt()
        WithTill(Sub(till, dir)
            AddLine(till, "A3")
            till.GetIncludeCheck().Checked = True
            OnDialog(Of FiscalCodeDialog)(Sub(f)
                                              f.SetFiscalCode("RSSMRA80A01H501U ")
                                              f.AcceptButton.PerformClick()
                                          End Sub)
            till.sendButton.PerformClick()
            Using uow As New UnitOfWork()
                Assert.Equal("RSSMRA80A01H501U", Assert.Single(New XPCollection(Of docTes)(uow)).datiCliente)
            End Using
        End Sub)
    End Sub

    ' Job: breaking packs into units at the till (the stock button) takes the packs out of stock and puts their units in.
    <Fact>
    Public Sub BreakingPacksMovesThePacksOutAndTheirUnitsIn()
        WithTill(Sub(till, dir)
            Dim pack As Guid
            Using uow As New UnitOfWork()
                Dim unit = New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = "A1")
                pack = New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "PK6", .descrizione = "Confezione da 6", .confezione = True, .articoloSingolo = unit, .pzPerConfezione = 6D, .movimentaMagazzino = True, .giacenza = 5D, .idCodiceIVA = unit.idCodiceIVA, .idDipartimento = unit.idDipartimento}.gid
                uow.CommitChanges()
            End Using
            OnDialog(Of ArticleQuantityDialog)(Sub(f)
                                                   f.BarcodeEdit.EditValue = pack
                                                   f.QuantityEdit.EditValue = 2D
                                                   f.OkButton.PerformClick()
                                               End Sub)
            till._removeButton.PerformClick()
            Using uow As New UnitOfWork()
                Dim moves = New XPCollection(Of logMov)(uow).Select(Function(m) uow.GetObjectByKey(Of articolo)(m.articolo).idArticolo & " " & m.qta.ToString("0")).OrderBy(Function(x) x)
                Assert.Equal({"A1 12", "PK6 2"}, moves)
            End Using
        End Sub)
    End Sub

    ' Job: an invoice from the till, behind its demo limit (the invoice window the print button opens once the count of invoices
    ' allows it, on the sale's rows and customer): with an invoice type picked, it is issued to the customer with the sale's rows.
    <Fact>
    Public Sub InvoiceFromTheTillIsIssuedWithTheSaleRows()
        WithTill(Sub(till, dir)
            till.LoadClient(New XPCollection(Of cliente)(till.GetMainSession()).Single(Function(c) c.idCliente = 105).gid)
            AddLine(till, "A1")
            AddLine(till, "A2")
            IssueFromWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, AddressOf PickInvoiceType)
            Using uow As New UnitOfWork()
                Dim invoice = Assert.Single(New XPCollection(Of docTes)(uow))
                Assert.Equal("Rossi", invoice.idCliente.descrizione)
                Assert.Equal(6.5D, invoice.totDocIvato)
                Assert.Equal({"A1", "A2"}, invoice.docRigs.Select(Function(r) r.idArticolo.idArticolo).OrderBy(Function(x) x))
            End Using
        End Sub)
    End Sub

    ' Till, invoice in the demo edition: the count of invoices is a hidden expression with no value, and a failed count stops
    ' the invoice as the till says: the print button shows its message, opens no invoice window, saves nothing and keeps the sale.
    <Fact>
    Public Sub DemoEditionRefusesAnInvoiceFromTheTill()
        WithTill(Sub(till, dir)
            till.LoadClient(New XPCollection(Of cliente)(till.GetMainSession()).Single(Function(c) c.idCliente = 105).gid)
            AddLine(till, "A1")
            Dim refused = DialogsDuring(Sub() till._printButton.PerformClick())
            Assert.Contains(ResourceStringResolver.GetString(358680245), Assert.Single(refused))
            Using uow As New UnitOfWork()
                Assert.Empty(New XPCollection(Of docTes)(uow))
            End Using
            Assert.Equal(1, till.GetTempDocuments().Count)
        End Sub)
    End Sub

    ' Job: a quote from the till, behind its licence gate (the window the order button opens when the licence allows it, on
    ' the sale's rows and customer): saving it keeps the rows as a quote for the customer, and the delivery address typed in
    ' its delivery field as the quote's delivery destination.
    <Fact>
    Public Sub QuoteFromTheTillBehindItsGateKeepsTheSaleRows()
        WithTill(Sub(till, dir)
            Dim customer = New XPCollection(Of cliente)(till.GetMainSession()).Single(Function(c) c.idCliente = 105)
            till.LoadClient(customer.gid)
            AddLine(till, "A1")
            AddLine(till, "A2")
            Using answers = AnswerMessages(), quote As New DataEntryForm2(customer, till.GetSecondarySession(), Guid.Empty)
                OnDialog(Of DataEntryForm2)(Sub(f)
                                                f.noteEdit.Text = "Via Verdi 3"
                                                f.btnsalva.PerformClick()
                                            End Sub)
                Assert.Equal(DialogResult.OK, quote.ShowDialog(till.ParentForm))
            End Using
            Using uow As New UnitOfWork()
                Dim saved = Assert.Single(New XPCollection(Of savedDocTes)(uow))
                Assert.Equal("Rossi", saved.idCliente.descrizione)
                Assert.Equal({"A1", "A2"}, saved.savedDocRigs.Select(Function(r) r.idArticolo.idArticolo).OrderBy(Function(x) x))
                Assert.Equal("Via Verdi 3", Assert.Single(New XPCollection(Of savedDocDati)(uow)).destinazioneAlt1)
            End Using
        End Sub)
    End Sub

    ' Job: a delivery note from the till, behind its licence gate (the window the delivery note button opens when the licence
    ' allows it, on the sale's rows and customer): saving it keeps the rows as a delivery note for the customer, with its
    ' transport data.
    <Fact>
    Public Sub DeliveryNoteFromTheTillBehindItsGateKeepsTheSaleRows()
        WithTill(Sub(till, dir)
            till.LoadClient(New XPCollection(Of cliente)(till.GetMainSession()).Single(Function(c) c.idCliente = 105).gid)
            AddLine(till, "A1")
            AddLine(till, "A3")
            IssueFromWindow(till, DocumentBuilder.eTipoDocumento.DeliveryNote)
            Using uow As New UnitOfWork()
                Dim saved = Assert.Single(New XPCollection(Of savedDocTes)(uow))
                Assert.Equal(("Rossi", DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.DeliveryNote)), (saved.idCliente.descrizione, saved.tipoDoc))
                Assert.Equal({"A1", "A3"}, saved.savedDocRigs.Select(Function(r) r.idArticolo.idArticolo).OrderBy(Function(x) x))
                Assert.Equal(saved.gid, Assert.Single(New XPCollection(Of savedDocDati)(uow)).idDocTes.gid)
            End Using
        End Sub)
    End Sub

    ' Opens the invoice (or delivery) window on the till's sale to its customer, as the till does once its check passes, and
    ' saves it with its invoice button after fill (if any), answering the messages; gives the number the window showed.
    Private Shared Function IssueFromWindow(till As ctlEmissioneDocumento, kind As DocumentBuilder.eTipoDocumento, Optional fill As Action(Of DataEntryForm3) = Nothing) As String
        Dim shown As String = Nothing
        Assert.Equal(DialogResult.OK, InDocumentWindow(till, kind, Sub(f)
                                                                        fill?.Invoke(f)
                                                                        shown = f.GetTextEdit1().Text
                                                                        f.GetInvoiceButton().PerformClick()
                                                                    End Sub))
        Return shown
    End Function

    ' Opens that window and runs act in it, answering the messages; gives how the window closed.
    Private Shared Function InDocumentWindow(till As ctlEmissioneDocumento, kind As DocumentBuilder.eTipoDocumento, act As Action(Of DataEntryForm3)) As DialogResult
        Dim customer = New XPCollection(Of cliente)(till.GetMainSession()).Single(Function(c) c.idCliente = 105)
        Using answers = AnswerMessages(), window As New DataEntryForm3(customer, till.GetSecondarySession(), New List(Of DocumentEntry), 0, till.GetAssigneeId(), kind, Guid.Empty)
            OnDialog(Of DataEntryForm3)(act)
            Return window.ShowDialog(till.ParentForm)
        End Using
    End Function

    Private Shared Sub PickInvoiceType(f As DataEntryForm3)
        f.GetCurrencyLookUp().EditValue = CType(f.GetCurrencyLookUp().Properties.DataSource, XPCollection).Cast(Of fatturaTipi)().Single(Function(t) t.sigla = "TD01").gid
    End Sub

    ' Job: invoices issued one after the other in the invoice window are numbered in turn: each shows and takes the invoice
    ' counter's next number (1, then 2) and moves the counter on to it.
    <Fact>
    Public Sub InvoicesAreNumberedInTurnFromTheInvoiceCounter()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            Assert.Equal({"1", "2"}, {IssueFromWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, AddressOf PickInvoiceType), IssueFromWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, AddressOf PickInvoiceType)})
            Using uow As New UnitOfWork()
                Assert.Equal({1, 2}, New XPCollection(Of docTes)(uow).Select(Function(d) d.numDoc).OrderBy(Function(n) n))
            End Using
            Assert.Equal(2, InvoiceController.LoadNextNumber())
        End Sub)
    End Sub

    ' The invoice window's limit of three holds for every button that saves: with the invoice counter at 3 (three invoices,
    ' 1 to 3) the window shows -1 with its action drop-down off, whose popup holds the credit note and invoice buttons, so
    ' no button a user can reach (shown and enabled) saves a fourth.
    <Fact>
    Public Sub InvoiceWindowOverItsLimitLeavesNoButtonThatSaves()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            For i = 1 To 3
                IssueFromWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, AddressOf PickInvoiceType)
            Next
            InDocumentWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, Sub(f)
                                                                                PickInvoiceType(f)
                                                                                For Each b In {f.GetActionDropDown(), f.GetCreditNoteButton(), f.GetInvoiceButton()}
                                                                                    If b.CanSelect Then b.PerformClick()
                                                                                Next
                                                                                f.Close()
                                                                            End Sub)
            Using uow As New UnitOfWork()
                Assert.Equal({1, 2, 3}, New XPCollection(Of docTes)(uow).Select(Function(d) d.numDoc).OrderBy(Function(n) n))
            End Using
        End Sub)
    End Sub

    ' Job: each invoice series made in the configuration window counts on its own: invoices of series B, A, then B, chosen in
    ' the invoice window, are numbered 1, 1 and 2 from their series' counters, which they move on, not the invoice counter.
    <Fact>
    Public Sub InvoiceOfASeriesMovesThatSeriesCounterOnly()
        WithTill(Sub(till, dir)
            Using answers = AnswerMessages(), cfg As New ConfigurationForm()
                cfg.Show()
                For Each name In {"A", "B"}
                    OnDialog(Of NameDialog)(Sub(d)
                                                d.SetText(name)
                                                d.OkButton.PerformClick()
                                            End Sub)
                    DirectCast(AllControls(cfg).Single(Function(c) c.Name = "CreateInvoiceSeries"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Next
            End Using
            Dim series = New XPCollection(Of fattureSerie)(till.GetMainSession()).ToDictionary(Function(s) s.serie, Function(s) s.gid)
            AddLine(till, "A1")
            Dim issue = Function(name As String) IssueFromWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, Sub(f)
                                                                                                                   f.GetCategoryLookUp().EditValue = series(name)
                                                                                                                   PickInvoiceType(f)
                                                                                                               End Sub)
            Assert.Equal({"1", "1", "2"}, {issue("B"), issue("A"), issue("B")})
            Using uow As New UnitOfWork()
                Assert.Equal({"A1", "B1", "B2"}, New XPCollection(Of docTes)(uow).Select(Function(d) d.serie.serie & d.numDoc).OrderBy(Function(x) x))
                Assert.Equal({1, 2}, New XPCollection(Of fattureSerie)(uow).OrderBy(Function(s) s.serie).Select(Function(s) s.costante.Valore))
            End Using
            Assert.Equal(0, InvoiceController.LoadNextNumber())
        End Sub)
    End Sub

    ' Job: delivery vouchers issued one after the other in the delivery window (the delivery note's own numbering waits
    ' behind a licence feature) take their counter's numbers in turn, 1 then 2, and not the packages typed in the transport.
    <Fact>
    Public Sub DeliveryVouchersAreNumberedInTurnFromTheirCounter()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            Dim packages As Action(Of DataEntryForm3) = Sub(f) f.GetQuantitySpin().EditValue = 5D
            Assert.Equal({"1", "2"}, {IssueFromWindow(till, DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA, packages), IssueFromWindow(till, DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA, packages)})
            Using uow As New UnitOfWork()
                Assert.Equal({1, 2}, New XPCollection(Of savedDocTes)(uow).Select(Function(d) d.numDoc).OrderBy(Function(n) n))
            End Using
        End Sub)
    End Sub

    ' Job: the till's operator button offers a tile for each operator still in use, not for one deleted.
    <Fact>
    Public Sub OperatorButtonOffersTheOperatorsInUse()
        WithTill(Sub(till, dir)
            Dim anna As Guid
            Using uow As New UnitOfWork()
                anna = New staff(uow) With {.gid = Guid.NewGuid(), .nome = "Anna", .attivo = True}.gid
                Dim gone As New staff(uow) With {.gid = Guid.NewGuid(), .nome = "Bruno", .deleted = True}
                uow.CommitChanges()
            End Using
            till.logoButton.PerformClick()
            Application.DoEvents()
            Try
                Assert.Equal({anna}, till.thirdFlyoutContent.TileContainer.Items.Cast(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile)().Select(Function(t) CType(t.Tag, Guid)))
            Finally
                till.GetFlyoutPanel().Dispose()
            End Try
        End Sub)
    End Sub

    ' Job: a cash movement from the till's actions (its "?" item's flyout) is recorded for this workstation, in or out.
    <Fact>
    Public Sub CashMovementFromTheTillActionsIsRecordedForTheWorkstation()
        WithTill(Sub(till, dir)
            till.saveBarButton.PerformClick()
            OnDialog(Of CashMovementForm)(Sub(f)
                                              f.OutflowCheck.Checked = True
                                              f.AmountSpin.EditValue = 20D
                                              f.NoteMemo.Text = "versamento"
                                              f.OkButton.PerformClick()
                                          End Sub)
            AllControls(till.secondFlyoutContent).OfType(Of DevExpress.XtraEditors.SimpleButton)().Single(Function(b) b.Text = "Movimento di cassa").PerformClick()
            Using uow As New UnitOfWork()
                Dim m = Assert.Single(New XPCollection(Of movimentiDiCassa)(uow))
                Assert.Equal(-20D, m.importo)
                Assert.Equal("versamento", m.note)
                Assert.Equal(New Guid(AppPaths.LoadStoredAppId()), m.postazione.gid)
            End Using
        End Sub)
    End Sub

    ' Job: customising the till from its actions: the columns list shows the rows grid's columns beside the till, a column
    ' unchecked there is hidden when the list closes, and keeping the layout is refused without a licence.
    <Fact>
    Public Sub TillColumnsAreCustomisedFromItsActionsAndKeepingThemNeedsALicence()
        WithTill(Sub(till, dir)
            Dim refused As Boolean
            till.saveBarButton.PerformClick()
            AllControls(till.secondFlyoutContent).OfType(Of DevExpress.XtraEditors.SimpleButton)().Single(Function(b) b.Text = "Colonne").PerformClick()
            Dim list = Application.OpenForms.OfType(Of Form)().SelectMany(Function(f) AllControls(f)).OfType(Of CheckedListBox)().Single()
            list.SetItemChecked(list.Items.IndexOf("sconto"), False)
            Dim tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     Dim box = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                     If box Is Nothing Then Return
                                     tmr.Dispose()
                                     refused = True
                                     box.Close()
                                 End Sub
            tmr.Start()
            list.FindForm().Close()
            Assert.False(till._columnDiscount.Visible)
            Assert.True(till._columnQuantity.Visible)
            Assert.True(refused)
        End Sub)
    End Sub

    ' Job: a split payment at the till (the split button's window, a deposit paid in cash for the customer) keeps the sale's
    ' rows as a saved document holding the deposit. (The deposit lines that follow, one for each department and VAT code, are
    ' priced on the generic article, which is found by the hidden criterion 358650635: the job stops there.)
    <Fact>
    Public Sub SplitPaymentKeepsTheSaleWithItsDeposit()
        WithTill(Sub(till, dir)
            Using s As New Session()
                till.LoadClient(New XPCollection(Of cliente)(s).Single(Function(c) c.idCliente = 105).gid)
            End Using
            AddLine(till, "A1")
            AddLine(till, "A3")
            OnDialog(Of PaymentForm4)(Sub(f)
                                          f.AmountEdit.EditValue = 10D
                                          f.CashButton.PerformClick()
                                      End Sub)
            Using AnswerMessages()
                till.pasteButton.PerformClick()
            End Using
            Using uow As New UnitOfWork()
                Dim saved = Assert.Single(New XPCollection(Of savedDocTes)(uow))
                Assert.Equal((10D, "Rossi"), (saved.acconto, saved.idCliente.descrizione))
                Assert.Equal({"A1", "A3"}, saved.savedDocRigs.Select(Function(r) r.idArticolo.idArticolo).OrderBy(Function(x) x))
            End Using
        End Sub)
    End Sub

    ' Job: paying at the till with a gift card (the gift card button's window, the card's code typed, paid in cash): the
    ' receipt is saved and the card's balance is used for the sale's total.
    <Fact>
    Public Sub GiftCardPaymentAtTheTillUsesTheCardBalance()
        WithTill(Sub(till, dir)
            Using uow As New UnitOfWork()
                Dim card As New giftCard(uow) With {.gid = Guid.NewGuid(), .bCode = "GC9", .intestatario = "Rossi"}
                Dim load As New giftCardsMovimento(uow) With {.gid = Guid.NewGuid(), .giftCard = card, .valore = 50D}
                uow.CommitChanges()
            End Using
            AddLine(till, "A1")
            AddLine(till, "A2")
            ' The sale's total, as the till's on-screen total (the hidden expression 358667916) would give it.
            GetType(ctlEmissioneDocumento).GetField("_discountTotal", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(till, 6.5D)
            OnDialog(Of GiftCardPaymentForm)(Sub(f)
                                                 f.CodeEdit.Text = "GC9"
                                                 f.ValidateChildren()
                                                 f.CashButton.PerformClick()
                                             End Sub)
            Using AnswerMessages()
                till.undoButton.PerformClick()
            End Using
            Using uow As New UnitOfWork()
                Dim receipt = Assert.Single(New XPCollection(Of docTes)(uow))
                Assert.Equal((6.5D, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eCASH)), (receipt.totDocIvato, receipt.modalitaPagamento))
                Assert.Equal(43.5D, New XPCollection(Of giftCard)(uow).Single().bilancio)
            End Using
        End Sub)
    End Sub

    ' The rows of the document that find opens in the till's rows window (its button), all picked, brought into the till
    ' with their quantity negated. The window lists the document's rows by the hidden criterion 358860201, which the test
    ' lifts, as its own step.
    Private Shared Sub TakeRowsBack(till As ctlEmissioneDocumento, find As Action(Of DocumentRowsForm))
        OnDialog(Of DocumentRowsForm)(Sub(f)
                                          find(f)
                                          f.Rows.Criteria = Nothing
                                          f.Rows.Reload()
                                          f.RowsView.SelectAll()
                                          f.SelectRowsButton.PerformClick()
                                      End Sub)
        Using AnswerMessages()
            till.copyButton.PerformClick()
        End Using
    End Sub

    ' Job: a return at the till: the rows window finds today's last receipt with its today button, and the rows picked there
    ' come back into the till with their quantity negated.
    <Fact>
    Public Sub ReturnBringsTheReceiptRowsBackNegated()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            AddLine(till, "A2")
            till.sendButton.PerformClick()
            TakeRowsBack(till, Sub(f) f.TodayButton.PerformClick())
            Assert.Equal({"A1 -1", "A2 -1"}, till.GetTempDocuments().Select(Function(t) t.idArticolo & " " & t.qta.ToString("0")).OrderBy(Function(x) x))
        End Sub)
    End Sub

    ' Job: a credit note from an invoice: the rows window finds the invoice by its date and number, its rows come into the
    ' till negated, a line's discount with them, and the invoice window saves them with its credit note button. The invoice
    ' holds its rows as the till prices them: 2 x D10 (10.00 + 22%) at 10% off (10.98 with VAT) and 1 x U05 (5.00 + 22%).
    <Fact>
    Public Sub CreditNoteFromAnInvoiceKeepsItsLineDiscount()
        WithTill(Sub(till, dir)
            Dim invoice As docTes
            Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
                Dim vat = New XPCollection(Of codiciIVA)(uow).First()
                With DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "D10", .descrizione = "Vaso", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idCodiceIVA = vat}, scratch, 2D)
                    .sconto = 10D : .listinoIvato = 10.98D : .listino = 9D : .totRigo = 18D : .totRigoIvato = 21.96D
                    .Save()
                End With
                DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "U05", .descrizione = "Tazza", .listinoVendita = 5D, .listinoVenditaIvato = 6.1D, .idCodiceIVA = vat}, scratch, 1D)
                invoice = New DocumentBuilder(uow).IssueDocument(New XPCollection(Of tmp.tmpDoc)(scratch), DocumentBuilder.PaymentType.eFATTURATO, Nothing, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.FATTURA), Nothing, Guid.Empty, Guid.Empty, "", Nothing, True, False, Nothing)
                uow.CommitChanges()
            End Using
            TakeRowsBack(till, Sub(f)
                                   f.DateEdit.EditValue = Today
                                   f.QuantityEdit.EditValue = invoice.numDoc
                                   f.ApplyButton.PerformClick()
                               End Sub)
            InDocumentWindow(till, DocumentBuilder.eTipoDocumento.FATTURA, Sub(f)
                                                                                PickInvoiceType(f)
                                                                                f.GetCreditNoteButton().PerformClick()
                                                                            End Sub)
            Using uow As New UnitOfWork()
                Dim note = New XPCollection(Of docTes)(uow).Single(Function(d) d.gid <> invoice.gid)
                Assert.Equal((-23D, -28.06D), (note.totDoc, note.totDocIvato))
                Assert.Equal(10D, note.docRigs.Single(Function(r) r.idArt = "D10").sconto)
            End Using
        End Sub)
    End Sub

    ' Job: lines loaded into the till from a file (the import button, a file picked in its browse dialog), as the saved
    ' documents page exports one: each article comes in with its quantity.
    <Fact>
    Public Sub LinesAreLoadedFromAnExportedFile()
        WithTill(Sub(till, dir)
            Dim file = IO.Path.Combine(dir, "righe.nf")
            Using uow As New UnitOfWork()
                Dim d As New savedDocTes(uow) With {.gid = Guid.NewGuid()}
                For Each line In {("A1", 2D), ("A3", 1D)}
                    Dim r As New savedDocRig(uow) With {.gid = Guid.NewGuid(), .idSavedDocTes = d, .idArticolo = New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = line.Item1), .Qta = line.Item2}
                Next
                uow.CommitChanges()
                SavedDocumentService.ExportDocumentToXml(d, file)
            End Using
            OnDialog(Of ReceiptPickerForm)(Sub(f)
                                               ChooseFile(file)
                                               f.BrowseButton.PerformClick()
                                           End Sub)
            Using AnswerMessages()
                till.openButton.PerformClick()
            End Using
            Assert.Equal({"A1 2", "A3 1"}, till.GetTempDocuments().Select(Function(t) t.idArticolo & " " & t.qta.ToString("0")).OrderBy(Function(x) x))
        End Sub)
    End Sub

    ' Job: the pro-forma bill (the pre-bill button's window, print) prints the sale's rows on the bill's report (shown in the
    ' preview here, where no printer is installed), keeps the bill as a pre-bill and empties the till.
    <Fact>
    Public Sub ProFormaBillIsPrintedAndKept()
        WithTill(Sub(till, dir)
            AddLine(till, "A1")
            AddLine(till, "A3")
            OnDialog(Of PreContoDialog)(Sub(f) f.PrintButton.PerformClick())
            Using AnswerMessages()
                till.selectButton.PerformClick()
            End Using
            Dim printed = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx)().Single().Controls.OfType(Of TextBox)().Single().Lines
            Assert.Contains(printed, Function(l) l.Contains("Articolo 1"))
            Assert.Contains(printed, Function(l) l.Contains("Articolo 3"))
            Using uow As New UnitOfWork()
                Assert.Equal(CStr(PrinterSettings.ReceiptKind.PRE_CONTO), Assert.Single(New XPCollection(Of tmpObj)(uow)).myType)
            End Using
            Assert.Equal(0, till.GetTempDocuments().Count)
        End Sub)
    End Sub

    ' Job 88: deleting a saved document removes it with its rows and transport data, and leaves the others.
    <Fact>
    Public Sub DeletesASavedDocumentWithItsRowsAndData()
        UseFreshStore()
        Dim gone As Guid, kept As Guid
        Using uow As New UnitOfWork()
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .movimentaMagazzino = False}
            For i = 1 To 2
                Dim d As New savedDocTes(uow) With {.gid = Guid.NewGuid(), .numDoc = i}
                Dim r As New savedDocRig(uow) With {.gid = Guid.NewGuid(), .idSavedDocTes = d, .idArticolo = art, .Qta = 3D}
                Dim t As New savedDocDati(uow) With {.gid = Guid.NewGuid(), .idDocTes = d}
                If i = 1 Then gone = d.gid Else kept = d.gid
            Next
            uow.CommitChanges()
        End Using

        Using s As New Session()
            SavedDocumentService.DeleteSavedDocument(gone, s, True, "x")
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal(kept, Assert.Single(New XPCollection(Of savedDocTes)(uow)).gid)
            Assert.Equal(kept, Assert.Single(New XPCollection(Of savedDocRig)(uow)).idSavedDocTes.gid)
            Assert.Equal(kept, Assert.Single(New XPCollection(Of savedDocDati)(uow)).idDocTes.gid)
        End Using
    End Sub

    ' Till, recall a parked receipt: the picker lists the receipts the till parked as saved receipts, and hands back the one confirmed.
    <Fact>
    Public Sub ReceiptPickerListsTheParkedReceipts()
        UseFreshStore()
        Dim parked As Guid
        Using uow As New UnitOfWork()
            Dim a As New tmpObj(uow) With {.gid = Guid.NewGuid(), .descrizione = "parked", .myType = CStr(PrinterSettings.ReceiptKind.SCONTRINO_SALVATO)}
            Dim b As New tmpObj(uow) With {.gid = Guid.NewGuid(), .descrizione = "other", .myType = "7"}
            parked = a.gid
            uow.CommitChanges()
        End Using
        Using f As New ReceiptPickerForm()
            f.Show()
            Application.DoEvents()
            Assert.Equal(1, f.GridView.RowCount)
            f.ConfirmButton.PerformClick()
            Assert.Equal(parked, f.GetSelectedReceipt().gid)
        End Using
    End Sub

    ' Till, printing a sale: the summary window lists the money taken for the document, not the change.
    <Fact>
    Public Sub PaymentSummaryListsTheMoneyTakenForTheDocument()
        UseFreshStore()
        Dim main As New MainForm2()
        Startup.SetMainForm(main)
        main.SetDashboard(New DocumentIssueForm())
        Using uow As New UnitOfWork()
            Dim d As New docTes(uow) With {.gid = Guid.NewGuid(), .totDocIvato = 40D}
            Dim cash As New docTesPagamento(uow) With {.gid = Guid.NewGuid(), .docTes = d, .importo = 50D, .tipoPagamento = DocumentBuilder.PaymentType.eCASH}
            Dim change As New docTesPagamento(uow) With {.gid = Guid.NewGuid(), .docTes = d, .importo = -10D, .tipoPagamento = DocumentBuilder.PaymentType.eRESTO}
            Dim other As New docTesPagamento(uow) With {.gid = Guid.NewGuid(), .docTes = New docTes(uow) With {.gid = Guid.NewGuid()}, .importo = 5D}
            uow.CommitChanges()
            Using f As New PaymentForm3(d)
                f.Show()
                Application.DoEvents()
                Assert.Equal(1, f.GridView.RowCount)
                Assert.Equal(50D, CType(f.GridView.GetRow(0), docTesPagamento).importo)
            End Using
        End Using
    End Sub

    ' Till, printing a sale that changes a saved document (100.00, now 90.00): the summary window shows the fiscal total of
    ' this sale, the saved document's as the initial one, and the difference.
    <Fact>
    Public Sub PaymentSummaryOfAChangedDocumentShowsItsTotalAndTheInitialOne()
        UseFreshStore()
        Dim main As New MainForm2()
        Startup.SetMainForm(main)
        main.SetDashboard(New DocumentIssueForm())
        Using uow As New UnitOfWork()
            Dim saved As New savedDocTes(uow) With {.gid = Guid.NewGuid(), .totDocIvato = 100D}
            Dim d As New docTes(uow) With {.gid = Guid.NewGuid(), .totDocIvato = 90D}
            uow.CommitChanges()
            main.GetDashboard().SetProcessingAcconto(saved.gid)
            Using f As New PaymentForm3(d)
                Assert.Equal(String.Format("Totale fiscale: {0:c2}{1}modificato rispetto al documento iniziale ({2:c2})", 90D, vbCr, 100D), f.TitleLabel.Text)
                Assert.Equal(String.Format("Variazione: {0:c2}", 10D), f.BalanceLabel.Text)
            End Using
        End Using
    End Sub

    ' A document issued as the till issues it (DocumentBuilder.Save, with the till's payment), of one article in the quantity.
    Private Shared Function IssueTillDocument(payment As DocumentBuilder.PaymentType, quantity As Decimal) As Guid
        Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 120, .descrizione = "Rossi"}
            Dim dep As New Dipartimenti(uow) With {.gid = Guid.NewGuid(), .idDipartimento = 1}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART1", .descrizione = "Vaso", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idDipartimento = dep}
            DocumentBuilder.ToTmpDoc(a, scratch, quantity)
            Dim doc = (New DocumentBuilder(uow)).Save(New XPCollection(Of tmp.tmpDoc)(scratch), payment, Nothing, "", c, Guid.Empty, Guid.Empty, "", Nothing, True, False, Nothing)
            uow.CommitChanges()
            Return doc.gid
        End Using
    End Function

    ' The sales archive as the main window opens it, listing every document: its own filter names hidden fields, so the test
    ' lifts it, as its own step.
    Private Shared Function OpenArchive(host As Windows.Forms.Form) As DocumentsUserControl
        Dim archive As New DocumentsUserControl()
        host.Controls.Add(archive)
        host.Show()
        archive.GetRecords().Criteria = Nothing
        archive.GetRecords().Reload()
        Return archive
    End Function

    ' The print preview of the sales archive's first document, which choosing its summary tab reprints.
    Private Shared Function ReprintFirstDocument(host As Windows.Forms.Form) As String()
        Dim archive = OpenArchive(host)
        archive.GetPageTabs().SelectedTabPageIndex = 2
        archive.GetRecordView().FocusedRowHandle = 0
        Return PreviewLines(Sub() archive.GetPageTabs().SelectedTabPageIndex = 0)
    End Function

    ' Job: a non-fiscal document that the till saved opens again in the till from the sales archive, with its rows; the till
    ' keeps its copy in the company data folder, which no start creates.
    <Fact>
    Public Sub ArchiveOpensATillDocumentInTheTill()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-edit-" & Guid.NewGuid().ToString("N"))
        Using settings = UseOwnSettings(dir), answers = AnswerMessages(), host As New Windows.Forms.Form()
            UseWorkstation()
            IssueTillDocument(DocumentBuilder.PaymentType.eNON_FISCALE, 2D)
            Dim main As New MainForm2()
            Dim archive = OpenArchive(host)
            archive.GetRecordView().FocusedRowHandle = 0
            Dim rows As List(Of String) = Nothing
            OnDialog(Of DocumentIssueForm)(Sub(f)
                                               rows = New XPCollection(Of tmp.tmpDoc)(New Session(f.GetDataLayer())).Select(Function(t) t.idArticolo & " x" & t.qta.ToString("0")).ToList()
                                               f.Close()
                                           End Sub)
            archive.SummaryButton1.PerformClick()
            Assert.Equal({"ART1 x2"}, rows)
            Assert.True(IO.Directory.Exists(AppPaths.GetCompanyDataPath()))
        End Using
    End Sub

    ' Job: the sales archive's layout customization (the button beside the summary) lists the summary grid's columns, and one
    ' the user unticks leaves the summary grid once the list is closed; each closing then checks the licence once (the
    ' message it shows), however often the list was opened.
    <Fact>
    Public Sub ArchiveSummaryCustomizationHidesASummaryColumn()
        UseFreshStore()
        Dim messages As New List(Of String)
        Using answer = AnswerMessages(DialogResult.OK, messages), host As New Windows.Forms.Form()
            Dim archive = OpenArchive(host)
            messages.Clear()
            Dim summary = archive.GetSummaryView()
            Dim customize = Function() As Form
                                archive.ClearButton.PerformClick()
                                Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Controls.OfType(Of CheckedListBox)().Any())
                            End Function
            Dim list = customize()
            Dim items = list.Controls.OfType(Of CheckedListBox)().Single()
            Assert.Equal(summary.Columns.Select(Function(c) c.Caption), items.Items.Cast(Of String)())
            items.SetItemChecked(items.Items.IndexOf(archive.PivotColumn3.Caption), False)
            list.Close()
            Assert.False(archive.PivotColumn3.Visible)
            Assert.True(archive.PivotColumn1.Visible)
            customize().Close()
            Assert.Equal(2, messages.Count)
        End Using
    End Sub

    ' Job: reprinting an invoice from the sales archive (its first tab chosen again) previews the invoice with its rows and
    ' total, on the invoice report's own layout (no layout file is stored), and its VAT summary: a line for each VAT code
    ' (its description, the net taxable amount, the rate, the tax) and the totals of both.
    <Fact>
    Public Sub ArchiveReprintsAnInvoice()
        UseFreshStore()
        Using answers = AnswerMessages(), host As New Windows.Forms.Form()
            Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
                Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 120, .descrizione = "Rossi"}
                Dim vat22 As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D, .descrizione = "IVA 22"}
                Dim vat10 As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 10D, .descrizione = "IVA 10"}
                Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART1", .descrizione = "Vaso", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idCodiceIVA = vat22}
                Dim b As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART2", .descrizione = "Tazza", .listinoVendita = 4D, .listinoVenditaIvato = 4.4D, .idCodiceIVA = vat10}
                DocumentBuilder.ToTmpDoc(a, scratch, 3D)
                DocumentBuilder.ToTmpDoc(b, scratch, 2D)
                Dim builder As New DocumentBuilder(uow)
                builder.IssueDocument(New XPCollection(Of tmp.tmpDoc)(scratch), DocumentBuilder.PaymentType.eFATTURATO, Nothing, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.FATTURA), c, Guid.Empty, Guid.Empty, "", Nothing, True, False, Nothing)
                uow.CommitChanges()
            End Using
            Dim preview = ReprintFirstDocument(host)
            Assert.Contains("Rossi", preview)
            Assert.Contains(preview, Function(l) l.StartsWith("Vaso  3"))
            Assert.Contains((45.4D).ToString("c"), preview)
            Assert.Contains(String.Format("IVA 22  {0:n2}  22  {1:n2}", 30D, 6.6D), preview)
            Assert.Contains(String.Format("IVA 10  {0:n2}  10  {1:n2}", 8D, 0.8D), preview)
            Assert.Contains(String.Format("{0:n2}  {1:n2}", 38D, 7.4D), preview)
        End Using
    End Sub

    ' Job: two delivery notes of a customer, chosen on the saved documents page, are merged into one deferred invoice: the
    ' invoice window opens on the customer with its default payment, the user picks the invoice type and saves, and the
    ' invoice holds both notes' rows, a line's discount with them, while the notes are gone; reprinted from the sales archive,
    ' its VAT summary is the one the till's own invoice of the rows prints. The notes hold rows as the till prices them: 1 x
    ' P22A (10.00 + 22%) and 5 x P10B (4.00 + 10%) at 10% off (3.96 with VAT), then 2 x P22C (5.00 + 22%). The selection holds
    ' another customer's note as well: refused, it is neither merged nor linked. The page lists its documents by a hidden
    ' criterion, which the test lifts.
    <Fact>
    Public Sub MergesDeliveryNotesIntoAnInvoice()
        UseFreshStore()
        Dim customer As Guid
        Dim ownNumbers As String()
        Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
            ElectronicInvoiceExporter.SeedInvoiceTypes(uow)
            Dim pay As New pagamento(uow) With {.gid = Guid.NewGuid(), .descrizione = "Bonifico", .nRate = 1, .s1 = 30}
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 120, .descrizione = "Rossi", .PIVA = "01234567890", .idPagamento = pay}
            Dim other As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 121, .descrizione = "Bianchi", .PIVA = "09876543210", .idPagamento = pay}
            Dim vat22 As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D, .descrizione = "IVA 22"}
            Dim vat10 As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 10D, .descrizione = "IVA 10"}
            customer = c.gid
            Dim data As New SavedDocumentService()
            data.SetTimestamp(Today)
            Dim builder As New DocumentBuilder(uow)
            DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "P22X", .descrizione = "Piatto", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idCodiceIVA = vat22}, scratch, 1D)
            builder.SaveHeader(New XPCollection(Of tmp.tmpDoc)(scratch), other, Guid.Empty, True, data, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.DeliveryNote))
            scratch.Delete(New XPCollection(Of tmp.tmpDoc)(scratch))
            DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "P22A", .descrizione = "Vaso", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idCodiceIVA = vat22}, scratch, 1D)
            With DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "P10B", .descrizione = "Libro", .listinoVendita = 4D, .listinoVenditaIvato = 4.4D, .idCodiceIVA = vat10}, scratch, 5D)
                .sconto = 10D : .listinoIvato = 3.96D : .listino = 3.6D : .totRigo = 18D : .totRigoIvato = 19.8D
                .Save()
            End With
            builder.SaveHeader(New XPCollection(Of tmp.tmpDoc)(scratch), c, Guid.Empty, True, data, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.DeliveryNote))
            scratch.Delete(New XPCollection(Of tmp.tmpDoc)(scratch))
            DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "P22C", .descrizione = "Tazza", .listinoVendita = 5D, .listinoVenditaIvato = 6.1D, .idCodiceIVA = vat22}, scratch, 2D)
            builder.SaveHeader(New XPCollection(Of tmp.tmpDoc)(scratch), c, Guid.Empty, True, data, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.DeliveryNote))
            uow.CommitChanges()
            ownNumbers = New XPCollection(Of savedDocTes)(uow).Where(Function(d) d.idCliente.gid = customer).Select(Function(d) CStr(d.numDoc)).OrderBy(Function(n) n).ToArray()
        End Using
        Dim preview As String()
        Dim linked As New List(Of String)
        Using answers = AnswerMessages(), host As New Windows.Forms.Form()
            Dim main As New MainForm2()
            Dim page As New DocumentsControl()
            host.Controls.Add(page)
            host.Show()
            page.lc_pag.EditValue = customer
            page.xpcDocumenti.Criteria = Nothing
            page.xpcDocumenti.Reload()
            page.grid_row.SelectAll()
            OnDialog(Of DataEntryForm3)(Sub(f)
                                            linked.AddRange(CType(f.GetLinkedDocumentsGrid().DataSource, List(Of CaltevexCom.clsDocCollegato)).Select(Function(d) d.numDoc))
                                            f.GetCurrencyLookUp().EditValue = CType(f.GetCurrencyLookUp().Properties.DataSource, XPCollection).Cast(Of fatturaTipi)().Single(Function(t) t.sigla = "TD01").gid
                                            f.GetInvoiceButton().PerformClick()
                                        End Sub)
            page.btn_aggrega.PerformClick()
            preview = ReprintFirstDocument(host)
        End Using
        Using uow As New UnitOfWork()
            Dim invoice = Assert.Single(New XPCollection(Of docTes)(uow))
            Assert.Equal(DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.FATTURA), invoice.tipoDoc)
            Assert.Equal((38D, 44.2D), (invoice.totDoc, invoice.totDocIvato))
            Assert.Equal(10D, invoice.docRigs.Single(Function(r) r.idArt = "P10B").sconto)
            Assert.Equal("Bonifico", invoice.idPagamento.descrizione)
            Assert.Equal(121, Assert.Single(New XPCollection(Of savedDocTes)(uow)).idCliente.idCliente)
        End Using
        Assert.Equal(ownNumbers, linked.OrderBy(Function(n) n))
        Assert.Contains("Libro  5  10  " & (4.4D).ToString("c"), preview)
        Assert.Contains(String.Format("IVA 22  {0:n2}  22  {1:n2}", 20D, 4.4D), preview)
        Assert.Contains(String.Format("IVA 10  {0:n2}  10  {1:n2}", 18D, 1.8D), preview)
        Assert.Contains(String.Format("{0:n2}  {1:n2}", 38D, 6.2D), preview)
    End Sub

    ' Sales archive, receipt to invoice, in the demo edition: the count of invoices is a hidden expression with no value, and a
    ' failed count stops the invoice as the archive says: past its question it shows its message and opens no customer picker or
    ' invoice window; no invoice is saved and the receipt is not marked as invoiced.
    <Fact>
    Public Sub DemoEditionRefusesToTurnAReceiptIntoAnInvoice()
        UseFreshStore()
        Dim receipt As Guid
        Dim refused As List(Of String)
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-toinvoice-" & Guid.NewGuid().ToString("N"))), host As New Windows.Forms.Form()
            receipt = IssueTillDocument(DocumentBuilder.PaymentType.eCASH, 2D)
            refused = DialogsDuring(Sub()
                                        Dim archive = OpenArchive(host)
                                        archive.GetRecordView().FocusedRowHandle = 0
                                        archive.ConfirmButton.PerformClick()
                                    End Sub)
        End Using
        Assert.Contains(ResourceStringResolver.GetString(358680245), refused.Last())
        Using uow As New UnitOfWork()
            Assert.Equal(receipt, Assert.Single(New XPCollection(Of docTes)(uow)).gid)
            Assert.Equal(0, uow.GetObjectByKey(Of docTes)(receipt).fatturato)
        End Using
    End Sub

    ' Job: deleting a document from the sales archive (confirmed) removes it with its rows and payments.
    <Fact>
    Public Sub ArchiveDeletesADocument()
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-delete-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Windows.Forms.Form()
            IssueTillDocument(DocumentBuilder.PaymentType.eNON_FISCALE, 1D)
            Dim archive = OpenArchive(host)
            archive.GetRecordView().FocusedRowHandle = 0
            archive.SummaryButton2.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of docTes)(uow))
            Assert.Empty(New XPCollection(Of docRig)(uow))
        End Using
    End Sub

    ' Job: reprinting a receipt from the sales archive sends it again through the receipt output the settings choose, here the
    ' receipt file in the documents folder, with its rows.
    <Fact>
    Public Sub ArchiveReprintsAReceipt()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-reprint-" & Guid.NewGuid().ToString("N"))
        Using settings = UseOwnSettings(dir), answers = AnswerMessages(), host As New Windows.Forms.Form()
            IO.Directory.CreateDirectory(dir)
            AppPaths.SetStoredFolder(dir)
            ctlEmissioneDocumento.SavePrintFormat(ctlEmissioneDocumento.DocumentAction.Xml)
            IssueTillDocument(DocumentBuilder.PaymentType.eCASH, 3D)
            Dim archive = OpenArchive(host)
            archive.GetPageTabs().SelectedTabPageIndex = 2
            archive.GetRecordView().FocusedRowHandle = 0
            archive.GetPageTabs().SelectedTabPageIndex = 0
            Dim printed = XDocument.Load(AppPaths.GetExportsPath())
            Assert.Contains(printed.Root.Descendants(), Function(e) e.Value = "Vaso")
        End Using
    End Sub

    ' Job: the sales archive's column chooser shows beside the grid; closing it applies the columns left unticked.
    <Fact>
    Public Sub ArchiveColumnChooserHidesTheUntickedColumns()
        UseFreshStore()
        Using answers = AnswerMessages(), host As New Windows.Forms.Form()
            Dim archive = OpenArchive(host)
            archive.ChartButton3.PerformClick()
            Dim chooser = Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Single(Function(f) f.Controls.OfType(Of Windows.Forms.CheckedListBox)().Any())
            Dim list = chooser.Controls.OfType(Of Windows.Forms.CheckedListBox)().Single()
            Dim first = archive.GetRecordView().Columns.First(Function(c) c.OptionsColumn.ShowInCustomizationForm)
            Assert.True(first.Visible)
            list.SetItemChecked(0, False)
            chooser.Close()
            Assert.False(first.Visible)
        End Using
    End Sub

    ' Quotes made as the quote window makes them (DocumentBuilder.SaveNewDocument), of today, for one customer: 2 x ART1 (10.00 + 22%).
    Private Shared Function SaveQuotes(count As Integer) As Guid()
        Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
            ElectronicInvoiceExporter.SeedInvoiceTypes(uow)
            Dim pay As New pagamento(uow) With {.gid = Guid.NewGuid(), .descrizione = "Contanti"}
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 120, .descrizione = "Rossi", .PIVA = "01234567890", .email = "rossi@example.com", .idPagamento = pay}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART1", .descrizione = "Vaso", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D, .idCodiceIVA = New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}}
            DocumentBuilder.ToTmpDoc(a, scratch, 2D)
            Dim workflow As New QuoteWorkflow()
            workflow.SetLastSendDate(Today)
            Dim builder As New DocumentBuilder(uow)
            Dim quotes = Enumerable.Range(1, count).Select(Function(i) builder.SaveNewDocument(New XPCollection(Of tmp.tmpDoc)(scratch), c, workflow).gid).ToArray()
            uow.CommitChanges()
            Return quotes
        End Using
    End Function

    ' The lines of the print preview a page's print button opens. Its panel then sits in the drop-down, out of the page: it is
    ' disposed here, not by Mono's finalizers at the run's end.
    Private Shared Function DropDownPreview(button As DevExpress.XtraEditors.DropDownButton) As String()
        Dim preview = PreviewLines(Sub() button.PerformClick())
        button.HideDropDown()
        button.DropDownControl.Dispose()
        Return preview
    End Function

    ' The quotes page as the main window opens it, on this month's quotes.
    Private Shared Function OpenQuotes(host As Form) As QuoteListForm
        Dim page As New QuoteListForm()
        host.Controls.Add(page)
        host.Show()
        Return page
    End Function

    ' Job: the quotes page previews the chosen quote, its rows and totals changed as the quote window saves them: its header
    ' with the quote's number and date and the customer's VAT number and payment condition, its rows with their unit price
    ' with VAT, and under them the net and gross amounts and the total of all rows, the quote's own. The rows, as the till
    ' prices them: 2 x N22 (20.00 + 22%), 3 x N10 (10.00 + 10%) at 10% off (9.90 with VAT) and 1 x Q22 (5.00 + 22%).
    <Fact>
    Public Sub QuotesPagePrintsAQuote()
        UseFreshStore()
        Using answers = AnswerMessages(), host As New Form()
            Dim quote = SaveQuotes(1)(0)
            Dim saved As savedDocTes
            Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
                Dim vat22 As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
                Dim vat10 As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 10D}
                DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "N22", .descrizione = "Vaso", .listinoVendita = 20D, .listinoVenditaIvato = 24.4D, .idCodiceIVA = vat22}, scratch, 2D)
                With DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "N10", .descrizione = "Libro", .listinoVendita = 10D, .listinoVenditaIvato = 11D, .idCodiceIVA = vat10}, scratch, 3D)
                    .sconto = 10D : .listinoIvato = 9.9D : .listino = 9D : .totRigo = 27D : .totRigoIvato = 29.7D
                    .Save()
                End With
                DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "Q22", .descrizione = "Tazza", .listinoVendita = 5D, .listinoVenditaIvato = 6.1D, .idCodiceIVA = vat22}, scratch, 1D)
                Dim rows As New XPCollection(Of tmp.tmpDoc)(scratch)
                saved = uow.GetObjectByKey(Of savedDocTes)(quote)
                saved.totDoc = DocumentBuilder.GetTotal(rows)
                saved.totDocIvato = DocumentBuilder.GetTotalWithVat(rows)
                Dim builder As New DocumentBuilder(uow)
                builder.UpdateDocumentRows(rows, False, saved)
                uow.CommitChanges()
            End Using
            Dim preview = DropDownPreview(OpenQuotes(host).ActionsButton)
            Assert.Contains(preview, Function(l) l.StartsWith("Vaso") AndAlso l.Contains((48.8D).ToString("c")) AndAlso l.Contains((24.4D).ToString("c")))
            Assert.Contains(preview, Function(l) l.StartsWith("Libro") AndAlso l.Contains((29.7D).ToString("c")))
            Assert.DoesNotContain(preview, Function(l) l.Contains("savedDocTes"))
            Assert.Contains(Today.ToString("d"), preview)
            Assert.Contains("01234567890", preview)
            Assert.Contains("Contanti", preview)
            Assert.Equal((72D, 84.6D), (saved.totDoc, saved.totDocIvato))
            Assert.Contains("Ivato  " & saved.totDocIvato.ToString("c"), preview)
            Assert.Contains("Netto  " & saved.totDoc.ToString("c"), preview)
            Assert.Contains("Totale  " & saved.totDocIvato.ToString("c"), preview)
        End Using
    End Sub

    ' Job: the quotes page shows the chosen quote's rows, each with its total (its taxable amount and its VAT).
    <Fact>
    Public Sub QuotesPageShowsTheRowTotals()
        UseFreshStore()
        Using answers = AnswerMessages(), host As New Form()
            SaveQuotes(1)
            Dim page = OpenQuotes(host)
            page.BandedView.FocusedRowHandle = 0
            Assert.Equal(24.4D, CDec(page.RowsView.GetRowCellValue(0, page.DetailTotalColumn)))
        End Using
    End Sub

    ' Job: the quotes page mails the chosen quote as a PDF to its customer, through the SMTP server of the settings.
    <Fact>
    Public Sub QuotesPageMailsAQuote()
        UseFreshStore()
        Dim sent As String
        Using mail As New LocalMailServer(), settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-quotemail-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Form()
            MailSettings.SetSmtpHost("127.0.0.1")
            MailSettings.SetSmtpPort(mail.Port)
            Using uow As New UnitOfWork()
                Dim company As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .email = "negozio@example.com", .dataCreazione = Now, .dataUltimaModifica = Now}
                uow.CommitChanges()
                Startup.SetCurrentCompany(company)
            End Using
            SaveQuotes(1)
            Dim main As New MainForm2()
            Dim page = OpenQuotes(host)
            OnDialog(Of EmailComposeForm)(Sub(f) f.AcceptButton.PerformClick())
            page.PreviewButton.PerformClick()
            sent = Assert.Single(mail.Messages)
        End Using
        Assert.Contains("rossi@example.com", sent)
        Assert.Contains(MailParts(sent), Function(p) p.Key.Contains("attachment") AndAlso p.Value.StartsWith("%PDF"))
    End Sub

    ' Job: the chosen quote opens in the till with its rows.
    <Fact>
    Public Sub QuoteOpensInTheTill()
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-quotetill-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Form()
            UseWorkstation()
            SaveQuotes(1)
            Dim main As New MainForm2()
            Dim page = OpenQuotes(host)
            Dim rows As List(Of String) = Nothing
            OnDialog(Of DocumentIssueForm)(Sub(f)
                                               rows = New XPCollection(Of tmp.tmpDoc)(New Session(f.GetDataLayer())).Select(Function(t) t.idArticolo & " x" & t.qta.ToString("0")).ToList()
                                               f.Close()
                                           End Sub)
            page.PrintButton.PerformClick()
            Assert.Equal({"ART1 x2"}, rows)
        End Using
    End Sub

    ' Job: the chosen quote is confirmed through the status window.
    <Fact>
    Public Sub QuoteStatusIsConfirmed()
        UseFreshStore()
        Dim quote As Guid
        Using answers = AnswerMessages(), host As New Form()
            quote = SaveQuotes(1)(0)
            Dim page = OpenQuotes(host)
            OnDialog(Of DocumentEditDialog)(Sub(f)
                                                f.StatusCombo.SelectedIndex = QuoteWorkflow.QuoteStatus.CONFERMATO
                                                f.ConfirmButton.PerformClick()
                                            End Sub)
            page.StatusButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal(CInt(QuoteWorkflow.QuoteStatus.CONFERMATO), uow.GetObjectByKey(Of savedDocTes)(quote).statoPreventivo)
        End Using
    End Sub

    ' Job: the chosen quote converts into an invoice with its rows, and is marked invoiced.
    <Fact>
    Public Sub QuoteConvertsIntoAnInvoice()
        UseFreshStore()
        Dim quote As Guid
        Using answers = AnswerMessages(), host As New Form()
            quote = SaveQuotes(1)(0)
            Dim main As New MainForm2()
            Dim page = OpenQuotes(host)
            OnDialog(Of DocumentEditDialog)(Sub(f)
                                                OnDialog(Of DataEntryForm3)(Sub(g)
                                                                                g.GetCurrencyLookUp().EditValue = CType(g.GetCurrencyLookUp().Properties.DataSource, XPCollection).Cast(Of fatturaTipi)().Single(Function(t) t.sigla = "TD01").gid
                                                                                g.GetInvoiceButton().PerformClick()
                                                                            End Sub)
                                                f.ConfirmButton.PerformClick()
                                            End Sub)
            page.ConvertButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim invoice = Assert.Single(New XPCollection(Of docTes)(uow))
            Assert.Equal(DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.FATTURA), invoice.tipoDoc)
            Assert.Equal(24.4D, invoice.totDocIvato)
            Assert.Equal(CInt(QuoteWorkflow.QuoteStatus.FATTURATO), uow.GetObjectByKey(Of savedDocTes)(quote).statoPreventivo)
        End Using
    End Sub

    ' Job: the quotes page deletes the chosen quote (confirmed) and keeps the others.
    <Fact>
    Public Sub QuotesPageDeletesTheChosenQuote()
        UseFreshStore()
        Dim quotes As Guid()
        Using answers = AnswerMessages(), host As New Form()
            quotes = SaveQuotes(2)
            Dim page = OpenQuotes(host)
            page.BandedView.FocusedRowHandle = Enumerable.Range(0, page.BandedView.RowCount).Single(Function(i) CType(page.BandedView.GetRow(i), savedDocTes).gid = quotes(1))
            page.DeleteButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal(quotes(0), Assert.Single(New XPCollection(Of savedDocTes)(uow)).gid)
        End Using
    End Sub

    ' A delivery note saved as the invoice window saves one (DocumentBuilder.SaveHeader), of the article in the quantity.
    Private Shared Function SaveDeliveryNote(quantity As Decimal) As Guid
        Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 120, .descrizione = "Rossi"}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART1", .descrizione = "Vaso", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D}
            DocumentBuilder.ToTmpDoc(a, scratch, quantity)
            Dim data As New SavedDocumentService()
            data.SetTimestamp(Today)
            Dim note = (New DocumentBuilder(uow)).SaveHeader(New XPCollection(Of tmp.tmpDoc)(scratch), c, Guid.Empty, True, data, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.DeliveryNote))
            uow.CommitChanges()
            Return note.gid
        End Using
    End Function

    ' The saved documents page as the main window opens it, listing every document (its own filter is a hidden criterion,
    ' which the test lifts), with the first focused.
    Private Shared Function OpenSavedDocuments(host As Form) As DocumentsControl
        Dim page As New DocumentsControl()
        host.Controls.Add(page)
        host.Show()
        page.xpcDocumenti.Criteria = Nothing
        page.xpcDocumenti.Reload()
        page.grid_row.FocusedRowHandle = 0
        Return page
    End Function

    ' Job: the saved documents page previews the chosen delivery note with its rows.
    <Fact>
    Public Sub SavedDocumentsPagePrintsADeliveryNote()
        UseFreshStore()
        Using answers = AnswerMessages(), host As New Form()
            SaveDeliveryNote(4D)
            Dim preview = DropDownPreview(OpenSavedDocuments(host).btn_print)
            Assert.Contains(preview, Function(l) l.StartsWith("ART1  Vaso  4"))
        End Using
    End Sub

    ' Job: the saved documents page saves the chosen delivery note as an XML file of its rows, named in the save dialog.
    <Fact>
    Public Sub SavedDocumentsPageSavesADeliveryNoteToXml()
        UseFreshStore()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-note-" & Guid.NewGuid().ToString("N") & ".xml")
        Try
            Using answers = AnswerMessages(), host As New Form()
                SaveDeliveryNote(4D)
                Dim page = OpenSavedDocuments(host)
                ChooseFile(file)
                page.btn_disable.PerformClick()
            End Using
            Dim row = XDocument.Load(file).Root.Elements().Single()
            Assert.Equal({"ART1", "4"}, {row.Element("idArticolo").Value, row.Element("Qta").Value})
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class
