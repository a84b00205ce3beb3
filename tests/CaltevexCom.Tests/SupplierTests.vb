' Carriers: the edit dialog as the delivery-note screen opens it for a typed new name.

Public Class SupplierTests

    ' Job 53: a new carrier typed in the delivery-note screen is saved from its edit dialog, with the phone and e-mail typed there.
    <Fact>
    Public Sub SavesANewCarrier()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim v As New vettore(uow) With {.descrizione = "Rapid"}
            Using f As New VettoreEditForm(v, Nothing)
                f.Show()
                EditWindowFieldsTests.Typed(f.TaxCodeEdit, "0612345")
                EditWindowFieldsTests.Typed(f.CityEdit, "info@rapido.it")
                f._pnl_corpo.GetActionButton().PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
            End Using
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork()
            Dim v = Assert.Single(New XPCollection(Of vettore)(uow))
            Assert.Equal({"Rapid", "0612345", "info@rapido.it"}, {v.descrizione, v.telefono, v.email})
            Assert.NotEqual(Guid.Empty, v.gid)
        End Using
    End Sub

End Class
