' List pages' columns name members their record classes hold, so they show the stored values.

Public Class ListPageColumnsTests

    ' Products, VAT codes page (MainForm2 opens New VatCodeForm): a stored code shows its id, rate and chargeability.
    <Fact>
    Public Sub VatCodesPageShowsTheCodesIdRateAndChargeability()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim vat As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .IdIva = 7, .Percentuale = 22D, .esigibilita = 1, .descrizione = "Ordinaria"}
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New VatCodeForm With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            Assert.Equal(7, page.GridView1.GetRowCellValue(0, page.colName))
            Assert.Equal(22D, page.GridView1.GetRowCellValue(0, page.GridColumn3))
            Assert.Equal(ElectronicInvoiceExporter.LoadVatChargeabilities()(1).descrizione, page.RepositoryItemLookUpEdit2.GetDisplayText(page.GridView1.GetRowCellValue(0, page.GridColumn9)))
        End Using
    End Sub

    ' Rentals, close a contract (RentalContractsControl.CloseContract): the contracts page shows the return date it stamps.
    <Fact>
    Public Sub RentalContractsPageShowsAClosedContractsReturnDate()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim contract As New contratto(uow) With {.gid = Guid.NewGuid(), .num = 7}
            RentalContractsControl.CloseContract(contract)
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New RentalContractsControl With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            page.onActivate()
            Assert.Equal(Date.Today, CDate(page.ItemsDetailView.GetRowCellValue(0, page.NoteColumn)).Date)
        End Using
    End Sub
End Class
