' Stock correction: a load re-weighs the article's average purchase cost before the stock grows.
Public Class ArticleStockTests

    <Fact>
    Public Sub LoadWeighsTheAverageCostAndRestartsItWithNoStock()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idCodiceIVA = vat, .giacenza = 10D, .prezzoAcquistoMedio = 5D, .prezzoAcquisto = 8D}
            ArticleStock.UpdateAverageCost(art, 5D)
            Assert.Equal(6D, art.prezzoAcquistoMedio)
            Assert.Equal(7.32D, art.prezzoAcquistoMedioIvato)

            art.giacenza = 0D
            ArticleStock.UpdateAverageCost(art, 5D)
            Assert.Equal(8D, art.prezzoAcquistoMedio)
            Assert.Equal(9.76D, art.prezzoAcquistoMedioIvato)
        End Using
    End Sub

End Class
