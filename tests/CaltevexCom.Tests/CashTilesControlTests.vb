' Counting the cash: the till's banknote and coin tiles, read from the stored denominations.
Public Class CashTilesControlTests

    <Fact>
    Public Sub ShowsBanknotesUpwardAndCoinsDownwardAndReportsTheChosenTile()
        UseFreshStore()
        Dim coin2 As Guid
        Using uow As New UnitOfWork()
            ' Stored out of order (banknotes 20 then 5, coins 1 then 2), so the order the tiles
            ' show comes from the control, not from insertion.
            For Each d In {(20D, MoneyDefinitions.MoneyKind.BANCONOTA), (5D, MoneyDefinitions.MoneyKind.BANCONOTA), (1D, MoneyDefinitions.MoneyKind.MONETA), (2D, MoneyDefinitions.MoneyKind.MONETA)}
                Dim c As New contante(uow) With {.gid = Guid.NewGuid(), .Valore = d.Item1, .Tipo = d.Item2, .descrizione = d.Item1.ToString()}
                If d.Item1 = 2D Then coin2 = c.gid
            Next
            ' Committed before the control is built, which reads the denominations from the store.
            uow.CommitChanges()
        End Using

        Using tiles As New CashTilesControl()
            ' Both groups together: two banknotes plus two coins.
            Assert.Equal(4, tiles.GetItemCount())
            Assert.Equal({"5", "20"}, tiles.BanknotesTiles.Groups(0).Items.Select(Function(t) t.Elements(0).Text))
            Assert.Equal({"2", "1"}, tiles.CoinsTiles.Groups(0).Items.Select(Function(t) t.Elements(0).Text))

            Dim chosen As Guid
            AddHandler tiles.ItemSelected, Sub(gid) chosen = gid
            ' The first coin tile is the 2 coin (coins run downward), so its key is what
            ' ItemSelected should report.
            tiles.CoinsTiles.Groups(0).Items(0).PerformItemClick()
            Assert.Equal(coin2, chosen)
        End Using
    End Sub

End Class
