' Rental contracts: closing a contract frees its items still out on rent and stamps the actual return.
Public Class RentalTests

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
