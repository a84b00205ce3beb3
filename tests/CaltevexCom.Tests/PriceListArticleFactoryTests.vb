' Price lists: setting the price of an article in a list, by a percentage over its sale price with a rounding step.
Public Class PriceListArticleFactoryTests

    <Fact>
    Public Sub RaisesTheSalePriceByThePercentageRoundsItAndDerivesTheNet()
        UseFreshStore()
        Dim listGid As Guid
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idCodiceIVA = vat, .listinoVenditaIvato = 9.99D}
            Dim list As New listino(uow) With {.gid = Guid.NewGuid()}
            listGid = list.gid
            PriceListArticleFactory.AddDiscountedPriceListArticle(list, art, 10D, PriceMath.RoundingMode.Up, Nothing, Nothing)
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Dim row = Assert.Single(uow.GetObjectByKey(Of listino)(listGid).listinoArticoli)
            Assert.Equal(11D, row.ivato)
            Assert.Equal(22D, row.idIva.Percentuale)
            Assert.Equal(9.0164D, Math.Round(row.netto, 4))
        End Using
    End Sub

End Class
