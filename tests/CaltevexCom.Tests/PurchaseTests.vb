' Closing a customer order: the supplier reorder lines built from its rows, rounded up to the article's minimum reorder lot.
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

End Class
