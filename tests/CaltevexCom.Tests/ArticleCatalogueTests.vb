' Catalogue tables: a season typed in its edit window, confirmed as the user does.
Imports System.Windows.Forms

Public Class ArticleCatalogueTests

    ' Seasons CRUD+: the season window refuses a blank name, then saves the new season on confirm.
    <Fact>
    Public Sub NewSeasonNeedsANameAndIsSavedOnConfirm()
        UseFreshStore()
        Dim openAfterBlank As Boolean
        Using uow As New UnitOfWork()
            Using f As New SeasonForm(New stagione(uow), Nothing)
                OnDialog(Of SeasonForm)(Sub(d)
                                            d.ConfirmDialog()
                                            openAfterBlank = d.Visible AndAlso d.DialogResult = DialogResult.None
                                            d.NameEdit.EditValue = "Estate 2026"
                                            d.ConfirmDialog()
                                        End Sub)
                Assert.Equal(DialogResult.OK, f.ShowDialog())
            End Using
            uow.CommitChanges()
        End Using
        Assert.True(openAfterBlank)
        Using uow As New UnitOfWork()
            Dim s = Assert.Single(New XPCollection(Of stagione)(uow))
            Assert.Equal("Estate 2026", s.descrizione)
            Assert.NotEqual(Guid.Empty, s.gid)
        End Using
    End Sub

End Class
