Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Starts as the same Session as _session, assigned in InitializeComponent. SetDataSession can
    ''' replace it, so GetDataSession and GetMainSession may return different sessions afterwards.
    ''' </summary>
    Private dataSession As DevExpress.Xpo.Session
    Private statusLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Stays Guid.Empty until SetAssignee receives a staff object or SetAssigneeId is called.
    ''' </summary>
    Private _assigneeId As Guid

    ''' <summary>tmpFile names the file of the sale's temporary store; empty keeps it in memory.</summary>
    Public Sub New(ByVal tmpFile As String)
        ' Preferences and the working lists are set up before InitializeComponent runs. _dataLayer
        ' in particular must be assigned first, because InitializeComponent builds _reportSession
        ' on it.
        _focusTarget = LoadFocusTarget()
        _insertPosition = LoadInsertPosition()
        _scontrinoMode = scontrinoParlante
        _documentContext = LoadPrintFormat()
        _captionMode = SalesDiscounts.LoadDisplayMode()
        ' A new sale starts with a quantity of 1.
        CurrentQuantity = 1
        _vouchers = New List(Of CALTEVEX.COM.dati.buoni)
        _cache = New Dictionary(Of Guid, DocumentBatch)
        _documentLines = New List(Of DocumentEntry)
        _couponLines = New List(Of CouponLine)
        _linkedArticles = New List(Of CALTEVEX.COM.dati.articolo)
        _pendingArticles = New List(Of CALTEVEX.COM.dati.articolo)
        _pendingIds = New List(Of Integer)
        ' A Nothing or empty tmpFile gives an in-memory store, so the temporary rows last only as
        ' long as this data layer.
        If String.IsNullOrEmpty(tmpFile) Then
            _dataLayer = New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
        Else
            ' DatabaseAndSchema creates the Access file and its tables when they are missing, so a
            ' path to a file that does not exist yet is accepted.
            _dataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(tmpFile), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        End If
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        _session = New DevExpress.Xpo.Session()
        dataSession = _session
        _reportSession = New DevExpress.Xpo.Session(_dataLayer)
        tmpDocuments = New DevExpress.Xpo.XPCollection(Of tmp.tmpDoc)(_reportSession)
        _articles = New DevExpress.Xpo.XPCollection(_session, GetType(CALTEVEX.COM.dati.articolo))
        _documents = New DevExpress.Xpo.XPCollection(_session, GetType(CALTEVEX.COM.dati.articolo))
        _articleView = New DevExpress.Xpo.XPView(_session, GetType(CALTEVEX.COM.dati.articolo))
        _vatRates = New DevExpress.Xpo.XPCollection(_session, GetType(CALTEVEX.COM.dati.codiciIVA))
        refreshTimer = New System.Windows.Forms.Timer(_components) With {.Interval = 1000}
        printWorker = New System.ComponentModel.BackgroundWorker()
        dataWorker = New System.ComponentModel.BackgroundWorker()
        syncWorker = New System.ComponentModel.BackgroundWorker()

        _gridControl = New DevExpress.XtraGrid.GridControl()
        _gridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        _gridView.GridControl = _gridControl
        _gridControl.MainView = _gridView
        _gridControl.ViewCollection.Add(_gridView)
        priceRepository = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        _columnCode = MakeColumn("idArticolo")
        _columnDescription = MakeColumn("descrizione")
        _columnDate = MakeColumn("dataScadenza")
        _columnQuantity = MakeColumn("qta")
        _columnPrice = MakeColumn("listinoIvato")
        _columnPrice.ColumnEdit = priceRepository
        _columnDiscount = MakeColumn("sconto")
        _columnTotal = MakeColumn("totRigoIvato")
        columnImage = MakeColumn("tImg")
        _gridControl.DataSource = tmpDocuments

        _layoutControl = New DevExpress.XtraLayout.LayoutControl() With {.Dock = DockStyle.Fill}
        codeBox = New DevExpress.XtraEditors.TextEdit()
        lookupButtonEdit = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "znoni"}
        _searchBox = New DevExpress.XtraEditors.TextEdit()
        _websiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        _notesMemo = New DevExpress.XtraEditors.MemoEdit()
        _totalLabel = New DevExpress.XtraEditors.LabelControl()
        footerLabel = New DevExpress.XtraEditors.LabelControl()
        statusLabel = New DevExpress.XtraEditors.LabelControl()
        _amountBox = New DevExpress.XtraEditors.TextEdit()
        referenceBox = New DevExpress.XtraEditors.TextEdit()
        autoPrintCheck = New DevExpress.XtraEditors.CheckEdit()
        recurringCheck = New DevExpress.XtraEditors.CheckEdit()
        terminalLink = New ClickablePanel()

        _detailGroup = New DevExpress.XtraLayout.LayoutControlGroup() With {.Location = New Point(0, 0), .Size = New Size(980, 120), .TextVisible = False}
        _mainGroup = New DevExpress.XtraLayout.LayoutControlGroup() With {.Location = New Point(0, 120), .Size = New Size(700, 377), .TextVisible = False}
        summaryGroup = New DevExpress.XtraLayout.LayoutControlGroup() With {.Location = New Point(700, 120), .Size = New Size(280, 377), .TextVisible = False}
        footerGroup = New DevExpress.XtraLayout.LayoutControlGroup() With {.Location = New Point(0, 497), .Size = New Size(980, 44), .TextVisible = False}
        _layoutControl.Root.Items.AddRange({_detailGroup, _mainGroup, summaryGroup, footerGroup})
        Place(_detailGroup, codeBox, 0, 0, 460, 26, "Codice")
        Place(_detailGroup, lookupButtonEdit, 470, 0, 460, 26, "Cliente")
        _websiteItem = Place(_detailGroup, _websiteLink, 470, 28, 460, 26, "")
        _dateItem = Place(_detailGroup, _searchBox, 470, 56, 230, 26, "")
        _notesItem = Place(_detailGroup, _notesMemo, 700, 56, 230, 50, "")
        _totalItem = Place(_detailGroup, _totalLabel, 0, 28, 230, 26, "")
        footerItem = Place(_detailGroup, footerLabel, 0, 56, 460, 26, "")
        Place(_detailGroup, statusLabel, 240, 28, 220, 26, "")
        logoItem = Place(_detailGroup, terminalLink, 0, 84, 230, 26, "")
        Place(_mainGroup, _gridControl, 0, 0, 680, 357, "")
        _amountItem = Place(summaryGroup, _amountBox, 0, 0, 260, 26, "Sconto")
        referenceItem = Place(summaryGroup, referenceBox, 0, 28, 260, 26, "Totale")
        autoPrintItem = Place(summaryGroup, autoPrintCheck, 0, 56, 128, 24, "")
        recurringItem = Place(summaryGroup, recurringCheck, 130, 56, 128, 24, "")

        Dim buttons As DevExpress.XtraEditors.SimpleButton() = {
            MakeButton(closeButton, AddressOf OnCloseClicked, "Nuovo (F9)"), MakeButton(sendButton, AddressOf OnCashPayment, "Contanti"),
            MakeButton(emailButton, AddressOf OnBancomatPayment, "Bancomat"), MakeButton(verifyButton, AddressOf OnCreditPayment, "C. credito"),
            MakeButton(closeInvoiceButton, AddressOf OnDebitPayment, "A debito"), MakeButton(moveButton, AddressOf OnCheckPayment, "Assegno"),
            MakeButton(deleteButton, AddressOf OnTransferPayment, "Bonifico"), MakeButton(pasteButton, AddressOf OnSplitPayment, "Pag. misto"),
            MakeButton(undoButton, AddressOf OnDiscountClicked, "Gift card"), MakeButton(_refreshButton, AddressOf OnRefreshClicked, "Non fiscale")}
        For i As Integer = 0 To buttons.Length - 1
            Place(footerGroup, buttons(i), i * 96, 0, 94, 32, "")
        Next
        buttons = {MakeButton(_printButton, AddressOf OnInvoiceClick, "Fattura"), MakeButton(printPreviewButton, AddressOf OnDdtClick, "DDT"),
            MakeButton(exportButton, AddressOf OnPrintDdtClick, "Stampa DDT"), MakeButton(newButton, AddressOf OnOrderClick, "Preventivo"),
            MakeButton(_addButton, AddressOf OnSaveReceiptClicked, "Salva"), MakeButton(openButton, AddressOf OnImportClicked, "Importa"),
            MakeButton(selectButton, AddressOf OpenCustomerDialog, "Preconto"), MakeButton(applyButton, AddressOf OnDiscountButtonClick, "Quantità"),
            MakeButton(scanButton, AddressOf OnCodeLookupClick, "Articoli"), MakeButton(_backButton, AddressOf OnActionButtonClick, "Elimina riga"),
            MakeButton(_confirmButton, AddressOf OnConfirmButtonClick, "Punti fedeltà"), MakeButton(copyButton, AddressOf OnRowsImport, "Righe"),
            MakeButton(_cancelButton, AddressOf RedistributeDiscount, "Ripartisci sconto"), MakeButton(_removeButton, AddressOf AddArticleStock, "Magazzino"),
            MakeButton(logoButton, AddressOf ShowBeak, "Operatore"), MakeButton(_helpButton, AddressOf ShowHelpBeak, "?"),
            MakeButton(resetButton, AddressOf ConfirmDocument, "Conferma"), MakeButton(faxButton, AddressOf OnPaymentClick, "Paga")}
        For i As Integer = 0 To buttons.Length - 2
            Place(summaryGroup, buttons(i), (i Mod 2) * 130, 82 + (i \ 2) * 31, 128, 31, "")
        Next
        spacer2Item = New DevExpress.XtraLayout.EmptySpaceItem() With {.Location = New Point(0, 361), .Size = New Size(260, 4)}
        summaryGroup.Items.Add(spacer2Item)
        faxItem = Place(_layoutControl.Root, faxButton, 700, 507, 280, 32, "")

        _flyoutPanel = New DevExpress.Utils.FlyoutPanel() With {.OwnerControl = _helpButton}
        secondFlyoutPanel = New DevExpress.Utils.FlyoutPanel() With {.OwnerControl = _gridControl}
        secondFlyoutContent = New ActionFlyoutContent()
        secondFlyoutPanel.Controls.Add(secondFlyoutContent)
        thirdFlyoutPanel = New DevExpress.Utils.FlyoutPanel() With {.OwnerControl = logoButton}
        thirdFlyoutContent = New StaffTilesForm() With {.Dock = DockStyle.Fill}
        thirdFlyoutPanel.Controls.Add(thirdFlyoutContent)
        AddHandler thirdFlyoutContent.StaffSelected, AddressOf SelectStaff

        barManager = New DevExpress.XtraBars.BarManager(_components)
        toolbar = New DevExpress.XtraBars.Bar() With {.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom}
        statusInfo = New DevExpress.XtraBars.BarStaticItem()
        clockItem = New DevExpress.XtraBars.BarStaticItem()
        saveBarButton = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "?"}
        toolbar.LinksPersistInfo.AddRange({New DevExpress.XtraBars.LinkPersistInfo(statusInfo), New DevExpress.XtraBars.LinkPersistInfo(clockItem), New DevExpress.XtraBars.LinkPersistInfo(saveBarButton)})
        barManager.Bars.Add(toolbar)
        barManager.StatusBar = toolbar
        barManager.Items.AddRange({statusInfo, clockItem, saveBarButton})
        barManager.Form = Me
        Controls.Add(_layoutControl)
        barManager.EndInit()

        AddHandler Load, AddressOf HandleFormLoad
        AddHandler codeBox.Validating, AddressOf OnCodeEntryValidating
        AddHandler lookupButtonEdit.Validating, AddressOf SearchClient
        AddHandler lookupButtonEdit.ButtonClick, AddressOf OnNewClientButton
        AddHandler _websiteLink.OpenLink, AddressOf OpenClientEditor
        AddHandler _amountBox.Properties.ParseEditValue, AddressOf ParseCurrencyEdit
        AddHandler priceRepository.ParseEditValue, AddressOf ForwardEditValueConvert
        AddHandler _gridControl.PreviewKeyDown, AddressOf OnPreviewKeyDown
        AddHandler _gridView.ValidatingEditor, AddressOf OnValidatingEditor
        AddHandler _gridView.InvalidValueException, AddressOf OnInvalidValue
        AddHandler _gridView.ShowingEditor, AddressOf OnShowingEditor
        AddHandler _gridView.CellValueChanged, AddressOf OnCellValueChanged
        AddHandler _gridView.RowCellStyle, AddressOf ColorRowCells
        AddHandler _gridView.RowUpdated, AddressOf OnDataChanged
        AddHandler tmpDocuments.ListChanged, AddressOf OnListChanged
        AddHandler refreshTimer.Tick, AddressOf ClearSearchBox
        AddHandler printWorker.DoWork, AddressOf PrintDeliveryNote
        AddHandler dataWorker.DoWork, AddressOf RunBackgroundSave
        AddHandler syncWorker.DoWork, AddressOf BuildFeRequest
        AddHandler syncWorker.RunWorkerCompleted, AddressOf OnFeRequestCompleted
        AddHandler saveBarButton.ItemClick, AddressOf OnHelpItemClick
        AddHandler secondFlyoutContent.CustomizeLayout, AddressOf ShowLayoutCustomization
        AddHandler secondFlyoutContent.CustomizeGrid, AddressOf ShowCustomizationPanel
        AddHandler secondFlyoutContent.CashMovement, AddressOf ShowSettingsDialog
    End Sub

    ''' <summary>
    ''' Name, FieldName and Caption all take the field string. For example, "qta" binds the column
    ''' to the tmpDoc property qta and shows "qta" as its header. _gridView must already exist,
    ''' because the column is added to it before being made visible.
    ''' </summary>
    Private Function MakeColumn(ByVal field As String) As DevExpress.XtraGrid.Columns.GridColumn
        Dim c As New DevExpress.XtraGrid.Columns.GridColumn() With {.Name = field, .FieldName = field, .Caption = field}
        _gridView.Columns.Add(c)
        c.Visible = True
        Return c
    End Function

    ''' <summary>
    ''' Because b is ByRef, the field passed in is assigned the new button. The same instance is
    ''' also returned, which lets InitializeComponent fill the field and the buttons array in one
    ''' call.
    ''' </summary>
    Private Function MakeButton(ByRef b As DevExpress.XtraEditors.SimpleButton, ByVal click As EventHandler, ByVal text As String) As DevExpress.XtraEditors.SimpleButton
        b = New DevExpress.XtraEditors.SimpleButton() With {.Text = text}
        AddHandler b.Click, click
        Return b
    End Function

    ''' <summary>
    ''' The caption shows only when text is not empty. Location and size are relative to the group.
    ''' Footer buttons use x = i*96 with width 94, which leaves a 2-pixel gap, so the tenth button
    ''' sits at x = 864. Summary buttons use (i Mod 2)*130 and 82 + (i \ 2)*31, so i = 5 lands at
    ''' (130, 144).
    ''' </summary>
    Private Function Place(ByVal g As DevExpress.XtraLayout.LayoutControlGroup, ByVal c As Control, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal text As String) As DevExpress.XtraLayout.LayoutControlItem
        Dim item As New DevExpress.XtraLayout.LayoutControlItem() With {.Control = c, .Text = text, .TextVisible = text <> "", .Location = New Point(x, y), .Size = New Size(w, h)}
        g.Items.Add(item)
        Return item
    End Function

