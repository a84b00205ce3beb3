' Article locks left by other workstations: the lock list deletes the chosen lock only.
Public Class StockTests

    <Fact>
    Public Sub DeletesTheFocusedLockOnly()
        UseFreshStore()
        Using uow As New UnitOfWork()
            For i = 1 To 2
                Dim lock As New blocchi_AC(uow) With {.gid = Guid.NewGuid(), .gidArticolo = Guid.NewGuid()}
            Next
            uow.CommitChanges()
        End Using
        Dim doomed As Guid
        Using form As New BlockListForm()
            form.GridView.FocusedRowHandle = 1
            doomed = CType(form.GridView.GetRow(1), blocchi_AC).gid
            form.DeleteButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Assert.NotEqual(doomed, New XPCollection(Of blocchi_AC)(uow).Single().gid)
        End Using
    End Sub

End Class
