' Edit windows: what the user types in the bound editors is saved to the record.
Public Class EditWindowTests

    ' Genre create: the name and abbreviation typed in the genre edit window are saved with the new genre.
    <Fact>
    Public Sub GenreEditFormSavesTypedNameAndAbbreviation()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Using edit As New GenreEditForm(New genere(uow), Nothing)
                edit.Show()
                edit.NameEdit.EditValue = "Donna"
                edit.CodeEdit.EditValue = "DN"
                edit.ValidateChildren()
                edit.ConfirmDialog()
                Assert.Equal(System.Windows.Forms.DialogResult.OK, edit.DialogResult)
            End Using
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Dim saved = Assert.Single(New XPCollection(Of genere)(uow))
            Assert.Equal("Donna", saved.descrizione)
            Assert.Equal("DN", saved.abbreviazione)
        End Using
    End Sub

End Class
