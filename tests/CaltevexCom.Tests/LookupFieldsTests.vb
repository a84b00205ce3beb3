' Lookups and grid columns name fields the record classes hold, so they show the picked record's text.

Public Class LookupFieldsTests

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

End Class
