' The customer window's designer part: its layout, editors bound to the customer, lists and grids, and the accessors the other parts use.

Partial Public NotInheritable Class CustomerForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Branch list for the branches grid; InitializeComponent turns its loading off, so the grid
    ''' stays empty until loading is enabled.
    ''' </summary>
    Friend WithEvents xpcSedi As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Preferred payment lookup; typed new values go to CreatePayment, and a selection is written
    ''' to the customer's idPagamento through the handlers AddLookUp attaches.
    ''' </summary>
    Friend WithEvents beClientePagPreferito As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Services list for the second contracts grid, exposed through GetServicesSource; it is not
    ''' WithEvents, so no Handles clause can attach to it.
    ''' </summary>
    Private AddressesSource As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Source of the affiliations grid that sits below the start and end date editors on the
    ''' NotesGroup tab.
    ''' </summary>
    Private AffiliationsCollection As DevExpress.Xpo.XPCollection

    Private Shadows Sub InitializeComponent()
        Components = New System.ComponentModel.Container()
        MainCollection = NewCollection(GetType(cliente))
        OrdersCollection = NewCollection(GetType(nazione))
        InvoicesCollection = NewCollection(GetType(pagamento))
        PaymentsCollection = NewCollection(GetType(banca))
        StatusCollection = NewCollection(GetType(tipoCliente))
        AffiliatesCollection = NewCollection(GetType(cliente))
        xpcSedi = NewCollection(GetType(clienteSede))
        HistoryCollection = NewCollection(GetType(docTes))
        AddressesSource = NewCollection(GetType(clienteServizi))
        LogCollection = NewCollection(GetType(clienteConto))
        PaymentsCollection2 = NewCollection(GetType(fidelityPunto))
        CurrencyCollection = NewCollection(GetType(contratto))
        AffiliationsCollection = NewCollection(GetType(affiliazioniRisultato))
        ' The form binds to its one customer; branches and accounts load when the code enables them.
        MainCollection.LoadingEnabled = False
        xpcSedi.LoadingEnabled = False
        LogCollection.LoadingEnabled = False
        ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Components)
        StatusRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit() With {.DisplayMember = "num", .ValueMember = "gid"}

        DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl() With {.Dock = DockStyle.Fill, .DataSource = MainCollection}
        TabsGroup = New TabbedControlGroup() With {.Size = New Size(900, 520)}
        TabOneGroup = New LayoutControlGroup() With {.Name = "TabOneGroup", .Text = "cliente"}
        GridGroup = New LayoutControlGroup() With {.Name = "GridGroup", .Text = "clienteSede"}
        PaymentsGroup = New LayoutControlGroup() With {.Name = "PaymentsGroup", .Text = "fidelityPunto"}
        SummaryGroup = New LayoutControlGroup() With {.Name = "SummaryGroup", .Text = "clienteConto"}
        HistoryGroup = New LayoutControlGroup() With {.Name = "HistoryGroup", .Text = "docTes"}
        ContactsGroup = New LayoutControlGroup() With {.Name = "ContactsGroup", .Text = "contratto"}
        NotesGroup = New LayoutControlGroup() With {.Name = "NotesGroup", .Text = "affiliazioniRisultato"}
        AffiliatesGroup = New LayoutControlGroup() With {.Name = "AffiliatesGroup", .Text = "affiliati"}
        TabsGroup.TabPages.AddRange({TabOneGroup, GridGroup, PaymentsGroup, SummaryGroup, HistoryGroup, ContactsGroup, NotesGroup, AffiliatesGroup})
        DataLayout.Root.Items.Add(TabsGroup)
        AddHandler TabsGroup.SelectedPageChanged, AddressOf OnTabChanged

        CodeEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "idCliente", 0, 0)
        NameEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "descrizione", 1, 0)
        SearchEdit2 = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "descrizione2", 2, 0)
        AddressEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "indirizzo", 3, 0)
        AddressItem = CType(AddressEdit.Tag, LayoutControlItem)
        PostalCodeEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "CAP", 4, 0)
        CityEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "city", 5, 0)
        RegionEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "provincia", 6, 0)
        OwnerLookUp = AddLookUp(TabOneGroup, OrdersCollection, "idNazione", 7, 0)
        TaxIdEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "PIVA", 8, 0)
        ValidatedNameEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "CF", 9, 0)
        TaxCodeEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "codiceDestinatario", 10, 0)
        EmailAltEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "PEC", 11, 0)
        BirthDateEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.DateEdit(), "dataDiNascita", 12, 0)
        PhoneEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "telefono", 0, 1)
        PhoneAltEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "mobile", 1, 1)
        FaxEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "fax", 2, 1)
        EmailEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "email", 3, 1)
        NotesEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "nominativoDiRiferimento", 4, 1)
        SearchEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "tessera", 5, 1)
        StatusLookUp = AddLookUp(TabOneGroup, StatusCollection, "idTipoCliente", 6, 1)
        beClientePagPreferito = AddLookUp(TabOneGroup, InvoicesCollection, "idPagamento", 7, 1)
        TypeLookUp = AddLookUp(TabOneGroup, PaymentsCollection, "idBanca", 8, 1)
        BankEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "IBAN", 9, 1)
        RegionLookUp = AddLookUp(TabOneGroup, AffiliatesCollection, "presentatoDa", 10, 1)
        ExpiryDateEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.DateEdit(), "", 11, 1)
        InternalCodeEdit = AddEdit(TabOneGroup, New DevExpress.XtraEditors.TextEdit(), "", 12, 1)
        LogDetailItem = CType(InternalCodeEdit.Tag, LayoutControlItem)
        ActiveCheck = AddEdit(TabOneGroup, New DevExpress.XtraEditors.CheckEdit(), "outOfBusiness", 13, 1)
        DescriptionMemo = AddEdit(TabOneGroup, New DevExpress.XtraEditors.MemoEdit(), "note", 14, 0)
        SearchButton = AddButton(TabOneGroup, "SendSms", AddressOf SendSms, 15, 0)
        OpenMapButton = AddButton(TabOneGroup, "OpenCustomerNotes", AddressOf OpenCustomerNotes, 15, 1)
        ResetFilterButton = AddButton(TabOneGroup, "PrintPrivacyReport", AddressOf PrintPrivacyReport, 16, 0)
        CloseButton = AddButton(TabOneGroup, "AnonymizeClientData", AddressOf AnonymizeClientData, 16, 1)
        AddHandler OwnerLookUp.ProcessNewValue, AddressOf CreateCountry
        AddHandler beClientePagPreferito.ProcessNewValue, AddressOf CreatePayment
        AddHandler TypeLookUp.ProcessNewValue, AddressOf CreateBank
        AddHandler ValidatedNameEdit.Validating, AddressOf ValidateTaxCode

        ItemsGrid = AddGrid(GridGroup, xpcSedi, ItemsGridView, {"descrizione"})
        SaveButton = AddButton(GridGroup, "AddBranch", AddressOf AddBranch, 9, 0)
        CancelButton = AddButton(GridGroup, "EditBranch", AddressOf EditBranch, 9, 1)
        DeleteButton = AddButton(GridGroup, "DeleteBranch", AddressOf DeleteBranch, 10, 0)

        PaymentsGrid = AddGrid(PaymentsGroup, PaymentsCollection2, PaymentsView, {"dataCreazione", "punti"})
        HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        AddItem(PaymentsGroup, HeaderLabel, 9, 0).Size = New Size(430, 60)
        AddNoteButton = AddButton(PaymentsGroup, "AddLoyaltyPoints", AddressOf AddLoyaltyPoints, 11, 0)
        RemoveNoteButton = AddButton(PaymentsGroup, "DeleteFidelityPoint", AddressOf DeleteFidelityPoint, 11, 1)

        LogGrid = AddGrid(SummaryGroup, LogCollection, LogView, {"dataCreazione", "debito", "credito"})
        LogUserColumn = LogView.Columns("debito")
        StatusRepository.DataSource = LogCollection
        SaveButton2 = AddButton(SummaryGroup, "AddClientAccount", AddressOf AddClientAccount, 9, 0)
        CancelButton2 = AddButton(SummaryGroup, "DeleteSelectedAccounts", AddressOf DeleteSelectedAccounts, 9, 1)
        ClearSearchButton = AddButton(SummaryGroup, "ResetOutstandingBalance", AddressOf ResetOutstandingBalance, 10, 0)
        PrintButton = AddButton(SummaryGroup, "ShowRibbonPrintPreview2", AddressOf ShowRibbonPrintPreview2, 10, 1)

        HistoryGrid = AddGrid(HistoryGroup, HistoryCollection, HistoryView, {"dataDoc", "numDoc", "totDocIvato"})
        ExpiryColumn = HistoryView.Columns.AddField("dataSaldo")
        ExpiryColumn.Visible = True
        ContactsGrid = AddGrid(ContactsGroup, CurrencyCollection, ContactsView, {"num", "dataStipula", "importo"})
        ContactsDetailGrid = AddGrid(ContactsGroup, AddressesSource, ContactsDetailView, {"dataFruizione"})
        CType(ContactsDetailGrid.Tag, LayoutControlItem).Location = New Point(0, 270)

        StartDateEdit = AddEdit(NotesGroup, New DevExpress.XtraEditors.DateEdit(), "", 0, 0)
        EndDateEdit = AddEdit(NotesGroup, New DevExpress.XtraEditors.DateEdit(), "", 0, 1)
        NotesGrid = AddGrid(NotesGroup, AffiliationsCollection, NotesView, {"data", "importo"})
        CType(NotesGrid.Tag, LayoutControlItem).Location = New Point(0, 30)
        ApplyFilterButton = AddButton(NotesGroup, "RefreshOnChange", AddressOf RefreshOnChange, 10, 0)
        ExportButton = AddButton(NotesGroup, "PrintReport", AddressOf PrintReport, 10, 1)
        RefreshButton = AddButton(NotesGroup, "PreviewReport", AddressOf PreviewReport, 11, 0)

        AffiliatesGrid = AddGrid(AffiliatesGroup, Nothing, AffiliatesView, {"descrizione", "city"})

        KeyPreview = True
        ClientSize = New Size(920, 640)
        Controls.Add(DataLayout)
        DataLayout.BringToFront()
    End Sub

    ''' <summary>
    ''' Every list is registered in Components, so it is disposed with that container, and shares
    ''' _Session, so all lists read from one session.
    ''' </summary>
    Private Function NewCollection(ByVal type As Type) As DevExpress.Xpo.XPCollection
        Return New DevExpress.Xpo.XPCollection(Components) With {.ObjectType = type, .Session = _Session}
    End Function

    ''' <summary>Places the editor in the group and binds it to the customer's property (none when the field is empty).</summary>
    Private Function AddEdit(Of T As DevExpress.XtraEditors.BaseEdit)(ByVal g As LayoutControlGroup, ByVal c As T, ByVal field As String, ByVal row As Integer, ByVal col As Integer) As T
        ' The layout item is kept in the editor's Tag so callers can recover it with
        ' CType(edit.Tag, LayoutControlItem), as AddressItem and LogDetailItem are.
        c.Tag = AddItem(g, c, row, col)
        CType(c.Tag, LayoutControlItem).Text = field
        ' An empty field gives an empty caption and no binding; the expiry, balance and
        ' date-filter editors are created this way and are filled in code.
        If field <> "" Then c.DataBindings.Add("EditValue", MainCollection, field, True)
        Return c
    End Function

    ''' <summary>A lookup on a list (EditValue is the gid) that keeps the customer's reference property in step.</summary>
    Private Function AddLookUp(ByVal g As LayoutControlGroup, ByVal source As DevExpress.Xpo.XPCollection, ByVal field As String, ByVal row As Integer, ByVal col As Integer) As DevExpress.XtraEditors.LookUpEdit
        Dim c As New DevExpress.XtraEditors.LookUpEdit()
        c.Properties.DataSource = source
        c.Properties.DisplayMember = "descrizione"
        c.Properties.ValueMember = "gid"
        ' Unlike AddEdit, no binding is made and Tag stays unset; the two handlers below keep
        ' editor and property in step.
        AddItem(g, c, row, col).Text = field
        ' On Load the editor shows the gid of the referenced object, read by name through
        ' CallByName; a null reference leaves it empty because ?. yields Nothing.
        AddHandler Load, Sub() c.EditValue = If(CallByName(Customer, field, CallType.Get)?.gid, Nothing)
        ' Each change looks the chosen gid up in DataSession and assigns that object to the
        ' property; clearing the editor assigns Nothing.
        AddHandler c.EditValueChanged, Sub() CallByName(Customer, field, CallType.Let, If(c.EditValue Is Nothing, Nothing, DataSession.GetObjectByKey(source.ObjectType, c.EditValue)))
        Return c
    End Function

    ''' <summary>
    ''' The caption is the text passed in, which InitializeComponent sets to the handler's name,
    ''' such as "AddBranch".
    ''' </summary>
    Private Function AddButton(ByVal g As LayoutControlGroup, ByVal text As String, ByVal handler As EventHandler, ByVal row As Integer, ByVal col As Integer) As DevExpress.XtraEditors.SimpleButton
        Dim b As New DevExpress.XtraEditors.SimpleButton() With {.Text = text}
        AddHandler b.Click, handler
        AddItem(g, b, row, col)
        Return b
    End Function

    ''' <summary>
    ''' view is ByRef so the caller's field receives the new GridView; passing LogView makes it the
    ''' view whose debit column GetDebitColumn returns.
    ''' </summary>
    Private Function AddGrid(ByVal g As LayoutControlGroup, ByVal source As Object, ByRef view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal fields As String()) As DevExpress.XtraGrid.GridControl
        Dim grid As New DevExpress.XtraGrid.GridControl() With {.DataSource = source}
        view = New DevExpress.XtraGrid.Views.Grid.GridView() With {.GridControl = grid}
        grid.MainView = view
        ' Only the listed fields become visible columns; the history grid's dataSaldo column is
        ' added by the caller afterwards.
        For Each f In fields
            view.Columns.AddField(f).Visible = True
        Next
        ' Every grid starts at row 0, column 0 with size 870x260; callers move it through the Tag
        ' item, as the contracts detail grid is moved to y 270.
        Dim item = AddItem(g, grid, 0, 0)
        item.Size = New Size(870, 260)
        grid.Tag = item
        Return grid
    End Function

    ''' <summary>
    ''' Rows are 30 pixels apart and columns 440, so row 12 column 1 lands at (440, 360); items are
    ''' 430x28, leaving gaps of 10 and 2 pixels.
    ''' </summary>
    Private Function AddItem(ByVal g As LayoutControlGroup, ByVal c As Control, ByVal row As Integer, ByVal col As Integer) As LayoutControlItem
        ' The function's name serves as its result variable, so the new item is returned after
        ' being added.
        AddItem = New LayoutControlItem() With {.Control = c, .Location = New Point(col * 440, row * 30), .Size = New Size(430, 28)}
        g.Items.Add(AddItem)
    End Function