#Region "Accessors"
    ''' <summary>
    ''' _session is created without an explicit data layer, unlike _reportSession.
    ''' </summary>
    Friend Function GetMainSession() As DevExpress.Xpo.Session
        Return _session
    End Function
    Friend Function GetDataSession() As DevExpress.Xpo.Session
        Return dataSession
    End Function
    Friend Sub SetDataSession(ByVal value As DevExpress.Xpo.Session)
        dataSession = value
    End Sub
    ''' <summary>
    ''' This is the session over the temporary store chosen in the constructor. tmpDocuments, the
    ''' grid's data source, lives in it.
    ''' </summary>
    Friend Function GetSecondarySession() As DevExpress.Xpo.Session
        Return _reportSession
    End Function
    Friend Function GetTempDocuments() As DevExpress.Xpo.XPCollection(Of tmp.tmpDoc)
        Return tmpDocuments
    End Function
    ''' <summary>
    ''' pendingDocuments is not assigned in InitializeComponent. This returns whatever SetDocuments
    ''' last stored.
    ''' </summary>
    Friend Function GetDocuments() As DevExpress.Xpo.XPCollection
        Return pendingDocuments
    End Function
    Friend Sub SetDocuments(ByVal value As DevExpress.Xpo.XPCollection)
        pendingDocuments = value
    End Sub
    ''' <summary>
    ''' _articles and _documents are both XPCollections of articolo on _session. They differ only in
    ''' which field holds them.
    ''' </summary>
    Friend Function GetArticleCollection() As DevExpress.Xpo.XPCollection
        Return _articles
    End Function
    Friend Function GetSecondaryCollection() As DevExpress.Xpo.XPCollection
        Return _documents
    End Function
    Friend Function GetSecondaryView() As DevExpress.Xpo.XPView
        Return _articleView
    End Function
    Private ReadOnly Property VatRateCollection As DevExpress.Xpo.XPCollection
        Get
            Return _vatRates
        End Get
    End Property
    Friend Function GetLayoutHost() As DevExpress.XtraLayout.LayoutControl
        Return _layoutControl
    End Function
    Friend Function GetMainGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _mainGroup
    End Function
    Friend Function GetSubGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return summaryGroup
    End Function
    Friend Function GetHeaderGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _detailGroup
    End Function
    Friend Function GetFooterGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return footerGroup
    End Function
    Friend Function GetSpacerItem2() As DevExpress.XtraLayout.EmptySpaceItem
        Return spacer2Item
    End Function
    ''' <summary>
    ''' footerItem is the layout item that wraps footerLabel in the header group, despite its name.
    ''' </summary>
    Friend Function GetCaptionItem() As DevExpress.XtraLayout.LayoutControlItem
        Return footerItem
    End Function
    Friend Function GetLayoutItemCheck() As DevExpress.XtraLayout.LayoutControlItem
        Return autoPrintItem
    End Function
    Friend Function GetMainGrid() As DevExpress.XtraGrid.GridControl
        Return _gridControl
    End Function
    Friend Function GetMainGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _gridView
    End Function
    Private ReadOnly Property CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
        Get
            Return _columnCode
        End Get
    End Property
    Private ReadOnly Property DateColumn As DevExpress.XtraGrid.Columns.GridColumn
        Get
            Return _columnDate
        End Get
    End Property
    Private ReadOnly Property PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
        Get
            Return _columnPrice
        End Get
    End Property
    Friend Function GetDiscountColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnDiscount
    End Function
    ''' <summary>
    ''' Returns the column bound to totRigoIvato.
    ''' </summary>
    Friend Function GetColumn03() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnTotal
    End Function
    Friend Function GetQuantityColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnQuantity
    End Function
    Friend Function GetSecondColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return columnImage
    End Function
    Friend Function GetMainTextEdit() As DevExpress.XtraEditors.TextEdit
        Return codeBox
    End Function
    Friend Function GetSearchEdit() As DevExpress.XtraEditors.ButtonEdit
        Return lookupButtonEdit
    End Function
    Friend Function GetDescriptionEdit() As DevExpress.XtraEditors.TextEdit
        Return _searchBox
    End Function
    Friend Function GetSecondTextBox() As DevExpress.XtraEditors.TextEdit
        Return _amountBox
    End Function
    Friend Function GetThirdTextBox() As DevExpress.XtraEditors.TextEdit
        Return referenceBox
    End Function
    Friend Function GetNotesEditor() As DevExpress.XtraEditors.MemoEdit
        Return _notesMemo
    End Function
    Friend Function GetWebLinkEditor() As DevExpress.XtraEditors.HyperLinkEdit
        Return _websiteLink
    End Function
    Friend Function GetCaptionLabel() As DevExpress.XtraEditors.LabelControl
        Return footerLabel
    End Function
    Friend Function GetDocumentLabel() As DevExpress.XtraEditors.LabelControl
        Return _totalLabel
    End Function
    Friend Function GetStatusLabel() As DevExpress.XtraEditors.LabelControl
        Return statusLabel
    End Function
    Friend Function GetInfoItem() As DevExpress.XtraBars.BarStaticItem
        Return statusInfo
    End Function
    Friend Function GetClockItem() As DevExpress.XtraBars.BarStaticItem
        Return clockItem
    End Function
    Friend Function GetIncludeCheck() As DevExpress.XtraEditors.CheckEdit
        Return autoPrintCheck
    End Function
    Friend Function GetActiveCheck() As DevExpress.XtraEditors.CheckEdit
        Return recurringCheck
    End Function
    Friend Function GetFirstButton() As DevExpress.XtraEditors.SimpleButton
        Return closeButton
    End Function
    Friend Function GetThirdButton2() As DevExpress.XtraEditors.SimpleButton
        Return sendButton
    End Function
    Friend Function GetFourthButton2() As DevExpress.XtraEditors.SimpleButton
        Return emailButton
    End Function
    Friend Function GetFifthButton2() As DevExpress.XtraEditors.SimpleButton
        Return verifyButton
    End Function
    Friend Function GetSixthButton2() As DevExpress.XtraEditors.SimpleButton
        Return closeInvoiceButton
    End Function
    Friend Function GetSeventhButton() As DevExpress.XtraEditors.SimpleButton
        Return moveButton
    End Function
    Friend Function GetRefreshButton() As DevExpress.XtraEditors.SimpleButton
        Return _refreshButton
    End Function
    Friend Function GetResetButton() As DevExpress.XtraEditors.SimpleButton
        Return resetButton
    End Function
    Friend Function GetPollTimer() As System.Windows.Forms.Timer
        Return refreshTimer
    End Function
    Friend Function GetWorker() As System.ComponentModel.BackgroundWorker
        Return printWorker
    End Function
    Friend Function GetLoadWorker() As System.ComponentModel.BackgroundWorker
        Return dataWorker
    End Function
    Friend Function GetSecondWorker() As System.ComponentModel.BackgroundWorker
        Return syncWorker
    End Function
    ''' <summary>
    ''' thirdFlyoutPanel is owned by the Operatore button and hosts StaffTilesForm. GetFlyoutPanel1
    ''' belongs to the help button and GetFlyoutPanel2 to the grid.
    ''' </summary>
    Friend Function GetFlyoutPanel() As DevExpress.Utils.FlyoutPanel
        Return thirdFlyoutPanel
    End Function
    Friend Function GetFlyoutPanel1() As DevExpress.Utils.FlyoutPanel
        Return _flyoutPanel
    End Function
    Friend Function GetFlyoutPanel2() As DevExpress.Utils.FlyoutPanel
        Return secondFlyoutPanel
    End Function
    ' The workstation, the operator (picked staff or the appointment's resource) and the sale's cash desk.
    Friend Function GetCashDesk() As Guid
        ' New Guid(String) throws FormatException when the stored id is not in a GUID format.
        Return New Guid(AppPaths.LoadStoredAppId())
    End Function
    Friend Function GetAssigneeId() As Guid
        Return _assigneeId
    End Function
    Friend Sub SetAssignee(ByVal value As CALTEVEX.COM.dati.staff)
        ' A Nothing staff leaves the previous id in place, while SetAssigneeId accepts any value,
        ' including Guid.Empty.
        If value IsNot Nothing Then _assigneeId = value.gid
    End Sub
    Friend Sub SetAssigneeId(ByVal id As Guid)
        _assigneeId = id
    End Sub
#End Region

    Private Sub FocusDocumentControl()
        _gridControl.Focus()
    End Sub
    Private Shared Function GetIndex(ByVal line As CouponLine) As Integer
        Return line.GetPoints()
    End Function
    ''' <summary>
    ''' OnPaymentClick counts payments with this. For example, a cash payment plus an eRESTO change
    ''' entry counts as one, so the sale is typed as cash rather than mixed.
    ''' </summary>
    Private Shared Function IsNotChangePayment(ByVal p As clsPagamentoScontrino) As Boolean
        Return p.eTipoPagamento <> DocumentBuilder.PaymentType.eRESTO
    End Function
    ''' <summary>
    ''' ReportInvalidRows refuses the sale when every row has skipReg set, because this count is
    ''' then 0.
    ''' </summary>
    Private Shared Function ShouldRegister(ByVal r As tmp.tmpDoc) As Boolean
        Return Not r.skipReg
    End Function
    Private Shared Function IsNotReceiptLine(ByVal r As CALTEVEX.COM.dati.docRig) As Boolean
        Return Not r.NOScontrino
    End Function
    ''' <summary>
    ''' Strictly greater than zero, so a lot with availability 0 or below is excluded.
    ''' </summary>
    Private Shared Function HasRemainingStock(ByVal l As CALTEVEX.COM.dati.lotto) As Boolean
        Return l.disponibilita > 0
    End Function
    ''' <summary>
    ''' Returns its argument unchanged, so it serves as an identity projection over lots.
    ''' </summary>
    Private Shared Function SelectAvailableLot(ByVal l As CALTEVEX.COM.dati.lotto) As CALTEVEX.COM.dati.lotto
        Return l
    End Function

End Class
