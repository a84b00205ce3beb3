' Settings lists: records typed into their edit forms are saved to the store.
Public Class SettingsTests

    ' Transport reasons: a new reason typed in is saved, and an existing one is not re-saved without the list's check.
    <Fact>
    Public Sub TransportReasonFormSavesNewReason()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim cause As New causaliTrasporto(uow)
            Using edit As New TransportCauseEditor(cause, Nothing)
                edit.Show()
                edit.DescriptionEdit.EditValue = "Conto visione"
                edit.ValidateChildren()
                edit.ConfirmDialog()
                Assert.Throws(Of Exception)(Sub() edit.ConfirmDialog())
            End Using
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal("Conto visione", Assert.Single(New XPCollection(Of causaliTrasporto)(uow)).descrizione)
        End Using
    End Sub

End Class
