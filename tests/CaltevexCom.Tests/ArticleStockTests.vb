' Stock correction: a load re-weighs the article's average purchase cost before the stock grows; a kit's stock lowered from
' the article list takes its components back into stock.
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

    ' Stock correction of a kit (edit from the article list): lowering the kit's stock from 5 to 3 and choosing to take it apart
    ' books the kit's unload of 2 and a load of 2 x 2 of its component (the stock figures themselves are written by the hidden
    ' SQL of RecordStockMovement).
    <Fact>
    Public Sub LoweringAKitsStockLoadsItsComponents()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-kit-" & Guid.NewGuid().ToString("N"))
        Using UseOwnSettings(dir)
            ' As the first start stores it: this workstation's id, which every movement records.
            SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
            Dim kitId, componentId As Guid
            Using uow As New UnitOfWork()
                Dim kit = ArticleScreensTests.StoredArticle(uow, "KIT01", 5D)
                kit.tipo = articolo.tpo.KIT
                Dim component = ArticleScreensTests.StoredArticle(uow, "MAG01", 0D)
                component.movimentaMagazzino = True
                Dim link As New articoliCollegati(uow) With {.gid = Guid.NewGuid, .articolo = kit, .collegato = component, .qta = 2D}
                uow.CommitChanges()
                kitId = kit.gid
                componentId = component.gid
            End Using
            ArticleScreensTests.OnArticleList(Sub(page, view)
                                                  view.FocusedRowHandle = Enumerable.Range(0, view.RowCount).First(Function(i) CType(view.GetRow(i), articolo).idArticolo = "KIT01")
                                                  OnDialog(Of ArticleEditForm)(Sub(f)
                                                                                   OnDialog(Of LayoutDialog)(Sub(d) d.CreateTile.PerformItemClick())
                                                                                   EditWindowFieldsTests.Typed(f.GetStockEdit(), "3")
                                                                                   f.ConfirmDialog()
                                                                               End Sub)
                                                  page.GetTopPanel().ThirdButton.PerformClick()
                                              End Sub, New List(Of String))
            Using uow As New UnitOfWork()
                Dim moves = New XPCollection(Of logMov)(uow).ToDictionary(Function(m) m.articolo, Function(m) m.qta)
                Assert.Equal(2D, moves(kitId))
                Assert.Equal(4D, moves(componentId))
            End Using
        End Using
    End Sub

End Class
