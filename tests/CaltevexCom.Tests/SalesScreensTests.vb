' Screens of sales, purchases, the till and data entry open as the program opens them, with their controls in place.

Public Class SalesScreensTests

    Private Shared Function AddCustomerWithDocuments() As Guid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid, .descrizione = "Rossi", .idCliente = 105}
            Dim d1 As New docTes(uow) With {.gid = Guid.NewGuid, .idCliente = c, .numDoc = 1, .data = Today}
            Dim d2 As New docTes(uow) With {.gid = Guid.NewGuid, .idCliente = c, .numDoc = 2, .data = Today}
            Dim q As New savedDocTes(uow) With {.gid = Guid.NewGuid, .idCliente = c, .numDoc = 3, .data = Today}
            uow.CommitChanges()
            Return {c.gid, d1.gid, d2.gid, q.gid}
        End Using
    End Function

    ' Till (its window as the main window opens it): at the window's default size every button the till shows lies in its
    ' visible area, the row of payment buttons or, with the single payment button setting, the pay button.
    <Fact>
    Public Sub TillShowsEveryButtonAtItsDefaultSize()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-tillsize-" & Guid.NewGuid().ToString("N"))), main = UseMainWindow()
            UseFreshStore()
            UseWorkstation()
            For Each singleButton In {False, True}
                ctlEmissioneDocumento.pulsantePagamentoUnico = singleButton
                Using f As New DocumentIssueForm()
                    f.Show() : Application.DoEvents()
                    Dim layout = f.Controls.OfType(Of ctlEmissioneDocumento)().Single()._layoutControl
                    Dim shown = layout.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton)().Where(Function(b) b.Visible).ToList()
                    Assert.Equal(If(singleButton, 18, 27), shown.Count)
                    Assert.All(shown, Sub(b) Assert.True(layout.ClientRectangle.Contains(b.Bounds), b.Text))
                End Using
            Next
        End Using
    End Sub

    ' Purchases, new expense document: the window opens; the supplier box is empty, not the record itself.
    <Fact>
    Public Sub NewExpenseDocumentOpensWithEmptySupplier()
        UseFreshStore()
        Using uow As New UnitOfWork(), f As New ExpenseDocumentForm(New documentoDiSpesa_Tes(uow), Nothing)
            f.Show() : Application.DoEvents()
            Assert.True(IsDBNull(f.LookUpEditor.EditValue))
            Assert.Equal(CShort(0), f.TypeEditor.EditValue)
        End Using
    End Sub

    ' Purchases, edit an expense document: its lines and instalments show, the instalment count is shown and locked.
    <Fact>
    Public Sub SavedExpenseDocumentShowsItsInstalmentCount()
        UseFreshStore()
        Dim gid = Guid.NewGuid
        Using uow As New UnitOfWork()
            Dim t As New documentoDiSpesa_Tes(uow) With {.gid = gid, .numDocumento = "45", .spostamento_iva = 3D}
            Dim r As New documentoDiSpesa_Rig(uow) With {.gid = Guid.NewGuid, .idDocumentoDiSpesa = t, .desFull = "riga", .qta = 2}
            Dim s As New documentoDiSpesa_Scadenza(uow) With {.gid = Guid.NewGuid, .idDocumentoDiSpesa = t, .nScadenza = 1, .dataScadenza = Today}
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork(), f As New ExpenseDocumentForm(uow.GetObjectByKey(Of documentoDiSpesa_Tes)(gid), Nothing)
            f.Show() : Application.DoEvents()
            Assert.Equal(1, CType(f.ItemsGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
            Assert.Equal(1, CInt(f.QuantityEditor.EditValue))
            Assert.False(f.QuantityEditor.Enabled)
            Assert.Equal(3D, CDec(f.ProtocolNumberEdit.EditValue))
        End Using
    End Sub

    ' Quotes, convert to document: the edit dialog opens on the quote's customer.
    <Fact>
    Public Sub QuoteEditDialogShowsTheQuoteCustomer()
        UseFreshStore()
        Dim ids = AddCustomerWithDocuments()
        Using s As New Session(), f As New DocumentEditDialog(s.GetObjectByKey(Of savedDocTes)(ids(3)), False)
            f.Show() : Application.DoEvents()
            Assert.Equal(ids(0), f.CustomerLookup.EditValue)
            Assert.Equal("Rossi", f.CustomerLookup.Text)
        End Using
    End Sub

    ' Customer movements, register a payment: the movement window opens with the customer lookup's columns.
    <Fact>
    Public Sub MovementWindowOpensWithCustomerColumns()
        UseFreshStore()
        Dim ids = AddCustomerWithDocuments()
        Using f As New MovementEditForm(ids(0), Guid.NewGuid)
            f.Show() : Application.DoEvents()
            Assert.Equal("Cognome e Nome", f.CustomerLookUp.Properties.Columns("descrizione").Caption)
            Assert.Equal(54, f.CustomerLookUp.Properties.Columns("descrizione").Width)
        End Using
    End Sub

    ' Delivery notes, search by number: several matches open the picker listing those documents.
    <Fact>
    Public Sub DocumentPickerListsTheMatches()
        UseFreshStore()
        Dim ids = AddCustomerWithDocuments()
        Using f As New DocumentPickerForm({ids(1), ids(2)})
            f.Show() : Application.DoEvents()
            Assert.Equal(2, f.GridView.RowCount)
        End Using
    End Sub

    ' Documents, invoice on-account documents: the customer lookup lists each customer once.
    <Fact>
    Public Sub InvoiceIssueListsEachCustomerOnce()
        UseFreshStore()
        AddCustomerWithDocuments()
        Using s As New Session(), d As New XPCollection(Of docTes)(s), f As New InvoiceIssueForm(d)
            f.Show() : Application.DoEvents()
            Assert.Single(CType(f.CustomerLookUp.Properties.DataSource, XPCollection(Of cliente)))
        End Using
    End Sub

    ' Till, spread a discount: the dialog lists the sale's rows, all ticked.
    <Fact>
    Public Sub DiscountDialogTicksEveryRow()
        Using s As New Session(New SimpleDataLayer(New InMemoryDataStore()))
            Dim rows = {New tmp.tmpDoc(s) With {.descrizione = "A"}, New tmp.tmpDoc(s) With {.descrizione = "B"}}
            For Each r In rows : r.Save() : Next
            Using f As New DiscountDialog(5D, rows)
                Assert.Equal(rows.Select(Function(r) r.Oid), f.GetSelectedArticles())
            End Using
        End Using
    End Sub

    ' Price update and purchase import: the spreadsheet view and the spreadsheet import open the file they are given.
    <Fact>
    Public Sub SpreadsheetScreensOpenTheirFile()
        UseFreshStore()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString() & ".xlsx")
        Using wb As New DevExpress.Spreadsheet.Workbook()
            wb.Worksheets(0)(0, 0).Value = "codice"
            wb.Worksheets(0)(0, 1).Value = "descrizione"
            wb.Worksheets(0)(1, 1).Value = "Maglia"
            wb.SaveDocument(path)
        End Using
        Using f As New SpreadsheetDialog(path)
            f.Show() : Application.DoEvents()
            Assert.Equal("Maglia", f.Spreadsheet.ActiveWorksheet(1, 1).Value.ToString())
        End Using
        Using f As New SpreadsheetImportForm(path)
            Assert.Equal(3, f.ImportFields.Count)
        End Using
        IO.File.Delete(path)
    End Sub

    ' Any error shown to the user (the report takes the program's name and version from the application): the error window
    ' shows what was being done and the message, and hands back the user's answer.
    <Fact>
    Public Sub ErrorWindowShowsTheErrorToTheUser()
        Dim shown As String() = Nothing
        OnDialog(Of ErrorForm)(Sub(f)
                                   shown = {f.Message, f.CustomMessage}
                                   f.DialogResult = DialogResult.Cancel
                               End Sub)
        Dim answer = New ErrorReporter("apertura del documento", New InvalidOperationException("x"), "Riprovare più tardi").ShowErrorDialog(True)
        Assert.Equal({"apertura del documento", "Riprovare più tardi"}, shown)
        Assert.Equal(DialogResult.Cancel, answer)
    End Sub

    ' Till, free quote: the quote entry window opens for the sale's customer.
    <Fact>
    Public Sub QuoteEntryOpensForTheCustomer()
        UseFreshStore()
        Dim ids = AddCustomerWithDocuments()
        Using s As New Session(), t As New Session(New SimpleDataLayer(New InMemoryDataStore()))
            Using f As New DataEntryForm2(s.GetObjectByKey(Of cliente)(ids(0)), t, Guid.Empty)
                f.Show() : Application.DoEvents()
                Assert.Equal(s.GetObjectByKey(Of cliente)(ids(0)).RagioneSociale, f.txtnomecliente.EditValue)
                Assert.True(f.txtnomecliente.Visible)
            End Using
        End Using
    End Sub

    ' Appointments, edit the customer: the customer window opens on the customer, showing its name.
    <Fact>
    Public Sub CustomerWindowShowsTheCustomer()
        UseFreshStore()
        Dim ids = AddCustomerWithDocuments()
        Using uow As New UnitOfWork()
            Using f As New CustomerForm(uow.GetObjectByKey(Of cliente)(ids(0)), Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) ok = True)
                f.Show() : Application.DoEvents()
                Assert.Equal("Rossi", f.NameEdit.EditValue)
            End Using
        End Using
    End Sub

    ' Article list, print filtered rows: the column setup window shows the rows it is given.
    <Fact>
    Public Sub ColumnSetupShowsTheGivenRows()
        UseFreshStore()
        Using s As New Session()
            Using f As New ColumnSetupForm(New ArrayList From {New articolo(s) With {.descrizione = "Maglia"}})
                f.Show() : Application.DoEvents()
                Assert.Equal(1, CType(f.GetGridControl().MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
            End Using
        End Using
    End Sub

    ' Till, delivery-note button: the window opens (past the licence's notice on numbering) on the customer's payment term,
    ' which it reads as the focused row of the payment lookup's view.
    <Fact>
    Public Sub DeliveryNoteWindowOpensOnTheCustomersPaymentTerm()
        UseFreshStore()
        Dim customerId = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = customerId, .idCliente = 150, .descrizione = "Rossi",
                .idPagamento = New pagamento(uow) With {.gid = Guid.NewGuid(), .descrizione = "Bonifico"}}
            uow.CommitChanges()
        End Using
        Dim ok As EventHandler = Sub()
                                     Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(fm) fm.GetType().Name = "MessageBoxForm")
                                     If box IsNot Nothing Then box.DialogResult = DialogResult.OK
                                 End Sub
        AddHandler Application.Idle, ok
        Try
            Using s As New Session(), t As New Session(New SimpleDataLayer(New InMemoryDataStore()))
                Dim customer = s.GetObjectByKey(Of cliente)(customerId)
                Using f As New DataEntryForm3(customer, t, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.DeliveryNote, Guid.Empty)
                    Assert.Equal("Bonifico", f.GetGridLookUpEdit2().Text)
                    Assert.Same(customer.idPagamento, f.GetGridLookUpEdit2().Properties.View.GetFocusedRow())
                End Using
            End Using
        Finally
            RemoveHandler Application.Idle, ok
        End Try
    End Sub

End Class
