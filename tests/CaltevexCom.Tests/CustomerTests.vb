' Customers: the customer card.
Imports System.Windows.Forms

Public Class CustomerTests

    ' Job 38: editing a customer card; an empty e-invoice recipient code is saved as 0000000.
    <Fact>
    Public Sub SavesAnEditedCustomerWithTheDefaultRecipientCode()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim it As New nazione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Italia", .sigla = "IT"}
            Dim c As New cliente(uow) With {.gid = gid, .idCliente = 150, .descrizione = "Rossi", .idNazione = it}
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork(), uow2 = uow.BeginNestedUnitOfWork()
            Dim c = uow2.GetObjectByKey(Of cliente)(gid)
            Using f As New CustomerForm(c, Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow2))
                f.Show()
                f._pnl_corpo.GetActionButton().PerformClick()
            End Using
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("0000000", uow.GetObjectByKey(Of cliente)(gid).codiceDestinatario)
        End Using
    End Sub

    ' Job 43: anonymising a customer (confirmed twice) masks its texts, drops its links and closes it, once the card is saved.
    <Fact>
    Public Sub AnonymisesACustomer()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim it As New nazione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Italia", .sigla = "IT"}
            Dim c As New cliente(uow) With {.gid = gid, .idCliente = 150, .descrizione = "Rossi", .email = "r@x.it", .note = "vip", .idNazione = it}
            uow.CommitChanges()
        End Using
        Dim yes As EventHandler = Sub()
                                      Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(fm) fm.GetType().Name = "MessageBoxForm")
                                      If box IsNot Nothing Then box.DialogResult = If(box.Controls.OfType(Of Button)().Count() > 1, DialogResult.Yes, DialogResult.OK)
                                  End Sub
        AddHandler Application.Idle, yes
        Try
            Using uow As New UnitOfWork(), uow2 = uow.BeginNestedUnitOfWork()
                Using f As New CustomerForm(uow2.GetObjectByKey(Of cliente)(gid), Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow2))
                    f.Show()
                    f.CloseButton.PerformClick()
                    f._pnl_corpo.GetActionButton().PerformClick()
                End Using
                uow.CommitChanges()
            End Using
        Finally
            RemoveHandler Application.Idle, yes
        End Try
        Using uow As New UnitOfWork()
            Dim c = uow.GetObjectByKey(Of cliente)(gid)
            Assert.Equal({"*****", "******", ""}, {c.descrizione, c.email, c.note})
            Assert.Null(c.idNazione)
            Assert.True(c.outOfBusiness)
        End Using
    End Sub

End Class
