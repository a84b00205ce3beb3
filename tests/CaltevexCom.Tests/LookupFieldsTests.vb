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

    ' Products, families page (MainForm2 opens New FamilyForm): a family's producer and VAT code columns hold the
    ' family's references and show their description.
    <Fact>
    Public Sub FamilyPageShowsTheFamilysProducerAndVatCode()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D, .descrizione = "Ordinaria"}
            Dim maker As New produttori(uow) With {.gid = Guid.NewGuid(), .descrizione = "Acme"}
            Dim fam As New famiglia(uow) With {.gid = Guid.NewGuid(), .descrizione = "Camicie", .idCodiceIVA = vat, .idProduttore = maker}
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New FamilyForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            Assert.Equal("Camicie", page.FamilyView.GetRowCellValue(0, page.NameColumn))
            Assert.Equal("Acme", page.ManufacturerLookup.GetDisplayText(page.FamilyView.GetRowCellValue(0, page.ManufacturerColumn)))
            Assert.Equal("Ordinaria", page.VatLookup.GetDisplayText(page.FamilyView.GetRowCellValue(0, page.VatColumn)))
        End Using
    End Sub

    ' Rentals, contracts page (MainForm2 opens New RentalContractsControl and activates it): the page is built and
    ' lists the saved contracts with their customer.
    <Fact>
    Public Sub RentalContractsPageListsTheContracts()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim client As New cliente(uow) With {.gid = Guid.NewGuid(), .descrizione = "Rossi"}
            Dim contract As New contratto(uow) With {.gid = Guid.NewGuid(), .idCliente = client, .num = 7}
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New RentalContractsControl With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            page.onActivate()
            Assert.Equal(1, page.ItemsDetailView.RowCount)
            Assert.Equal(7, page.ItemsDetailView.GetRowCellValue(0, page.ItemCodeColumn))
        End Using
    End Sub

End Class
