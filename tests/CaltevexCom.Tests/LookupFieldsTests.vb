' Lookups and grid columns name fields the record classes hold, so they show the picked record's text.
Imports System.Windows.Forms

Public Class LookupFieldsTests

    ' Price lists, edit an article's price (PriceListArticleForm2.EditItem): the lookups show the link's article,
    ' price list, VAT code and department by their description.
    <Fact>
    Public Sub PriceListArticleWindowShowsTheArticleAndPriceListNames()
        UseFreshStore()
        Dim linkGid As Guid
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D, .descrizione = "Ordinaria"}
            Dim dept As New Dipartimenti(uow) With {.gid = Guid.NewGuid(), .descrizione = "Abiti"}
            Dim list As New listino(uow) With {.gid = Guid.NewGuid(), .descrizione = "Ingrosso"}
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .descrizione = "Camicia", .idCodiceIVA = vat}
            Dim link As New listinoArticolo(uow) With {.gid = Guid.NewGuid(), .idListino = list, .idArticolo = art, .idIva = vat, .idRepartoCassa = dept}
            linkGid = link.gid
            uow.CommitChanges()
        End Using

        Using unit As New UnitOfWork()
            Dim theObj = unit.GetObjectByKey(Of listinoArticolo)(linkGid)
            Using af As New PriceListArticleForm(theObj, Nothing, theObj.idListino, theObj.idArticolo)
                af.Show()
                Application.DoEvents()
                Assert.Equal("Camicia", af.ArticleLookUp.Text)
                Assert.Equal("Ingrosso", af.PriceListLookUp.Text)
                Assert.Equal("Ordinaria", af.VatCodeLookUp.Text)
                Assert.Equal("Abiti", af.DepartmentLookUp.Text)
            End Using
        End Using
    End Sub

End Class