#Region "Accessors"
    ''' <summary>
    ''' These accessors return the controls and lists by role; several field names differ from that
    ''' role, as LogCollection holds the accounts.
    ''' </summary>
    Friend Function GetDocumentsCollection() As DevExpress.Xpo.XPCollection
        Return HistoryCollection
    End Function

    Friend Function GetServicesSource() As DevExpress.Xpo.XPCollection
        Return AddressesSource
    End Function

    Friend Function GetAccountsSource() As DevExpress.Xpo.XPCollection
        Return LogCollection
    End Function

    Friend Function GetAccountsView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return LogView
    End Function

    Friend Function GetAccountsLookUpProperties() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return StatusRepository
    End Function

    ''' <summary>
    ''' The balance editor's layout item, taken from InternalCodeEdit's Tag during
    ''' InitializeComponent.
    ''' </summary>
    Friend Function GetBalanceItem() As LayoutControlItem
        Return LogDetailItem
    End Function

    Friend Function GetAccountsGroup() As LayoutControlGroup
        Return SummaryGroup
    End Function

    Friend Function GetLoyaltyPointsCollection() As DevExpress.Xpo.XPCollection
        Return PaymentsCollection2
    End Function

    Friend Function GetLoyaltyPointsView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return PaymentsView
    End Function

    ''' <summary>
    ''' Only the field is replaced; the grid's MainView stays the view AddGrid assigned.
    ''' </summary>
    Friend Sub SetLoyaltyPointsView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        PaymentsView = value
    End Sub

    Friend Function GetPointsSummaryLabel() As DevExpress.XtraEditors.LabelControl
        Return HeaderLabel
    End Function

    Friend Function GetContractsCollection() As DevExpress.Xpo.XPCollection
        Return CurrencyCollection
    End Function

    Friend Function GetAffiliatesGroup() As LayoutControlGroup
        Return AffiliatesGroup
    End Function

    Friend Function GetAffiliatesGrid() As DevExpress.XtraGrid.GridControl
        Return AffiliatesGrid
    End Function

    Friend Function GetAccountsGrid() As DevExpress.XtraGrid.GridControl
        Return LogGrid
    End Function

    Friend Function GetAffiliationsGroup() As LayoutControlGroup
        Return NotesGroup
    End Function

    Friend Function GetAffiliationsCollection() As DevExpress.Xpo.XPCollection
        Return AffiliationsCollection
    End Function

    Friend Function GetStartDateEdit() As DevExpress.XtraEditors.DateEdit
        Return StartDateEdit
    End Function

    Friend Function GetEndDateEdit() As DevExpress.XtraEditors.DateEdit
        Return EndDateEdit
    End Function

    Friend Function GetCustomerCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return CodeEdit
    End Function

    Friend Function GetCustomerTypeLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return StatusLookUp
    End Function

    Friend Function GetReferrerLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return RegionLookUp
    End Function

    Friend Function GetHeaderBar() As HeaderBar
        Return _pnl_corpo
    End Function

    Friend Function GetValidationProvider() As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
        Return ValidationProvider
    End Function

    Friend Function GetRecipientCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return TaxCodeEdit
    End Function

    Friend Function GetLastPurchaseDateEdit() As DevExpress.XtraEditors.DateEdit
        Return ExpiryDateEdit
    End Function

    ''' <summary>
    ''' The accounts grid's debit column; OnFormLoad sets its numeric format from the
    ''' quantity-decimals setting.
    ''' </summary>
    Friend Function GetDebitColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return LogUserColumn
    End Function

    ''' <summary>
    ''' UpdateBalanceDisplay writes the account balance into this editor and highlights it when the
    ''' balance is positive.
    ''' </summary>
    Friend Function GetBalanceEdit() As DevExpress.XtraEditors.TextEdit
        Return InternalCodeEdit
    End Function
#End Region
End Class
