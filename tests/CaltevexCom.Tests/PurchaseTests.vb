' Supplier orders: the reorder lines of a customer order rounded up to the article's minimum reorder lot; the reorder page's order; a supplier's e-invoice loaded from XML; mailing an order to its supplier.
Imports System.Windows.Forms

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

    ' Job: the supplier reorder page orders the articles under their minimum stock, each rounded up to its reorder lot, and
    ' saves the order with the cart's totals. Its article list filters on hidden fields, so the test lifts that filter.
    <Fact>
    Public Sub ReorderPageSavesTheOrderWithItsTotals()
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-reorder-" & Guid.NewGuid().ToString("N"))), answers = AnswerMessages(), host As New Windows.Forms.Form()
            Using uow As New UnitOfWork()
                Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
                For Each code In {"A1", "A2"}
                    Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = code, .idCodiceIVA = vat, .scortaMinima = 10D, .riordinoMinimo = 6D, .prezzoAcquisto = 5D, .listinoVenditaIvato = 12.2D}
                Next
                uow.CommitChanges()
            End Using
            Dim main As New MainForm2()
            AddHandler host.Disposed, Sub() main.Dispose()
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
            Assert.Equal({12D, 12D}, order.ordineRigs.Select(Function(r) r.qtaOrdinata))
            Assert.Equal(120D, order.totaleNetto)
            Assert.Equal(292.8D, order.totaleListinoIvato)
            Assert.Equal(240D, order.totaleListinoNetto)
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

    ' Order list, send by mail: the order's print goes to the supplier from the company's address, as one PDF named
    ' after the order and its date (to a mail server the test starts on 127.0.0.1).
    <Fact>
    Public Sub MailsTheOrderToItsSupplierAsOnePdf()
        UseFreshStore()
        Dim pdf As String
        Using uow As New UnitOfWork()
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .email = "negozio@test.example"}
            Dim supplier As New fornitore(uow) With {.gid = Guid.NewGuid(), .descrizione = "Grossista", .eMail = "ordini@test.example"}
            Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid(), .fornitore = supplier, .azienda = shop, .numOrdine = 5, .dataCreazione = New Date(2025, 3, 4, 10, 5, 0)}
            uow.CommitChanges()
            pdf = OrderManager.BuildExportPath(order)
            IO.File.Delete(pdf)
        End Using
        Dim main As New MainForm2()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), mail As New LocalMailServer(), answers = AnswerMessages(), host As New Form(), page As New OrderListControl()
            MailSettings.SetSmtpHost("127.0.0.1")
            MailSettings.SetSmtpPort(mail.Port)
            host.Controls.Add(page)
            host.Show()
            page.onActivate()
            page.OrderGridView.FocusedRowHandle = 0
            OnDialog(Of EmailComposeForm)(Sub(f) f.DialogResult = DialogResult.OK)
            page.SendEmailButton.PerformClick()
            Dim sent = Assert.Single(mail.Messages)
            Assert.Contains("From: ""Negozio"" <negozio@test.example>", sent)
            Assert.Contains("To: ordini@test.example", sent)
            Dim attached = sent.Split({vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("content-disposition: attachment")).ToList()
            Assert.Equal({"content-disposition: attachment; filename=""Odine 5 - Creato il 04-03-2025 10.05.00.pdf"""}, attached)
            IO.File.Delete(pdf)
        End Using
    End Sub

End Class
