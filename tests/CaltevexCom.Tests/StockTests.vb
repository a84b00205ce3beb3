' Stock: the lock list deletes the chosen lock only; the inventory tile makes the first inventory through its wizard.
Imports System.Windows.Forms

Public Class StockTests

    ' Inventory tile, first inventory: the wizard (Next, Next, Finish) closes with OK and the inventory lists the stocked article.
    <Fact>
    Public Sub InventoryTileMakesTheFirstInventoryThroughItsWizard()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim c As New Company(uow) With {.gid = Guid.NewGuid(), .dataCreazione = Now, .dataUltimaModifica = Now}
            Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .movimentaMagazzino = True, .giacenza = 5D}
            uow.CommitChanges()
            Startup.SetCurrentCompany(c)
        End Using
        Dim main As New MainForm2()
        Startup.SetMainForm(main)
        ' The tile sits behind the licence's service flag; the test sets it, as its own call.
        GetType(MainForm2).GetField("ServiceRestricted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, False)
        Dim wizardButtons As EventHandler = Sub()
                                                Dim wizard = Application.OpenForms.OfType(Of ProducerWizardForm)().FirstOrDefault()
                                                If wizard Is Nothing OrElse Not wizard.Visible Then Return
                                                Dim w = wizard.WizardControl
                                                w.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of Button)().Single(Function(b) b.Text = w.NextText OrElse b.Text = w.FinishText).PerformClick()
                                            End Sub
        AddHandler Application.Idle, wizardButtons
        Try
            main.Show()
            Application.DoEvents()
            AllButtons(main).Single(Function(b) b.Tag Is main.Tile88).PerformClick()
        Finally
            RemoveHandler Application.Idle, wizardButtons
            main.Hide()
        End Try
        Using uow As New UnitOfWork()
            Dim row = Assert.Single(New XPCollection(Of inventario)(uow))
            Assert.Equal("A1", row.idArticolo)
            Assert.Equal(5D, row.esi)
        End Using
    End Sub

    Private Shared Function AllButtons(c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button)().Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf AllButtons))
    End Function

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
