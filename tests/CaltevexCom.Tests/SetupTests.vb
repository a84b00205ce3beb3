' Database creation and upgrade: the repair statuses are seeded once, under the keys the repairs look them up by.
Public Class SetupTests

    <Fact>
    Public Sub RepairStatusesAreSeededOnceUnderTheirFixedKeys()
        UseFreshStore()
        For i = 1 To 2
            Using uow As New UnitOfWork()
                RepairInvoicing.SeedRepairStatuses(uow)
                uow.CommitChanges()
            End Using
        Next
        Using uow As New UnitOfWork()
            Dim stored = New XPCollection(Of riparazioneStato)(uow).Select(Function(s) s.gid)
            Assert.Equal(RepairInvoicing.RepairStatusKeys().OrderBy(Function(g) g), stored.OrderBy(Function(g) g))
        End Using
    End Sub

End Class
