' Supplier orders: the reorder lines of a customer order rounded up to the article's minimum reorder lot; the reorder page's order.
Public Class PurchaseTests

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

End Class
