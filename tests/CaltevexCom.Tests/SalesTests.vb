' Saved documents (delivery notes etc.): deleting one from the saved documents screen.
Public Class SalesTests

    ' Job 88: deleting a saved document removes it with its rows and transport data, and leaves the others.
    <Fact>
    Public Sub DeletesASavedDocumentWithItsRowsAndData()
        UseFreshStore()
        Dim gone As Guid, kept As Guid
        Using uow As New UnitOfWork()
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .movimentaMagazzino = False}
            For i = 1 To 2
                Dim d As New savedDocTes(uow) With {.gid = Guid.NewGuid(), .numDoc = i}
                Dim r As New savedDocRig(uow) With {.gid = Guid.NewGuid(), .idSavedDocTes = d, .idArticolo = art, .Qta = 3D}
                Dim t As New savedDocDati(uow) With {.gid = Guid.NewGuid(), .idDocTes = d}
                If i = 1 Then gone = d.gid Else kept = d.gid
            Next
            uow.CommitChanges()
        End Using

        Using s As New Session()
            SavedDocumentService.DeleteSavedDocument(gone, s, True, "x")
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal(kept, Assert.Single(New XPCollection(Of savedDocTes)(uow)).gid)
            Assert.Equal(kept, Assert.Single(New XPCollection(Of savedDocRig)(uow)).idSavedDocTes.gid)
            Assert.Equal(kept, Assert.Single(New XPCollection(Of savedDocDati)(uow)).idDocTes.gid)
        End Using
    End Sub

End Class
