' Edit windows whose lookups are bound to a record's reference (a persistent object) while their value member is its key.

Public Class LookupBindingTests

    ' Price lists, edit an article's price (PriceListArticleForm2.EditItem): the window shows the link's article,
    ' price list, VAT code and department by their description, and an article picked in its lookup fills that article's prices and is saved as the link's article.
    <Fact>
    Public Sub PriceListArticleWindowShowsTheLinksArticleAndSavesAnotherPickedOne()
        UseFreshStore()
        Dim linkGid, otherGid As Guid
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D, .descrizione = "Ordinaria"}
            Dim dept As New Dipartimenti(uow) With {.gid = Guid.NewGuid(), .descrizione = "Abiti"}
            Dim list As New listino(uow) With {.gid = Guid.NewGuid(), .descrizione = "Ingrosso"}
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .descrizione = "Camicia", .idCodiceIVA = vat, .listinoVendita = 20D, .prezzoAcquisto = 8D}
            Dim other As New articolo(uow) With {.gid = Guid.NewGuid(), .descrizione = "Gonna", .idCodiceIVA = vat, .listinoVendita = 50D, .prezzoAcquisto = 25D}
            Dim link As New listinoArticolo(uow) With {.gid = Guid.NewGuid(), .idListino = list, .idArticolo = art, .idIva = vat, .idRepartoCassa = dept, .netto = 10D, .ivato = 12.2D}
            linkGid = link.gid : otherGid = other.gid
            uow.CommitChanges()
        End Using

        Using unit As New UnitOfWork()
            Dim theObj = unit.GetObjectByKey(Of listinoArticolo)(linkGid)
            Using af As New PriceListArticleForm(theObj, Nothing, theObj.idListino, theObj.idArticolo)
                af.Show()
                Application.DoEvents()
                Assert.Equal(theObj.idArticolo.gid, CType(af.ArticleLookUp.GetSelectedDataRow(), articolo).gid)
                Assert.Equal(theObj.idListino.gid, CType(af.PriceListLookUp.GetSelectedDataRow(), listino).gid)
                Assert.Equal({"Camicia", "Ingrosso", "Ordinaria", "Abiti"}, {af.ArticleLookUp.Text, af.PriceListLookUp.Text, af.VatCodeLookUp.Text, af.DepartmentLookUp.Text})
                Assert.Equal(20D, CDec(af.SalePriceEdit.EditValue))

                af.ArticleLookUp.ItemIndex = af.ArticleLookUp.Properties.GetRows().FindIndex(Function(r) CType(r, articolo).gid = otherGid)
                Assert.Equal(50D, CDec(af.SalePriceEdit.EditValue))
                Assert.Equal(25D, CDec(af.PurchasePriceEdit.EditValue))
                Assert.Equal(otherGid, theObj.idArticolo.gid)
            End Using
            ' Saved as PriceListArticleForm2's save handler does: ConfirmDialog stops at the price rules, whose bound is a hidden string.
            theObj.Save()
            unit.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal(otherGid, uow.GetObjectByKey(Of listinoArticolo)(linkGid).idArticolo.gid)
        End Using
    End Sub

End Class
