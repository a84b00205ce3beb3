' Supplier orders: the reorder lines of a customer order rounded up to the article's minimum reorder lot; the ordered quantities recounted by the database upgrade; the reorder page's order; a supplier's e-invoice loaded from XML, its customer apart from its supplier; mailing an order to its supplier; deleting an order; receiving one; importing purchases from a spreadsheet and from an order XML; downloading the suppliers' invoices from the portal; an expense document's attachment; the lines of its attached e-invoice viewed and saved to Excel; an instalment edited from the payables schedule.

Public Class PurchaseTests
    Implements IDisposable

    ' The controls a screen leaves undisposed are finalized after each test, while the display is still there (Mono's
    ' finalizer of a control fails once the display is gone, at the end of the run).
    Public Sub Dispose() Implements IDisposable.Dispose
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    <Fact>
    Public Sub ReordersWhatIsStillToDeliverRoundedUpToTheMinimumLot()
        UseFreshStore()
        Dim orderGid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .riordinoMinimo = 10D, .listinoVenditaIvato = 12.2D, .prezzoAcquisto = 1.005D, .idCodiceIVA = vat}
            Dim order As New ordineTes(uow) With {.gid = orderGid}
            For Each q In {(15D, 7D), (35D, 2D), (20D, 20D)}
                Dim r As New ordineRig(uow) With {.gid = Guid.NewGuid(), .articolo = art, .qtaOrdinata = q.Item1, .qtaConsegnata = q.Item2}
                order.ordineRigs.Add(r)
            Next
            ' A row without an article gets no line.
            order.ordineRigs.Add(New ordineRig(uow) With {.gid = Guid.NewGuid(), .qtaOrdinata = 5D})
            uow.CommitChanges()
        End Using

        Dim count As Integer
        Dim lines As List(Of CaltevexCom.tmp.ordine)
        Try
            Using uow As New UnitOfWork(), manager As New OrderManager()
                count = manager.GenerateOrders(uow.GetObjectByKey(Of ordineTes)(orderGid), OrderManager.GenerateMode.DaEvadere)
            End Using
        Finally
            ' The reorder lines live in the workstation's own store: read them, then clear it for the next run.
            Using store = XpoDefault.GetDataLayer(AppPaths.GetSecondaryConnectionString(), AutoCreateOption.DatabaseAndSchema), s As New Session(store)
                Dim all As New XPCollection(Of CaltevexCom.tmp.ordine)(s)
                lines = all.OrderBy(Function(o) o.qta).ToList()
                s.Delete(all)
            End Using
        End Try
        Assert.Equal(2, count)
        Assert.Equal({10D, 40D}, lines.Select(Function(o) o.qta))
        Assert.Equal({15D, 35D}, lines.Select(Function(o) o.qtaInserita))
        Assert.Equal(40.4D, lines(1).totRigoAcquisto)
        Assert.Equal(100D, lines(0).totale)
    End Sub

    ' Job: the database upgrade's recount of the ordered quantities: each article gets the sum of its rows in the orders that
    ' are not customer proformas, however often the upgrade runs (3 + 2 ordered, counted twice, is still 5).
    <Fact>
    Public Sub OrderedQuantitiesAreCountedAfreshOnEachUpgrade()
        UseFreshStore()
        Dim artGid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim art As New articolo(uow) With {.gid = artGid, .idArticolo = "A1"}
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid()}
            For Each q In {3D, 2D}
                order.ordineRigs.Add(New ordineRig(uow) With {.gid = Guid.NewGuid(), .articolo = art, .qtaOrdinata = q})
            Next
            ' A row without an article counts for none.
            order.ordineRigs.Add(New ordineRig(uow) With {.gid = Guid.NewGuid(), .qtaOrdinata = 4D})
            uow.CommitChanges()
        End Using
        For run = 1 To 2
            Using uow As New UnitOfWork()
                OrderManager.UpdateOrderedQuantities(uow)
            End Using
        Next
        Using uow As New UnitOfWork()
            Assert.Equal(5D, uow.GetObjectByKey(Of articolo)(artGid).ordinato)
        End Using
    End Sub

    ' Job: the supplier reorder page orders the articles under their minimum stock, each rounded up to its reorder lot (one
    ' with no minimum stock after them, one lot), and saves the order with the cart's totals. Its article list filters on hidden fields, so the test lifts that filter.
    <Fact>
    Public Sub ReorderPageSavesTheOrderWithItsTotals()
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-reorder-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Windows.Forms.Form()
            Using uow As New UnitOfWork()
                Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
                For Each a In {("A1", 10D), ("A2", 10D), ("A3", 0D)}
                    Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = a.Item1, .idCodiceIVA = vat, .scortaMinima = a.Item2, .riordinoMinimo = 6D, .prezzoAcquisto = 5D, .listinoVenditaIvato = 12.2D}
                Next
                uow.CommitChanges()
            End Using
            Dim main As New MainForm2()
            Dim page As New ArticleManagementForm()
            host.Controls.Add(page)
            host.Show()
            page.GetRecords().Criteria = Nothing
            page.GetRecords().Reload()
            page.GetMainView().SelectAll()
            page.GetApplyButton().PerformClick()
            page._button01.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim order = Assert.Single(New XPCollection(Of ordineTes)(uow))
            Assert.Equal({12D, 12D, 6D}, order.ordineRigs.OrderBy(Function(r) r.articolo.idArticolo).Select(Function(r) r.qtaOrdinata))
            Assert.Equal(150D, order.totaleNetto)
            Assert.Equal(366D, order.totaleListinoIvato)
            Assert.Equal(300D, order.totaleListinoNetto)
        End Using
    End Sub

    ' Job: a supplier's e-invoice loaded from its XML file on the expense documents page is saved as an expense document
    ' with each line's description and amounts and each due date's date and amount, for the supplier of its VAT number.
    <Fact>
    Public Sub LoadsASupplierEInvoiceWithItsLinesAndDueDates()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-einvoice-" & Guid.NewGuid().ToString("N"))
        Using settings = UseOwnSettings(dir), answers = AnswerMessages(), host As New Windows.Forms.Form()
            IO.Directory.CreateDirectory(dir)
            DataFolder.SetDataFolderPath(dir)
            Using uow As New UnitOfWork()
                Dim s As New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Forniture Srl", .piva = "09876543210"}
                uow.CommitChanges()
            End Using
            Dim file = IO.Path.Combine(dir, "invoice.xml")
            IO.File.WriteAllText(file, "<FatturaFornitore><RiferimentoFattura>1</RiferimentoFattura><Tipo>TD01</Tipo><Data>2026-11-20</Data>" &
                "<Numero>FT-77</Numero><ImportoTotale>183.00</ImportoTotale><IdCodice>09876543210</IdCodice><Denominazione>Forniture Srl</Denominazione>" &
                "<DettagliLinee><NumeroLinea>1</NumeroLinea><Descrizione>Carta</Descrizione><Quantita>10.00</Quantita><PrezzoTotale>50.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettagliLinee>" &
                "<DettagliLinee><NumeroLinea>2</NumeroLinea><Descrizione>Toner</Descrizione><Quantita>1.00</Quantita><PrezzoTotale>100.00</PrezzoTotale><AliquotaIVA>10.00</AliquotaIVA></DettagliLinee>" &
                "<DatiRiepilogo><AliquotaIVA>22.00</AliquotaIVA><ImponibileImporto>50.00</ImponibileImporto></DatiRiepilogo>" &
                "<DettaglioPagamento><DataScadenzaPagamento>2026-12-20</DataScadenzaPagamento><ImportoPagamento>91.50</ImportoPagamento></DettaglioPagamento>" &
                "<DettaglioPagamento><DataScadenzaPagamento>2027-01-20</DataScadenzaPagamento><ImportoPagamento>91.50</ImportoPagamento></DettaglioPagamento></FatturaFornitore>")
            Dim page As New ExpenseDocumentsForm()
            host.Controls.Add(page)
            host.Show()
            ChooseFile(file)
            OnDialog(Of ElectronicInvoiceForm)(Sub(f) f.ConfirmButton.PerformClick())
            DirectCast(page.Controls.Find("cousCarica", True).Single(), DevExpress.XtraEditors.SimpleButton).PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim doc = Assert.Single(New XPCollection(Of documentoDiSpesa_Tes)(uow))
            Assert.Equal({"FT-77", "Forniture Srl"}, {doc.numDocumento, doc.idFornitore.descrizione})
            Dim rows = New XPCollection(Of documentoDiSpesa_Rig)(uow).OrderBy(Function(r) r.nRiga).ToList()
            Assert.Equal({"Carta", "Toner"}, rows.Select(Function(r) r.desFull))
            Assert.Equal({10D, 1D}, rows.Select(Function(r) r.qta))
            Assert.Equal({50D, 100D}, rows.Select(Function(r) r.importoNetto))
            Assert.Equal({10D, 22D}, rows.Select(Function(r) r.idIva.Percentuale).OrderBy(Function(p) p))
            Dim due = New XPCollection(Of documentoDiSpesa_Scadenza)(uow).OrderBy(Function(d) d.nScadenza).ToList()
            Assert.Equal({New Date(2026, 12, 20), New Date(2027, 1, 20)}, due.Select(Function(d) d.dataScadenza))
            Assert.Equal({91.5D, 91.5D}, due.Select(Function(d) d.importoIvato))
        End Using
    End Sub

    ' Job: a supplier's e-invoice whose file holds the supplier's details and then the customer's (the same tags again) shows
    ' each in its own part of the import window.
    <Fact>
    Public Sub EInvoiceShowsTheCustomerApartFromTheSupplier()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-einvoice-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim file = IO.Path.Combine(dir, "invoice.xml")
        IO.File.WriteAllText(file, "<FatturaFornitore><RiferimentoFattura>1</RiferimentoFattura><Tipo>TD01</Tipo><Data>2026-11-20</Data><Numero>FT-78</Numero>" &
            "<IdPaese>IT</IdPaese><IdCodice>09876543210</IdCodice><Denominazione>Forniture Srl</Denominazione><Indirizzo>Via Roma 1</Indirizzo><CAP>20100</CAP><Comune>Milano</Comune><Provincia>MI</Provincia><Nazione>IT</Nazione>" &
            "<IdPaese>IT</IdPaese><IdCodice>01234567890</IdCodice><Denominazione>Negozio Srl</Denominazione><Indirizzo>Via Po 2</Indirizzo><CAP>10100</CAP><Comune>Torino</Comune><Provincia>TO</Provincia><Nazione>IT</Nazione></FatturaFornitore>")
        Try
            Using f As New ElectronicInvoiceForm(New clsFE_Document(file))
                Assert.Equal({"Forniture Srl", "09876543210", "Via Roma 1", "20100 Milano (MI)"}, {f.SupplierNameEdit.Text, f.SupplierCodeEdit.Text, f.SupplierAddressEdit.Text, f.SupplierCityEdit.Text})
                Assert.Equal({"Negozio Srl", "01234567890", "Via Po 2", "10100 Torino (TO)"}, {f.CustomerNameEdit.Text, f.CustomerCodeEdit.Text, f.CustomerAddressEdit.Text, f.CustomerCityEdit.Text})
            End Using
        Finally
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    ' The open order no. 5 of a supplier with the mail address given, sent by mail from the order list (to a mail server the
    ' test starts on 127.0.0.1), the compose window confirmed as it opens, and answer set to answer the windows it shows
    ' then: the mails the server got.
    Private Shared Function MailOrder(supplierMail As String, Optional answer As Action = Nothing) As List(Of String)
        UseFreshStore()
        Dim pdf As String
        Using uow As New UnitOfWork()
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .email = "negozio@test.example"}
            Dim supplier As New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Grossista", .eMail = supplierMail}
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid(), .fornitore = supplier, .azienda = shop, .numOrdine = 5, .dataCreazione = New Date(2025, 3, 4, 10, 5, 0)}
            uow.CommitChanges()
            pdf = OrderManager.BuildExportPath(order)
            IO.File.Delete(pdf)
        End Using
        answer?.Invoke()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), mail As New LocalMailServer(), answers = AnswerMessages(), main = UseMainWindow(), host As New Form(), page As New OrderListControl()
            MailSettings.SetSmtpHost("127.0.0.1")
            MailSettings.SetSmtpPort(mail.Port)
            host.Controls.Add(page)
            host.Show()
            page.onActivate()
            page.OrderGridView.FocusedRowHandle = 0
            OnDialog(Of EmailComposeForm)(Sub(f) f.DialogResult = DialogResult.OK)
            page.SendEmailButton.PerformClick()
            IO.File.Delete(pdf)
            Return mail.Messages.ToList()
        End Using
    End Function

    ' Order list, send by mail: the order's print goes to the supplier from the company's address, as one PDF named
    ' after the order and its date.
    <Fact>
    Public Sub MailsTheOrderToItsSupplierAsOnePdf()
        Dim sent = Assert.Single(MailOrder("ordini@test.example"))
        Assert.Contains("From: ""Negozio"" <negozio@test.example>", sent)
        Assert.Contains("To: ordini@test.example", sent)
        Dim attached = sent.Split({vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("content-disposition: attachment")).ToList()
        Assert.Equal({"content-disposition: attachment; filename=""Odine 5 - Creato il 04-03-2025 10.05.00.pdf"""}, attached)
    End Sub

    ' Order list, send by mail to a supplier whose address is not valid: after the warning the mail has no recipient, so
    ' nothing is sent and the program reports the failed sending (its error window, not the one of an error thrown).
    <Fact>
    Public Sub MailWithNoRecipientIsNotSent()
        Dim report As String = Nothing
        Assert.Empty(MailOrder("ordini presso grossista", Sub() OnDialog(Of ErrorForm)(Sub(f) report = f.Message)))
        Assert.Equal("attenzione, il sentitore ha rifiutato il mex", report)
    End Sub

    ' Order list, send by mail when the order's PDF is already there: the user keeps it (declines to overwrite it), then
    ' cancels the mail; the PDF kept stays as it was.
    <Fact>
    Public Sub CancelledMailLeavesTheOrdersPdfTheUserKept()
        UseFreshStore()
        Dim pdf As String
        Using uow As New UnitOfWork()
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .email = "negozio@test.example"}
            Dim supplier As New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Grossista", .eMail = "ordini@test.example"}
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid(), .fornitore = supplier, .azienda = shop, .numOrdine = 6, .dataCreazione = New Date(2025, 3, 4, 10, 5, 0)}
            uow.CommitChanges()
            pdf = OrderManager.BuildExportPath(order)
        End Using
        IO.File.WriteAllText(pdf, "ordine 6 inviato")
        Try
            Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), keep As New Timer With {.Interval = 50}, main = UseMainWindow(), host As New Form(), page As New OrderListControl()
                AddHandler keep.Tick, Sub()
                                          For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
                                              box.DialogResult = DialogResult.No
                                          Next
                                      End Sub
                keep.Start()
                host.Controls.Add(page)
                host.Show()
                page.onActivate()
                page.OrderGridView.FocusedRowHandle = 0
                OnDialog(Of EmailComposeForm)(Sub(f) f.DialogResult = DialogResult.Cancel)
                page.SendEmailButton.PerformClick()
            End Using
            Assert.Equal("ordine 6 inviato", IO.File.ReadAllText(pdf))
        Finally
            IO.File.Delete(pdf)
        End Try
    End Sub

    ' A supplier with two articles (supplier codes F-1 and F-2) and an open order of six of each, as the reorder page saves it.
    Private Shared Function SaveOrder() As Guid
        Using uow As New UnitOfWork()
            Dim s As New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Forniture Srl"}
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid(), .numOrdine = 1, .fornitore = s}
            For Each i In {1, 2}
                Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "A" & i, .codiceFornitore = "F-" & i, .fornitore = s, .movimentaMagazzino = True, .prezzoAcquisto = 5D * i, .ordinato = 6D, .idCodiceIVA = vat}
                Dim r As New ordineRig(uow) With {.gid = Guid.NewGuid(), .ordine = order, .articolo = a, .qtaOrdinata = 6D, .nRiga = i}
            Next
            uow.CommitChanges()
            Return order.gid
        End Using
    End Function

    ' Job: deleting an open supplier order from the orders page removes it with its rows and gives back the ordered stock.
    <Fact>
    Public Sub OrdersPageDeletesAnOpenOrder()
        UseFreshStore()
        Using answers = AnswerMessages(), host As New Form()
            SaveOrder()
            Dim page As New OrderListControl()
            host.Controls.Add(page)
            host.Show()
            page.OrderGridView.FocusedRowHandle = 0
            page.DeleteButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of ordineTes)(uow))
            Assert.Empty(New XPCollection(Of ordineRig)(uow))
            Assert.All(New XPCollection(Of articolo)(uow), Sub(a) Assert.Equal(0D, a.ordinato))
        End Using
    End Sub

    ' Job: receiving a supplier order on the delivery page (all delivered, confirmed) closes it, takes its rows off the ordered
    ' stock and records a stock load for each.
    <Fact>
    Public Sub DeliveryPageReceivesAnOrder()
        UseFreshStore()
        Dim order As Guid
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-deliverypage-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Form()
            UseWorkstation()
            order = SaveOrder()
            Dim main As New MainForm2()
            Dim page As New OrderDeliveryControl()
            host.Controls.Add(page)
            host.Show()
            page.LookUpEdit.EditValue = order
            page.DeliverAllButton.PerformClick()
            page.ProcessButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.True(uow.GetObjectByKey(Of ordineTes)(order).chiuso)
            Assert.All(New XPCollection(Of articolo)(uow), Sub(a) Assert.Equal(0D, a.ordinato))
            Assert.Equal({6D, 6D}, New XPCollection(Of logMov)(uow).Select(Function(m) m.qta))
        End Using
    End Sub

    ' The purchase import page as the main window opens it.
    Private Shared Function OpenPurchaseImport(host As Form) As PurchaseImportForm
        Dim page As New PurchaseImportForm()
        host.Controls.Add(page)
        host.Show()
        Return page
    End Function

    ' Job: a spreadsheet of supplier codes and quantities imported on the purchase import page loads the articles found into
    ' stock and makes the supplier's order of them.
    <Fact>
    Public Sub ImportsPurchasesFromASpreadsheetByTheSupplierCode()
        UseFreshStore()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-purchase-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Try
            Using book As New DevExpress.Spreadsheet.Workbook()
                Dim sheet = book.Worksheets(0)
                sheet(0, 0).Value = "codice" : sheet(0, 1).Value = "qta"
                sheet(1, 0).Value = "F-1" : sheet(1, 1).Value = 5
                sheet(2, 0).Value = "F-2" : sheet(2, 1).Value = 7
                book.SaveDocument(file)
            End Using
            Dim supplier As Guid
            Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-importspurch-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Form()
                UseWorkstation()
                Dim order = SaveOrder()
                Using uow As New UnitOfWork()
                    supplier = uow.GetObjectByKey(Of ordineTes)(order).fornitore.gid
                    uow.Delete(uow.GetObjectByKey(Of ordineTes)(order))
                    uow.CommitChanges()
                End Using
                Dim main As New MainForm2()
                Dim page = OpenPurchaseImport(host)
                ChooseFile(file)
                page.FileButtonEdit.PerformClick(page.FileButtonEdit.Properties.Buttons(0))
                page.CodeColumnLookUp.EditValue = 0
                page.QuantityColumnLookUp.EditValue = 1
                page.PriceModeGroup.EditValue = "Codice Fornitore "
                page.SupplierLookUp.EditValue = supplier
                page.CreateOrdersSwitch.IsOn = True
                page.ImportButton.PerformClick()
            End Using
            Using uow As New UnitOfWork()
                Assert.Equal({5D, 7D}, New XPCollection(Of logMov)(uow).Select(Function(m) m.qta).OrderBy(Function(q) q))
                Dim order = Assert.Single(New XPCollection(Of ordineTes)(uow))
                Assert.Equal(supplier, order.fornitore.gid)
                Assert.Equal(95D, order.totaleNetto)
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ' Job: an order XML (its articles by key, with their quantities) imported on the purchase import page loads them into stock.
    <Fact>
    Public Sub ImportsPurchasesFromAnOrderXml()
        UseFreshStore()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-purchase-" & Guid.NewGuid().ToString("N") & ".xml")
        Try
            Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-importspurch-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Form()
                UseWorkstation()
                SaveOrder()
                Using uow As New UnitOfWork()
                    Dim quantity = ResourceStringResolver.GetString(358661380)
                    Dim xml As New XDocument(New XElement("ordine", New XPCollection(Of articolo)(uow).Select(Function(a) New XElement("ar", New XElement("gid", a.gid), New XElement(quantity, 4)))))
                    xml.Save(file)
                End Using
                Dim main As New MainForm2()
                Dim page = OpenPurchaseImport(host)
                ChooseFile(file)
                page.ImportXmlButton.PerformClick()
            End Using
            Using uow As New UnitOfWork()
                Assert.Equal({4D, 4D}, New XPCollection(Of logMov)(uow).Select(Function(m) m.qta))
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ' Job: the supplier invoices' download asks the portal for the invoices waiting and lists them with their supplier and
    ' number. The portal's address is hidden, so the request reaches a small server on 127.0.0.1 through the proxy setting;
    ' the window sits behind a licence feature, so the test opens it as the expense documents page would past that check.
    <Fact>
    Public Sub PortalDownloadListsTheSuppliersInvoices()
        UseFreshStore()
        Dim field = Function(id As Integer) Newtonsoft.Json.JsonConvert.ToString(ResourceStringResolver.GetString(id))
        Dim answer = "{""returnCode"":""0"",""message"":[{""metadata"":[{" & field(358718046) & ":""Forniture Srl""," & field(358718012) & ":""FT-77""," &
            field(358718181) & ":""SDI-1""," & field(358715741) & ":""fattura.xml""}],""file"":""PEZhdHR1cmEvPg==""}]}"
        Using proxy As New LocalProxy(answer, "application/json")
            Using answers = AnswerMessages(), download As New frmTTScaricaFattureFornitori()
                Dim main As New MainForm2()
                download.Show()
                download.SimpleButton1.PerformClick()
                Assert.Equal(1, download.GridView1.RowCount)
                Dim invoice = CType(download.GridView1.GetRow(0), clsFE_Da_Importare)
                Assert.Equal({"Forniture Srl", "FT-77", "SDI-1"}, {invoice.fornitore, invoice.numFat, invoice.SDI_ID})
            End Using
            Assert.StartsWith("POST http://", proxy.Request.Result)
        End Using
    End Sub

    ' Job: an attachment picked in an expense document, opened from the expense documents page's edit button, is filed
    ' under the data folder in the document's year, named after the supplier, internal id, type and number, and kept on the
    ' document when it is confirmed.
    <Fact>
    Public Sub ExpenseDocumentKeepsTheAttachmentPicked()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-attachment-" & Guid.NewGuid().ToString("N"))
        Using settings = UseOwnSettings(dir), answers = AnswerMessages(), host As New Form()
            IO.Directory.CreateDirectory(dir)
            DataFolder.SetDataFolderPath(dir)
            Using uow As New UnitOfWork()
                Dim t As New documentoDiSpesa_Tes(uow) With {.gid = Guid.NewGuid(), .numDocumento = "45", .idInterno = 12, .dataDocumento = Today,
                    .idFornitore = New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Rossi"}}
                uow.CommitChanges()
            End Using
            Dim file = IO.Path.Combine(dir, "scan.pdf")
            IO.File.WriteAllText(file, "%PDF-1.4")
            Dim page As New ExpenseDocumentsForm()
            host.Controls.Add(page)
            host.Show()
            page.onActivate()
            OnDialog(Of ExpenseDocumentForm)(Sub(f)
                                                 ChooseFile(file)
                                                 f.SearchEditor.PerformClick(f.SearchEditor.Properties.Buttons(0))
                                                 f.ConfirmDialog()
                                             End Sub)
            page.GetTopPanel().ThirdButton.PerformClick()
            Using uow As New UnitOfWork()
                Assert.Equal(CStr(Today.Year) & "/Rossi_12_FI45.pdf", New XPCollection(Of documentoDiSpesa_Tes)(uow).Single().allegato)
            End Using
            Assert.Equal("%PDF-1.4", IO.File.ReadAllText(IO.Path.Combine(DataFolder.GetDatabaseFilePath(), CStr(Today.Year), "Rossi_12_FI45.pdf")))
        End Using
    End Sub

    ' Expense documents page, unlocked for editing: an e-invoice reference typed in a document's row is saved with the row's modification time
    ' when the row is left.
    <Fact>
    Public Sub ExpenseDocumentsPageSavesAReferenceTypedInItsGrid()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim t1 As New documentoDiSpesa_Tes(uow) With {.gid = gid, .numDocumento = "45", .dataUltimaModifica = Today.AddDays(-10)}
            Dim t2 As New documentoDiSpesa_Tes(uow) With {.gid = Guid.NewGuid(), .numDocumento = "46"}
            uow.CommitChanges()
        End Using
        Dim started = Date.Now.AddSeconds(-1)
        Using answers = AnswerMessages(), host As New Form()
            Dim page As New ExpenseDocumentsForm()
            host.Controls.Add(page)
            host.Show()
            page.onActivate()
            page.GetTopPanel().CheckButton.Checked = False
            Dim h = Enumerable.Range(0, page.DocumentsView.RowCount).First(Function(r) CType(page.DocumentsView.GetRow(r), documentoDiSpesa_Tes).gid = gid)
            page.DocumentsView.FocusedRowHandle = h
            page.DocumentsView.SetRowCellValue(h, page.ReferenceColumn, "FPR 12/26")
            page.DocumentsView.FocusedRowHandle = 1 - h
        End Using
        Using uow As New UnitOfWork()
            Dim t = uow.GetObjectByKey(Of documentoDiSpesa_Tes)(gid)
            Assert.Equal("FPR 12/26", t.documentoFE)
            Assert.True(t.dataUltimaModifica >= started)
        End Using
    End Sub

    ' Job: the e-invoice attached to an expense document, viewed from the expense documents page, lists its lines with their quantities, and
    ' saving them to Excel from that window writes a workbook of those lines.
    <Fact>
    Public Sub AttachedEInvoiceLinesAreViewedAndSavedToExcel()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-view-" & Guid.NewGuid().ToString("N"))
        Using settings = UseOwnSettings(dir), host As New Form()
            IO.Directory.CreateDirectory(dir)
            DataFolder.SetDataFolderPath(dir)
            IO.Directory.CreateDirectory(IO.Path.Combine(DataFolder.GetDatabaseFilePath(), "2026"))
            IO.File.WriteAllText(IO.Path.Combine(DataFolder.GetDatabaseFilePath(), "2026", "fattura.xml"), "<FatturaFornitore><RiferimentoFattura>1</RiferimentoFattura><Tipo>TD01</Tipo><Data>2026-11-20</Data>" &
                "<Numero>FT-77</Numero><ImportoTotale>183.00</ImportoTotale><IdCodice>09876543210</IdCodice><Denominazione>Forniture Srl</Denominazione>" &
                "<DettagliLinee><NumeroLinea>1</NumeroLinea><Descrizione>Carta</Descrizione><Quantita>2.00</Quantita><PrezzoTotale>50.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettagliLinee>" &
                "<DettagliLinee><NumeroLinea>2</NumeroLinea><Descrizione>Toner</Descrizione><Quantita>5.00</Quantita><PrezzoTotale>100.00</PrezzoTotale><AliquotaIVA>10.00</AliquotaIVA></DettagliLinee>" &
                "<DatiRiepilogo><AliquotaIVA>22.00</AliquotaIVA><ImponibileImporto>50.00</ImponibileImporto></DatiRiepilogo>" &
                "<DettaglioPagamento><DataScadenzaPagamento>2026-12-20</DataScadenzaPagamento><ImportoPagamento>91.50</ImportoPagamento></DettaglioPagamento></FatturaFornitore>")
            Using uow As New UnitOfWork()
                Dim t As New documentoDiSpesa_Tes(uow) With {.gid = Guid.NewGuid(), .numDocumento = "FT-77", .allegato = IO.Path.Combine("2026", "fattura.xml")}
                uow.CommitChanges()
            End Using
            Dim page As New ExpenseDocumentsForm()
            host.Controls.Add(page)
            host.Show()
            page.onActivate()
            page.DocumentsView.FocusedRowHandle = 0
            Dim book = IO.Path.Combine(dir, "righe.xlsx")
            OnDialog(Of GridExportForm)(Sub(f)
                                            ChooseFile(book)
                                            f.ExportButton.PerformClick()
                                        End Sub)
            page.PreviewButtonEdit.RaiseButtonClick(page.PreviewButtonEdit, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(page.PreviewButtonEdit.Buttons(0)))
            Using wb As New DevExpress.Spreadsheet.Workbook()
                wb.LoadDocument(book)
                Dim ws = wb.Worksheets(0)
                Assert.Equal({"1 Carta 2.00", "2 Toner 5.00", "  "}, {1, 2, 3}.Select(Function(r) ws(r, 0).Value.ToString() & " " & ws(r, 1).Value.ToString() & " " & ws(r, 2).Value.ToString()))
            End Using
        End Using
    End Sub

    ' Job: an instalment edited from the payables schedule (its row's button) is saved with the payment date and amount
    ' typed. The schedule lists the period's instalments by a hidden criterion, which the test lifts.
    <Fact>
    Public Sub PayablesScheduleSavesAnEditedInstalment()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim d As New documentoDiSpesa_Scadenza(uow) With {.gid = Guid.NewGuid(), .nScadenza = 1S, .importoIvato = 91.5D, .dataScadenza = Today}
            uow.CommitChanges()
        End Using
        Using answers = AnswerMessages(), host As New Form(), page As New ExpenseDeadlineControl()
            host.Controls.Add(page)
            host.Show()
            page.Documents.Criteria = Nothing
            page.Documents.Reload()
            page.GridView.FocusedRowHandle = 0
            OnDialog(Of ExpenseDueForm)(Sub(f)
                                            EditWindowFieldsTests.Typed(f.SecondDateEdit, Today.AddDays(1))
                                            EditWindowFieldsTests.Typed(f.AmountEdit, 90D)
                                            f.ConfirmDialog()
                                        End Sub)
            page.ActionButtonEdit.RaiseButtonClick(page.ActionButtonEdit, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(page.ActionButtonEdit.Buttons(0)))
        End Using
        Using uow As New UnitOfWork()
            Dim d = New XPCollection(Of documentoDiSpesa_Scadenza)(uow).Single()
            Assert.Equal((Today.AddDays(1), 90D), (d.dataPagamento, d.importoIvato))
        End Using
    End Sub

    ' Payables schedule: an instalment edit that is cancelled leaves the instalment as it was, also once another instalment's
    ' edit is then confirmed.
    <Fact>
    Public Sub PayablesScheduleKeepsACancelledEditOut()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim d1 As New documentoDiSpesa_Scadenza(uow) With {.gid = Guid.NewGuid(), .nScadenza = 1S, .importoIvato = 91.5D, .dataScadenza = Today}
            Dim d2 As New documentoDiSpesa_Scadenza(uow) With {.gid = Guid.NewGuid(), .nScadenza = 2S, .importoIvato = 91.5D, .dataScadenza = Today.AddDays(30)}
            uow.CommitChanges()
        End Using
        Using answers = AnswerMessages(), host As New Form(), page As New ExpenseDeadlineControl()
            host.Controls.Add(page)
            host.Show()
            page.Documents.Criteria = Nothing
            page.Documents.Reload()
            For Each nth In {1S, 2S}
                page.GridView.FocusedRowHandle = Enumerable.Range(0, page.GridView.RowCount).First(Function(h) CType(page.GridView.GetRow(h), documentoDiSpesa_Scadenza).nScadenza = nth)
                OnDialog(Of ExpenseDueForm)(Sub(f)
                                                EditWindowFieldsTests.Typed(f.AmountEdit, 50D + nth)
                                                If nth = 1S Then f.CancelDialog() Else f.ConfirmDialog()
                                            End Sub)
                page.ActionButtonEdit.RaiseButtonClick(page.ActionButtonEdit, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(page.ActionButtonEdit.Buttons(0)))
            Next
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal({91.5D, 52D}, New XPCollection(Of documentoDiSpesa_Scadenza)(uow).OrderBy(Function(d) d.nScadenza).Select(Function(d) d.importoIvato))
        End Using
    End Sub

End Class
