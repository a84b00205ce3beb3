' The web shop: its connection settings (host, key and secret saved from the settings form are shown again when it
' reopens; its enabled flag is stored as the bytes the settings read back), what the program sends to it (against a
' server the test starts on 127.0.0.1), and the web orders turned into the shop's documents.

Public Class WebTests

    <Fact>
    Public Sub ShopConnectionSettingsAreSavedAndShownAgain()
        UseFreshStore()
        Dim host = "http://127.0.0.1:" & New Random().Next(20000, 30000) & "/"
        Using form As New SettingsForm()
            form.Show()
            form.HostEdit.Text = host
            form.KeyEdit.Text = "ck_test"
            form.SecretEdit.Text = "cs_test"
            form.EnabledCheck.Checked = True
            form.SaveButton.PerformClick()
        End Using
        Using s As New Session()
            Assert.Equal(BitConverter.GetBytes(True), s.ExecuteScalar("SELECT valore FROM tINI"))
        End Using

        Using form As New SettingsForm()
            form.Show()
            Assert.Equal(host, form.HostEdit.Text)
            Assert.Equal("ck_test", form.KeyEdit.Text)
            Assert.Equal("cs_test", form.SecretEdit.Text)
        End Using
    End Sub

    ' Payment types page, send to the shop: the focused payment type is sent to the shop's host and keeps the id
    ' the shop answers.
    <Fact>
    Public Sub SendsTheFocusedPaymentTypeToTheShop()
        UseFreshStore()
        Dim gid = Guid.NewGuid(), rid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim tp As New tipoPagamento(uow) With {.gid = gid, .sigla = "MP05", .descrizione = "Bonifico"}
            uow.CommitChanges()
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), shop As New LocalWebServer("{""rid"":""" & rid.ToString() & """}"), main = UseMainWindow(), page As New PaymentTypesForm()
            EndpointProvider.SetHost(shop.Url)
            page.Show()
            page.GridView1.FocusedRowHandle = 0
            page.GetTopPanel().SixthButton.PerformClick()
            Assert.Single(shop.Requests)
        End Using
        Using s As New Session()
            Assert.Equal(rid, s.GetObjectByKey(Of tipoPagamento)(gid).rid)
        End Using
    End Sub

    ' What Startup does after the licence check: the company record; its key.
    Private Shared Function StartBehindTheLicence() As Guid
        UseFreshStore()
        Using X As New Session()
            Dim c As New Company(X) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .dataCreazione = Now, .dataUltimaModifica = Now}
            c.Save()
            Startup.SetCurrentCompany(c)
            Return c.gid
        End Using
    End Function

    ' A web order of two shirts from a web customer, linked to the given customer or to none; its key.
    Private Shared Function AddWebOrder(Optional linkedTo As Func(Of UnitOfWork, cliente) = Nothing) As Guid
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
            Dim shirt As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "M1", .descrizione = "Maglia", .idCodiceIVA = vat, .listinoVenditaIvato = 12.2D}
            Dim buyer As New webCliente(uow) With {.gid = Guid.NewGuid(), .descrizione = "Bianchi", .nome = "Anna", .nazione = "IT", .city = "Roma", .idCliente = linkedTo?.Invoke(uow)}
            Dim order As New webOrdine(uow) With {.gid = Guid.NewGuid(), .id = 1000, .clienteWeb = buyer, .dataCreazione = Now, .dataUltimaModifica = Now}
            order.righe.Add(New webOrdineRig(uow) With {.gid = Guid.NewGuid(), .idArticolo = shirt, .descrizione = "Maglia", .qta = 2, .listinoIvato = 12.2D, .idIva = vat})
            uow.CommitChanges()
            Return order.gid
        End Using
    End Function

    ' Opens the web orders page on today's orders, and issues a document for the first one, answering its window.
    Private Shared Sub IssueDocumentForFirstWebOrder(answer As Action(Of WebOrderClientDialog))
        Using main = UseMainWindow(), answers = AnswerMessages(), host As New Form(), page As New OrderManagerControl()
            host.Controls.Add(page)
            host.Show()
            page.start.EditValue = Today
            page.btExport.PerformClick()
            page.webOrdineView.FocusedRowHandle = 0
            OnDialog(answer)
            page.btnApriDocumentoFiscale.PerformClick()
        End Using
    End Sub

    ' Issues the document for the first web order as the type whose button the window's choice picks.
    Private Shared Sub IssueFirstWebOrderAs(type As Func(Of WebOrderClientDialog, DevExpress.XtraEditors.CheckButton))
        IssueDocumentForFirstWebOrder(Sub(d)
                                          type(d).Checked = True
                                          d.ConfirmButton.PerformClick()
                                      End Sub)
    End Sub

    ' Web orders page, issue a receipt: the web customer becomes a new customer from the order's window (its country
    ' chosen), stays linked to it, and the order becomes the company's receipt for that customer.
    <Fact>
    Public Sub TurnsAWebOrderIntoAReceiptForTheCustomerMadeFromIt()
        Dim shop = StartBehindTheLicence()
        Dim orderGid = AddWebOrder()
        Dim italy As New nazione(New Session()) With {.gid = Guid.NewGuid(), .sigla = "IT", .descrizione = "Italia"}
        italy.Save()
        IssueDocumentForFirstWebOrder(Sub(d)
                                          OnDialog(Of CustomerForm)(Sub(c)
                                                                        c.OwnerLookUp.EditValue = italy.gid
                                                                        c._pnl_corpo.GetActionButton().PerformClick()
                                                                    End Sub)
                                          d.CreateClientButton.PerformClick()
                                          d.ConfirmButton.PerformClick()
                                      End Sub)
        Using s As New Session()
            Dim order = s.GetObjectByKey(Of webOrdine)(orderGid)
            Dim receipt = s.GetObjectByKey(Of docTes)(order.gidDocGenerato)
            Assert.Equal("Bianchi", order.clienteWeb.idCliente?.descrizione)
            Assert.Same(order.clienteWeb.idCliente, receipt.idCliente)
            Assert.Equal(shop, receipt.idAzienda?.gid)
            Assert.Equal(24.4D, receipt.totDocIvato)
        End Using
    End Sub

    ' Web orders page, delivery note: for a web customer already linked, the order becomes the company's delivery note
    ' (past the licence's notice on numbering, which locks the window's action menu; its invoice button saves).
    <Fact>
    Public Sub TurnsAWebOrderIntoADeliveryNote()
        Dim shop = StartBehindTheLicence()
        Dim orderGid = AddWebOrder(Function(uow) New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Bianchi", .PIVA = "01234567890"})
        OnDialog(Of DataEntryForm3)(Sub(f) f.GetInvoiceButton().PerformClick())
        IssueFirstWebOrderAs(Function(d) d.DeliveryNoteButton)
        Using s As New Session()
            Dim note = s.GetObjectByKey(Of savedDocTes)(s.GetObjectByKey(Of webOrdine)(orderGid).gidDocGenerato)
            Assert.Equal("Bianchi", note.idCliente.descrizione)
            Assert.Equal(shop, note.idAzienda?.gid)
            Assert.Equal(1, note.savedDocRigs.Count)
        End Using
    End Sub

    ' Web orders page, invoice: for a web customer linked to a customer with a payment term, the order becomes the
    ' company's invoice once the user picks the invoice type in the invoice window.
    <Fact>
    Public Sub TurnsAWebOrderIntoAnInvoice()
        Dim shop = StartBehindTheLicence()
        Using uow As New UnitOfWork()
            ElectronicInvoiceExporter.SeedInvoiceTypes(uow)
            uow.CommitChanges()
        End Using
        Dim orderGid = AddWebOrder(Function(uow) New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Bianchi", .PIVA = "01234567890",
                                       .idPagamento = New pagamento(uow) With {.gid = Guid.NewGuid(), .descrizione = "Contanti"}})
        OnDialog(Of DataEntryForm3)(Sub(f)
                                        f.GetCurrencyLookUp().EditValue = CType(f.GetCurrencyLookUp().Properties.DataSource, XPCollection).Cast(Of fatturaTipi)().Single(Function(t) t.sigla = "TD01").gid
                                        f.GetInvoiceButton().PerformClick()
                                    End Sub)
        IssueFirstWebOrderAs(Function(d) d.InvoiceButton)
        Using s As New Session()
            Dim invoice = s.GetObjectByKey(Of docTes)(s.GetObjectByKey(Of webOrdine)(orderGid).gidDocGenerato)
            Assert.Equal("Bianchi", invoice.idCliente.descrizione)
            Assert.Equal(shop, invoice.idAzienda?.gid)
            Assert.Equal(24.4D, invoice.totDocIvato)
        End Using
    End Sub

    ' A web order issued as a receipt or non-fiscal document is reported done, as the web orders page expects of it.
    <Fact>
    Public Sub IssuingANonFiscalDocumentFromAWebOrderIsReportedDone()
        StartBehindTheLicence()
        Dim orderGid = AddWebOrder(Function(uow) New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Bianchi"})
        Using s As New Session()
            Dim order = s.GetObjectByKey(Of webOrdine)(orderGid)
            order.cliente = order.clienteWeb.idCliente
            Assert.True(New WebOrderDocumentService(order).GenerateDocument(DocumentBuilder.eTipoDocumento.NON_FISCALE, DocumentBuilder.PaymentType.eNON_FISCALE))
        End Using
    End Sub

    ' Publishing an article to the web shop (the article list's web button), here a shop server on this machine named in the shop
    ' settings: the article leaves in a request, and the ids the shop answers with are stored with the article.
    <Fact>
    Public Sub PublishedArticleReachesTheShopAndKeepsItsReply()
        UseFreshStore()
        Dim shopId = Guid.NewGuid()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), shop As New LocalWebServer("{""rid"":""" & shopId.ToString() & """,""idWC"":41,""idPS"":7}")
            Using form As New SettingsForm()
                form.Show()
                form.HostEdit.Text = shop.Url
                form.KeyEdit.Text = "ck_test"
                form.SecretEdit.Text = "cs_test"
                form.SaveButton.PerformClick()
            End Using
            Using uow As New UnitOfWork()
                Dim a = ArticleScreensTests.StoredArticle(uow, "MAG01", 0D)
                Dim link As New articoloCategorieWeb(uow) With {.gid = Guid.NewGuid, .articolo = a, .categoriaWeb = New categoriaWeb(uow) With {.gid = Guid.NewGuid, .descrizione = "Uomo", .slug = "uomo"}}
                uow.CommitChanges()
            End Using
            ArticleScreensTests.OnArticleList(Sub(page, view)
                                                  view.FocusedRowHandle = 0
                                                  page.GetTopPanel().SixthButton.PerformClick()
                                              End Sub, New List(Of String))
            ' The requests go encrypted with the key and IV of ServiceClientBase.
            Dim aes As New Caltevex.com.Sicurezza.dnCrypt(Convert.FromBase64String("PLACEHOLDERIVBASE64000=="), Convert.FromBase64String("PLACEHOLDERKEYBASE6400000000000000000000000="), Caltevex.com.Sicurezza.eALGORITMO.Rijndael)
            Assert.Contains(shop.Bodies, Function(b) b <> "" AndAlso aes.Decodifica(b).Contains("""MAG01"""))
        End Using
        Using uow As New UnitOfWork()
            Dim published = New XPCollection(Of articolo)(uow).Single()
            Assert.Equal((shopId, 41, 7), (published.rid, published.idWC, published.idPS))
        End Using
    End Sub

    ' Shop settings, fetch web ids: the shop on this machine named in the settings answers each article's id with its web id,
    ' which is stored with the article (one the shop does not name keeps its own).
    <Fact>
    Public Sub FetchedWebIdsAreStoredWithTheArticles()
        UseFreshStore()
        Dim known, other As Guid
        Using uow As New UnitOfWork()
            known = ArticleScreensTests.StoredArticle(uow, "MAG01", 0D).gid
            Dim a = ArticleScreensTests.StoredArticle(uow, "MAG02", 0D)
            a.idWC = 5
            other = a.gid
            uow.CommitChanges()
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), main = UseMainWindow(),
              shop As New LocalWebServer("{""" & known.ToString() & """:41,""" & Guid.NewGuid().ToString() & """:42}"), form As New SettingsForm()
            form.Show()
            form.HostEdit.Text = shop.Url
            form.KeyEdit.Text = "ck_test"
            form.SecretEdit.Text = "cs_test"
            form.SaveButton.PerformClick()
            form.SyncButton.PerformClick()
            Assert.NotEmpty(shop.Requests)
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal((41, 5), (uow.GetObjectByKey(Of articolo)(known).idWC, uow.GetObjectByKey(Of articolo)(other).idWC))
        End Using
    End Sub

End Class
