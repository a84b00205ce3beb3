' Rental contracts: closing a contract frees its items still out on rent and stamps the actual return.
Public Class RentalTests

    ' Rental contracts (new, from the contracts page): the customer picked gets a contract with the amount typed and the next
    ' number of the contracts' counter, and the page lists it.
    <Fact>
    Public Sub NewContractTakesTheCounterNumberAndIsListed()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi"}
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid()}
            uow.CommitChanges()
            Startup.SetCurrentCompany(shop)
        End Using
        ContractService.SaveContractNumber(41)
        Using main = UseMainWindow(), host As New Windows.Forms.Form(), page As New RentalContractsControl With {.Dock = Windows.Forms.DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Windows.Forms.Application.DoEvents()
            OnDialog(Of CustomerPickerForm2)(Sub(f)
                                                 OnDialog(Of ClientDialog)(Sub(d)
                                                                               d.Controls.OfType(Of Windows.Forms.TableLayoutPanel)().Single().Controls.OfType(Of DevExpress.XtraEditors.SpinEdit)().First().EditValue = 50D
                                                                               d.AcceptButton.PerformClick()
                                                                               If d.DialogResult = Windows.Forms.DialogResult.None Then d.DialogResult = Windows.Forms.DialogResult.Cancel
                                                                           End Sub)
                                                 Windows.Forms.Application.DoEvents()
                                                 f.CustomerGridView.FocusedRowHandle = 0
                                                 f.SelectButton.PerformClick()
                                                 If f.DialogResult = Windows.Forms.DialogResult.None Then f.DialogResult = Windows.Forms.DialogResult.Cancel
                                             End Sub)
            page.NewContractButton.PerformClick()
            Assert.Equal(1, page.ItemsDetailView.RowCount)
        End Using
        Using uow As New UnitOfWork()
            Dim contract = Assert.Single(New XPCollection(Of contratto)(uow))
            Assert.Equal({"42", "50", "Rossi"}, {CStr(contract.num), CStr(CInt(contract.importo)), contract.idCliente.descrizione})
        End Using
    End Sub

    <Fact>
    Public Sub ClosingFreesOnlyTheItemsStillOutOnRent()
        UseFreshStore()
        Dim contractGid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "R1"}
            Dim contract As New contratto(uow) With {.gid = contractGid}
            For Each st In {0, 1}
                contract.articoloInNoleggios.Add(New articoloInNoleggio(uow) With {.gid = Guid.NewGuid(), .idArticolo = art, .stato = st, .seriale = "S" & st, .via = "Via Roma 1", .city = "Milano"})
            Next
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            RentalContractsControl.CloseContract(uow.GetObjectByKey(Of contratto)(contractGid))
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Dim contract = uow.GetObjectByKey(Of contratto)(contractGid)
            Assert.InRange(contract.dataRientroEffettiva, Now.AddMinutes(-1), Now)
            Assert.Equal("S1", contract.articoloInNoleggios.Single().seriale)
            Dim freed = New XPCollection(Of articoloInNoleggio)(uow).Single(Function(i) i.seriale = "S0")
            Assert.Null(freed.idContratto)
            Assert.Equal(2, freed.stato)
            Assert.Equal(String.Empty, freed.via)
            Assert.Equal(String.Empty, freed.city)
        End Using
    End Sub

End Class
