Partial Class ArticleEditForm
    ''' <summary>
    ''' Holds CodiciABarre objects with loading disabled, so it does not fetch them from the data
    ''' store; it is the data source of the barcodes grid on the stock tab.
    ''' </summary>
    Friend WithEvents BarcodeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents BarcodesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Its CheckedChanged event is wired to UpdateReadOnlyState in InitializeComponent.
    ''' </summary>
    Friend WithEvents bVisualizzaSoloCodici As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ImagePictureBox As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents UnitsOfMeasure As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VariantTwoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemsVatColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Despite its name, this collection holds fornitore records and feeds _ownerLookUp, whose
    ''' value is bound to the article's "fornitore" property.
    ''' </summary>
    Friend WithEvents _orders As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Holds the article being edited (articolo) with loading disabled. Bind and
    ''' _layoutRoot.DataSource both point at it, so the editors show the collection's current
    ''' object.
    ''' </summary>
    Friend WithEvents _contacts As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Holds produttori records for _titleLookUp, bound to "idProduttore".
    ''' </summary>
    Friend WithEvents _roles As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Holds codiciIVA records for VatCodeLookup, bound to "idCodiceIVA", and is returned by
    ''' GetVatCodesCollection.
    ''' </summary>
    Friend WithEvents _addresses As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Holds Dipartimenti records for DepartmentLookup, bound to "idDipartimento".
    ''' </summary>
    Friend WithEvents _phones As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Holds Merceologiche records for _cityLookUp. Changing that lookup's value calls
    ''' OnCategoryChanged.
    ''' </summary>
    Friend WithEvents _tags As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' This field and the next two are created with no object type and with loading disabled.
    ''' </summary>
    Friend WithEvents _documents As DevExpress.Xpo.XPCollection
    Friend WithEvents _suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents _manufacturers As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Grid in leftGroup, hosted by _linkedItem. Its main view is the _gridView61 that NewGrid
    ''' creates.
    ''' </summary>
    Friend WithEvents _gridControl60 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _displayColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _rightGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Bound to the article's "descrizioneCassa" property and returned by GetTillDescriptionEdit.
    ''' </summary>
    Friend WithEvents _phoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _secondGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _rentalOptionsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _notesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents _gridView61 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _ownerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _cityLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _titleLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _gridControl29 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView30 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Sale price editor bound to "listinoVendita". Leaving it runs OnSalePriceLeave.
    ''' </summary>
    Friend WithEvents _zipEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Bound to "guadagno" with no Leave handler, so it is recomputed elsewhere but never triggers
    ''' a recomputation.
    ''' </summary>
    Friend WithEvents _textEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit48 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Bound to "ricarico". Leaving it runs RecalculateSalePrice, so editing the markup drives the
    ''' sale price.
    ''' </summary>
    Friend WithEvents _textEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _amountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _totalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _rentalGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _textEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit40 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Bound to "descrizione". Leaving it runs CopyNameToDescription.
    ''' </summary>
    Friend WithEvents _emailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _memoEdit11 As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' Bound to "ivaSuListino" and returned by GetVatOnListPriceSwitch.
    ''' </summary>
    Friend WithEvents _shippingSwitch As DevExpress.XtraEditors.ToggleSwitch
    ''' <summary>
    ''' Bound to "scade" and returned by GetExpiresSwitch.
    ''' </summary>
    Friend WithEvents _publishSwitch As DevExpress.XtraEditors.ToggleSwitch
    ''' <summary>
    ''' Its items come from the ArticleStock.ArticleKind values. Each item's value is CShort(kind),
    ''' so the bound "tipo" property receives a Short.
    ''' </summary>
    Friend WithEvents _typeEdit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents _secondGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _detailsEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _variantsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _unitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _featuresGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _relativeQtyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _contentGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Holds lotto objects with loading disabled and is the data source of _linesGrid.
    ''' </summary>
    Friend WithEvents _lines As DevExpress.Xpo.XPCollection
    Friend WithEvents _printLabelsButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Clicking it runs AddLot, so GetAddLotButton returns this button.
    ''' </summary>
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Clicking it runs DeleteLot, so GetDeleteLotButton returns this button.
    ''' </summary>
    Friend WithEvents _cancelButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _linesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _linesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _historyGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Holds movimento objects with loading disabled and feeds the movements grid, whose view is a
    ''' local in InitializeComponent and is kept in no field.
    ''' </summary>
    Friend WithEvents _articleMovements As DevExpress.Xpo.XPCollection
    Friend WithEvents PurchasePriceVatEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _quantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _linkedItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Its EditValueChanged handler is attached inside the Load handler. Values set by binding
    ''' before the form loads therefore do not run OnVatCodeChanged.
    ''' </summary>
    Friend WithEvents VatCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DepartmentLookup As DevExpress.XtraEditors.LookUpEdit

    Friend Function GetOrders() As DevExpress.Xpo.XPCollection
        Return _orders
    End Function
    Friend Function GetContacts() As DevExpress.Xpo.XPCollection
        Return _contacts
    End Function
    Friend Function GetProducersCollection() As DevExpress.Xpo.XPCollection
        Return _roles
    End Function
    ''' <summary>
    ''' Returns the codiciIVA collection, which is stored in the field named _addresses.
    ''' </summary>
    Friend Function GetVatCodesCollection() As DevExpress.Xpo.XPCollection
        Return _addresses
    End Function
    Friend Function GetDepartmentsCollection() As DevExpress.Xpo.XPCollection
        ' Returns the Dipartimenti collection, which is stored in _phones.
        Return _phones
    End Function
    Friend Function GetProductCategoriesCollection() As DevExpress.Xpo.XPCollection
        Return _tags
    End Function
    Friend Function GetDocuments() As DevExpress.Xpo.XPCollection
        Return _documents
    End Function
    Friend Function GetSuppliers() As DevExpress.Xpo.XPCollection
        Return _suppliers
    End Function
    Friend Function GetManufacturers() As DevExpress.Xpo.XPCollection
        Return _manufacturers
    End Function
    Friend Function GetStatisticalGroups() As DevExpress.Xpo.XPCollection
        Return statisticalGroups
    End Function
    Friend Function GetLinkedArticlesGrid() As DevExpress.XtraGrid.GridControl
        Return _gridControl60
    End Function
    Friend Function GetDisplayColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _displayColumn
    End Function
    Friend Function GetFirstColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return firstColumn
    End Function
    Friend Function GetFirstGrid() As DevExpress.XtraGrid.GridControl
        Return firstGrid
    End Function
    Friend Function GetArticleCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return _articleCodeEdit
    End Function
    Friend Function GetRightGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _rightGroup
    End Function
    Friend Function GetLeftGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return leftGroup
    End Function
    ''' <summary>
    ''' Returns _codeEdit, which is bound to the article's "esistenza" property.
    ''' </summary>
    Friend Function GetStockEdit() As DevExpress.XtraEditors.TextEdit
        Return _codeEdit
    End Function
    Friend Function GetNameEdit() As DevExpress.XtraEditors.TextEdit
        Return _nameEdit
    End Function
    Friend Function GetTillDescriptionEdit() As DevExpress.XtraEditors.TextEdit
        Return _phoneEdit
    End Function
    Friend Function GetSecondGrid() As DevExpress.XtraGrid.GridControl
        Return _secondGrid
    End Function
    Friend Function GetRentalOptionsGrid() As DevExpress.XtraGrid.GridControl
        Return _rentalOptionsGrid
    End Function
    Friend Function GetNotesEdit() As DevExpress.XtraEditors.TextEdit
        Return _notesEdit
    End Function
    Friend Function GetColumnOne() As DevExpress.XtraGrid.Columns.GridColumn
        Return columnOne
    End Function
    ''' <summary>
    ''' Assigning replaces the field. If the field is declared WithEvents, VB moves its
    ''' Handles-clause handlers from the old column to the new one.
    ''' </summary>
    Friend Sub SetColumnOne(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        columnOne = value
    End Sub
    Friend Function GetColumnTwo() As DevExpress.XtraGrid.Columns.GridColumn
        Return columnTwo
    End Function
    Friend Sub SetColumnTwo(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        columnTwo = value
    End Sub
    Friend Function GetColumnThree() As DevExpress.XtraGrid.Columns.GridColumn
        Return columnThree
    End Function
    Friend Sub SetColumnThree(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        columnThree = value
    End Sub
    Friend Function GetTextEditor() As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Return _textEditor
    End Function
    Friend Function GetLinkedArticlesView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _gridView61
    End Function
    ''' <summary>
    ''' Only the field changes here. _gridControl60.MainView keeps whatever view NewGrid gave it.
    ''' </summary>
    Friend Sub SetLinkedArticlesView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _gridView61 = value
    End Sub
    ''' <summary>
    ''' Returns _ownerLookUp. Typing a value that matches no fornitore record raises
    ''' ProcessNewValue, handled by HandleNewSupplier.
    ''' </summary>
    Friend Function GetSupplierLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _ownerLookUp
    End Function
    Friend Function GetProductCategoryLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _cityLookUp
    End Function
    Friend Function GetProducerLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _titleLookUp
    End Function
    Friend Function GetWebCategoriesGrid() As DevExpress.XtraGrid.GridControl
        Return _gridControl29
    End Function
    Friend Function GetWebCategoriesView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _gridView30
    End Function
    Friend Function GetSalePriceEdit() As DevExpress.XtraEditors.TextEdit
        Return _zipEdit
    End Function
    Friend Function GetProfitEdit() As DevExpress.XtraEditors.TextEdit
        Return _textEdit45
    End Function
    ''' <summary>
    ''' Returns _textEdit48, bound to "margine", which has no Leave handler.
    ''' </summary>
    Friend Function GetMarginEdit() As DevExpress.XtraEditors.TextEdit
        Return _textEdit48
    End Function
    ''' <summary>
    ''' Returns _textEdit46, bound to "ricarico", whose Leave handler is RecalculateSalePrice.
    ''' </summary>
    Friend Function GetMarkupEdit() As DevExpress.XtraEditors.TextEdit
        Return _textEdit46
    End Function
    ''' <summary>
    ''' Returns _amountEdit, bound to "listinoVenditaIvato". Leaving it runs
    ''' OnSalePriceWithVatLeave.
    ''' </summary>
    Friend Function GetSalePriceVatEdit() As DevExpress.XtraEditors.TextEdit
        Return _amountEdit
    End Function
    ''' <summary>
    ''' Returns _totalEdit, bound to "prezzoAcquisto". Leaving it runs OnPurchasePriceLeave.
    ''' </summary>
    Friend Function GetPurchasePriceEdit() As DevExpress.XtraEditors.TextEdit
        Return _totalEdit
    End Function
    Friend Function GetRentalGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _rentalGridView
    End Function
    Friend Sub SetRentalGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _rentalGridView = value
    End Sub
    Friend Function GetWebPriceVatEdit() As DevExpress.XtraEditors.TextEdit
        Return _textEdit39
    End Function
    Friend Function GetWebPriceEdit() As DevExpress.XtraEditors.TextEdit
        Return _textEdit40
    End Function
    Friend Function GetSession() As DevExpress.Xpo.Session
        Return _session
    End Function
    Friend Function GetDescriptionEdit() As DevExpress.XtraEditors.TextEdit
        Return _emailEdit
    End Function
    Friend Function GetExtendedDescriptionMemo() As DevExpress.XtraEditors.MemoEdit
        Return _memoEdit11
    End Function
    Friend Function GetVatOnListPriceSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _shippingSwitch
    End Function
    Friend Function GetExpiresSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _publishSwitch
    End Function
    Friend Function GetTypeEdit() As DevExpress.XtraEditors.ImageComboBoxEdit
        Return _typeEdit
    End Function
    Friend Function GetFirstGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return firstGridView
    End Function
    Friend Sub SetFirstGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        firstGridView = value
    End Sub
    Friend Function GetSecondGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _secondGridView
    End Function
    Friend Sub SetSecondGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _secondGridView = value
    End Sub
    ''' <summary>
    ''' _nameItem hosts _nameEdit, which is bound to "idArticolo". It is validated by ValidateCode,
    ''' and leaving it runs ApplyProducerFromCode.
    ''' </summary>
    Friend Function GetNameItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _nameItem
    End Function
    Friend Function GetDetailsEdit() As DevExpress.XtraEditors.MemoEdit
        Return _detailsEdit
    End Function
    Friend Function GetVariantsGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _variantsGroup
    End Function
    Friend Function GetUnitEdit() As DevExpress.XtraEditors.TextEdit
        Return _unitEdit
    End Function
    Friend Function GetFeaturesGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _featuresGroup
    End Function
    Friend Function GetRelativeQtyEdit() As DevExpress.XtraEditors.TextEdit
        Return _relativeQtyEdit
    End Function
    Friend Function GetContentGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _contentGroup
    End Function
    Friend Function GetLines() As DevExpress.Xpo.XPCollection
        Return _lines
    End Function
    Friend Function GetPrintLabelsButton() As DevExpress.XtraEditors.SimpleButton
        Return _printLabelsButton
    End Function
    Friend Function GetAddLotButton() As DevExpress.XtraEditors.SimpleButton
        Return _saveButton
    End Function
    Friend Function GetDeleteLotButton() As DevExpress.XtraEditors.SimpleButton
        Return _cancelButton2
    End Function
    Friend Function GetLinesGrid() As DevExpress.XtraGrid.GridControl
        Return _linesGrid
    End Function
    Friend Function GetLinesView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _linesView
    End Function
    Friend Sub SetLinesView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _linesView = value
    End Sub
    Friend Function GetHistoryGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _historyGroup
    End Function
    Friend Function GetArticleMovements() As DevExpress.Xpo.XPCollection
        Return _articleMovements
    End Function
    Friend Function GetHeaderBar() As HeaderBar
        Return _pnl_corpo
    End Function
    Friend Function GetDataLayout() As DevExpress.XtraDataLayout.DataLayoutControl
        Return _layoutRoot
    End Function
    Friend Function GetMainTabs() As DevExpress.XtraLayout.TabbedControlGroup
        Return _detailTabs
    End Function
    Friend Function GetImageGallery() As DevExpress.XtraBars.Ribbon.GalleryControl
        Return _galleryControl
    End Function
    Friend Function GetPurchaseVatEdit() As DevExpress.XtraEditors.TextEdit
        Return PurchasePriceVatEdit
    End Function
    Friend Function GetDepartmentLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return DepartmentLookup
    End Function
    Friend Function GetValidator() As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
        Return _validationProvider
    End Function
    ''' <summary>
    ''' The checked combo lists statisticalGroups by "descrizione" with "gid" values. It is not part
    ''' of the Bind call, so its checked items are not tied to the article here.
    ''' </summary>
    Friend Function GetGroupComboBox() As DevExpress.XtraEditors.CheckedComboBoxEdit
        Return categoriesCheckedCombo
    End Function
    Friend Function GetVatCodeLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return VatCodeLookup
    End Function
    Friend Function GetQuantityItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _quantityItem
    End Function
    Friend Function GetLinkedItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _linkedItem
    End Function
    ' The layout of the article editor: tabs with the article's data, prices, web data and stock, bound to
    ' GetContacts(), the collection the constructor adds the article to.
    Private Shadows Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        _layoutRoot = New DevExpress.XtraDataLayout.DataLayoutControl With {.Name = "DataLayout", .Dock = DockStyle.Fill}
        _detailTabs = New DevExpress.XtraLayout.TabbedControlGroup With {.Name = "MainTabs"}
        _contentGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "ContentGroup", .Text = "ContentGroup"}
        _featuresGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "FeaturesGroup", .Text = "FeaturesGroup"}
        _variantsGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "VariantsGroup", .Text = "VariantsGroup"}
        _historyGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "HistoryGroup", .Text = "HistoryGroup"}
        leftGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LeftGroup", .Text = "LeftGroup"}
        _rightGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "RightGroup", .Text = "RightGroup"}
        DetailGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "DetailGroup", .Text = "DetailGroup"}
        MainGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "MainGroup", .Text = "MainGroup"}
        FooterGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "FooterGroup", .Text = "FooterGroup"}
        FooterCenterGroup = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "FooterCenterGroup", .Text = "FooterCenterGroup"}
        NameTextEditItem = New DevExpress.XtraLayout.LayoutControlItem
        _nameItem = New DevExpress.XtraLayout.LayoutControlItem
        CategoryLookupItem = New DevExpress.XtraLayout.LayoutControlItem
        RegionLookupItem = New DevExpress.XtraLayout.LayoutControlItem
        CountryLookupItem = New DevExpress.XtraLayout.LayoutControlItem
        VariantTwoItem = New DevExpress.XtraLayout.LayoutControlItem
        _quantityItem = New DevExpress.XtraLayout.LayoutControlItem
        _linkedItem = New DevExpress.XtraLayout.LayoutControlItem
        _validationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(_components)

        ' The collections: the article itself, the lookups' records and the article's own rows.
        _contacts = NewCollection(GetType(CALTEVEX.COM.dati.articolo), False)
        _orders = NewCollection(GetType(CALTEVEX.COM.dati.fornitore))
        _tags = NewCollection(GetType(CALTEVEX.COM.dati.Merceologiche))
        _roles = NewCollection(GetType(CALTEVEX.COM.dati.produttori))
        Categories = NewCollection(GetType(CALTEVEX.COM.dati.tgSistema))
        Regions = NewCollection(GetType(CALTEVEX.COM.dati.taglia))
        Cities = NewCollection(GetType(CALTEVEX.COM.dati.colore))
        States = NewCollection(GetType(CALTEVEX.COM.dati.stagione))
        Types = NewCollection(GetType(CALTEVEX.COM.dati.genere))
        Classes = NewCollection(GetType(CALTEVEX.COM.dati.coppa))
        UnitsOfMeasure = NewCollection(GetType(CALTEVEX.COM.dati.unitaDiMisura))
        PostalCodes = NewCollection(GetType(CALTEVEX.COM.dati.famiglia))
        _addresses = NewCollection(GetType(CALTEVEX.COM.dati.codiciIVA))
        _phones = NewCollection(GetType(CALTEVEX.COM.dati.Dipartimenti))
        statisticalGroups = NewCollection(GetType(CALTEVEX.COM.dati.gruppoStatistico))
        Lookups = NewCollection(GetType(CALTEVEX.COM.dati.listinoArticolo), False)
        _articleMovements = NewCollection(GetType(CALTEVEX.COM.dati.movimento), False)
        _lines = NewCollection(GetType(CALTEVEX.COM.dati.lotto), False)
        BarcodeCollection = NewCollection(GetType(CALTEVEX.COM.dati.CodiciABarre), False)
        _documents = NewCollection(Nothing, False)
        _suppliers = NewCollection(Nothing, False)
        _manufacturers = NewCollection(Nothing, False)

        ' The article's data.
        _nameEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "NameEdit"}
        NameTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "NameTextEdit"}
        _codeEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "CodeEdit"}
        _articleCodeEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "ArticleCodeEdit"}
        _emailEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "EmailEdit"}
        _phoneEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "PhoneEdit"}
        _detailsEdit = New DevExpress.XtraEditors.MemoEdit With {.Name = "DetailsEdit"}
        _typeEdit = New DevExpress.XtraEditors.ImageComboBoxEdit With {.Name = "TypeEdit"}
        For Each kind As ArticleStock.ArticleKind In [Enum].GetValues(GetType(ArticleStock.ArticleKind))
            _typeEdit.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(kind.ToString(), CShort(kind), -1))
        Next
        PostalCodeLookup = NewLookup("PostalCodeLookup", PostalCodes, Nothing)
        PostalCodeLookup.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
        AddHandler PostalCodeLookup.ButtonPressed, AddressOf OnClearButtonPressed
        _titleLookUp = NewLookup("TitleLookUp", _roles, AddressOf HandleNewProducer)
        _cityLookUp = NewLookup("CityLookUp", _tags, AddressOf HandleNewMerceologica)
        _ownerLookUp = NewLookup("OwnerLookUp", _orders, AddressOf HandleNewSupplier)
        VatCodeLookup = NewLookup("VatCodeLookup", _addresses, Nothing)
        DepartmentLookup = NewLookup("DepartmentLookup", _phones, Nothing)
        StateLookup = NewLookup("StateLookup", States, AddressOf HandleNewStagione)
        TypeLookup = NewLookup("TypeLookup", Types, AddressOf CreateGenere)
        UnitLookup = NewLookup("UnitLookup", UnitsOfMeasure, AddressOf CreateUnitOfMeasure)
        UnitLookup.Properties.DisplayMember = "idUma"
        CategoryLookup = NewLookup("CategoryLookup", Categories, AddressOf HandleNewTgSistema)
        RegionLookup = NewLookup("RegionLookup", Regions, AddressOf HandleNewTaglia)
        CountryLookup = NewLookup("CountryLookup", Cities, AddressOf HandleNewColore)
        ClassLookup = NewLookup("ClassLookup", Classes, AddressOf CreateCoppa)
        categoriesCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit With {.Name = "GroupComboBox"}
        categoriesCheckedCombo.Properties.DataSource = statisticalGroups
        categoriesCheckedCombo.Properties.DisplayMember = "descrizione"
        categoriesCheckedCombo.Properties.ValueMember = "gid"
        BrowseButtonEdit = New DevExpress.XtraEditors.ButtonEdit With {.Name = "BrowseButtonEdit"}
        _unitEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "UnitEdit"}
        _notesEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "NotesEdit"}
        _relativeQtyEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "RelativeQtyEdit"}
        SortOrderSpin = New DevExpress.XtraEditors.SpinEdit With {.Name = "SortOrderSpin"}
        VisibleToggle = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "VisibleToggle"}
        _publishSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "PublishSwitch"}
        _shippingSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "ShippingSwitch"}
        _gridControl60 = NewGrid("GridControl60", _gridView61)
        _displayColumn = NewColumn(_gridView61, "DisplayColumn", "")

        ' Prices.
        _zipEdit = NewPriceEdit("ZipEdit", AddressOf OnSalePriceLeave)
        _amountEdit = NewPriceEdit("AmountEdit", AddressOf OnSalePriceWithVatLeave)
        _totalEdit = NewPriceEdit("TotalEdit", AddressOf OnPurchasePriceLeave)
        PurchasePriceVatEdit = NewPriceEdit("PurchasePriceVatEdit", AddressOf OnPurchasePriceWithVatLeave)
        _textEdit40 = NewPriceEdit("TextEdit40", AddressOf OnWebPriceLeave)
        _textEdit39 = NewPriceEdit("TextEdit39", AddressOf OnWebPriceWithVatLeave)
        _textEdit45 = NewPriceEdit("TextEdit45", Nothing)
        _textEdit46 = NewPriceEdit("TextEdit46", AddressOf RecalculateSalePrice)
        _textEdit48 = NewPriceEdit("TextEdit48", Nothing)
        ItemsGrid = NewGrid("ItemsGrid", ItemsGridView)
        ItemsGrid.DataSource = Lookups
        ItemsNameColumn = NewColumn(ItemsGridView, "ItemsNameColumn", "idListino")
        ItemsStatusColumn = NewColumn(ItemsGridView, "ItemsStatusColumn", "netto")
        ItemsDateColumn = NewColumn(ItemsGridView, "ItemsDateColumn", "ivato")
        ItemsVatColumn = NewColumn(ItemsGridView, "ItemsVatColumn", "idIva")

        ' Web data: linked and upsell articles, attributes, rental options, web categories, images.
        firstGrid = NewGrid("FirstGrid", firstGridView)
        firstColumn = NewColumn(firstGridView, "FirstColumn", "")
        _secondGrid = NewGrid("SecondGrid", _secondGridView)
        _rentalOptionsGrid = NewGrid("RentalOptionsGrid", _rentalGridView)
        _gridControl29 = NewGrid("GridControl29", _gridView30)
        _memoEdit11 = New DevExpress.XtraEditors.MemoEdit With {.Name = "MemoEdit11"}
        ImagePictureBox = New DevExpress.XtraEditors.PictureEdit With {.Name = "ImagePictureBox"}
        _galleryControl = New DevExpress.XtraBars.Ribbon.GalleryControl With {.Name = "GalleryControl17"}
        _textEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        ' Stock: lots, movements, barcodes, and the buttons.
        _linesGrid = NewGrid("LinesGrid", _linesView)
        _linesGrid.DataSource = _lines
        Dim movementsView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing
        Dim movementsGrid = NewGrid("MovementsGrid", movementsView)
        movementsGrid.DataSource = _articleMovements
        FifthColumn = NewColumn(movementsView, "FifthColumn", "")
        Dim barcodesGrid = NewGrid("BarcodesGrid", BarcodesGridView)
        barcodesGrid.DataSource = BarcodeCollection
        bVisualizzaSoloCodici = New DevExpress.XtraEditors.CheckButton With {.Name = "bVisualizzaSoloCodici", .Text = "bVisualizzaSoloCodici"}
        AddHandler bVisualizzaSoloCodici.CheckedChanged, AddressOf UpdateReadOnlyState
        _printLabelsButton = NewButton("PrintLabelsButton", AddressOf PrintLabels)
        _saveButton = NewButton("SaveButton", AddressOf AddLot)
        _cancelButton2 = NewButton("CancelButton2", AddressOf DeleteLot)
        SubmitButton = NewButton("SubmitButton", AddressOf EditLot)
        CancelButton = NewButton("CancelButton", AddressOf OnLoadStockClick)

        ' The article's properties are bound (the quantity shows the stock), the lookups to its references; the family and size
        ' system lookups, whose handlers read their value as the record's gid, keep it.
        Bind(_nameEdit, "idArticolo", _emailEdit, "descrizione", _phoneEdit, "descrizioneCassa", _typeEdit, "tipo",
             _zipEdit, "listinoVendita", _amountEdit, "listinoVenditaIvato", _totalEdit, "prezzoAcquisto", PurchasePriceVatEdit, "prezzoAcquistoIvato",
             _textEdit40, "listinoWeb", _textEdit39, "listinoWebIvato", _textEdit45, "guadagno", _textEdit46, "ricarico", _textEdit48, "margine",
             _memoEdit11, "desEstesa", _publishSwitch, "scade", _shippingSwitch, "ivaSuListino", _codeEdit, "esistenza", VatCodeLookup, "idCodiceIVA",
             DepartmentLookup, "idDipartimento", _titleLookUp, "idProduttore", _cityLookUp, "idMerceologica", _ownerLookUp, "fornitore", StateLookup, "stagione",
             TypeLookup, "genere", UnitLookup, "unitaDiMisura", RegionLookup, "taglia", CountryLookup, "colore", ClassLookup, "coppa")
        AddHandler _typeEdit.EditValueChanged, AddressOf OnTypeChanged
        AddHandler PostalCodeLookup.EditValueChanged, AddressOf OnFamilyChanged
        AddHandler _cityLookUp.EditValueChanged, AddressOf OnCategoryChanged
        ' A VAT code the user picks asks how to recompute the prices, not the one the window opens with.
        AddHandler Load, Sub() AddHandler VatCodeLookup.EditValueChanged, AddressOf OnVatCodeChanged
        AddHandler _detailTabs.SelectedPageChanged, AddressOf OnTabPageChanged
        AddHandler ItemsGridView.CellValueChanged, AddressOf OnPriceGridCellChanged
        AddHandler BrowseButtonEdit.ButtonPressed, AddressOf OnSingleArticleButtonPressed
        AddHandler VisibleToggle.EditValueChanged, AddressOf OnToggleChanged
        AddHandler _nameEdit.Validating, AddressOf ValidateCode
        AddHandler _nameEdit.Leave, AddressOf ApplyProducerFromCode
        AddHandler NameTextEdit.Validating, AddressOf ValidateUniqueCode
        AddHandler _emailEdit.Leave, AddressOf CopyNameToDescription

        ' The layout.
        Stack(MainGroup, Item(CategoryLookup, CategoryLookupItem), Item(RegionLookup, RegionLookupItem), Item(CountryLookup, CountryLookupItem), Item(ClassLookup, VariantTwoItem))
        Stack(leftGroup, Item(_relativeQtyEdit, _quantityItem), Item(_gridControl60, _linkedItem), NewButtonItem("AddRelatedProduct", AddressOf AddRelatedProduct),
              NewButtonItem("RemoveRelatedProduct", AddressOf RemoveRelatedProduct), NewButtonItem("UpdatePurchasePrice", AddressOf UpdatePurchasePrice))
        Stack(DetailGroup, Item(BrowseButtonEdit), Item(_unitEdit), Item(_notesEdit), Item(SortOrderSpin))
        Stack(_rightGroup, Item(VisibleToggle), Item(_publishSwitch), Item(_shippingSwitch))
        Stack(_contentGroup, Item(_nameEdit, _nameItem), Item(NameTextEdit, NameTextEditItem), Item(_codeEdit), Item(_articleCodeEdit), Item(_emailEdit), Item(_phoneEdit), Item(_detailsEdit), Item(_typeEdit),
              Item(PostalCodeLookup), Item(_titleLookUp), Item(_cityLookUp), Item(_ownerLookUp), Item(VatCodeLookup), Item(DepartmentLookup), Item(StateLookup), Item(TypeLookup), Item(UnitLookup), Item(categoriesCheckedCombo),
              MainGroup, leftGroup, DetailGroup, _rightGroup)
        Stack(_featuresGroup, Item(_zipEdit), Item(_amountEdit), Item(_totalEdit), Item(PurchasePriceVatEdit), Item(_textEdit40), Item(_textEdit39), Item(_textEdit45), Item(_textEdit46), Item(_textEdit48), Item(ItemsGrid),
              NewButtonItem("AddPriceListItem", AddressOf AddPriceListItem), NewButtonItem("EditPriceListItem", AddressOf EditPriceListItem), NewButtonItem("DeletePriceListRow", AddressOf DeletePriceListRow))
        Stack(_variantsGroup, Item(firstGrid), NewButtonItem("AddUpsellProduct", AddressOf AddUpsellProduct), NewButtonItem("RemoveUpsellProduct", AddressOf RemoveUpsellProduct),
              Item(_secondGrid), NewButtonItem("AddWebAttribute", AddressOf AddWebAttribute), NewButtonItem("RemoveWebAttribute", AddressOf RemoveWebAttribute),
              Item(_rentalOptionsGrid), NewButtonItem("AddRentalOption", AddressOf AddRentalOption), NewButtonItem("RemoveRentalOption", AddressOf RemoveRentalOption),
              Item(_gridControl29), NewButtonItem("AddWebCategory", AddressOf AddWebCategory), NewButtonItem("RemoveWebCategory", AddressOf RemoveWebCategory), Item(_memoEdit11),
              Item(ImagePictureBox), NewButtonItem("BrowseImageFile", AddressOf BrowseImageFile), NewButtonItem("ClearImage", AddressOf ClearImage),
              Item(_galleryControl), NewButtonItem("AddImage", AddressOf AddImage), NewButtonItem("RemoveImage", AddressOf RemoveImage))
        Stack(_historyGroup, Item(_linesGrid), Item(movementsGrid), Item(barcodesGrid), NewButtonItem("AddBarcode", AddressOf AddBarcode), NewButtonItem("DeleteBarcode", AddressOf DeleteBarcode), Item(bVisualizzaSoloCodici), Item(_printLabelsButton), Item(_saveButton), Item(_cancelButton2), Item(SubmitButton), Item(CancelButton))
        _detailTabs.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {_contentGroup, _featuresGroup, _variantsGroup, _historyGroup})
        Stack(FooterGroup, FooterCenterGroup)
        _layoutRoot.DataSource = _contacts
        Stack(_layoutRoot.Root, _detailTabs, FooterGroup)
        ClientSize = New Size(640, 720)
        Controls.Add(_layoutRoot)
        _layoutRoot.BringToFront()
    End Sub

    ' Binds each editor's EditValue to the article property named after it.
    Private Sub Bind(ByVal ParamArray pairs() As Object)
        ' Arguments alternate editor, property name. With an odd count, pairs(i + 1) indexes past
        ' the end and throws. Each editor must be a Control, or CType fails.
        For i = 0 To pairs.Length - 1 Step 2
            ' Binding the collection rather than one object makes the editors follow its current
            ' position. The final True turns on formatting, so EditValue is converted to and from
            ' the property's type.
            CType(pairs(i), Control).DataBindings.Add("EditValue", _contacts, CStr(pairs(i + 1)), True)
        Next
    End Sub

    ''' <summary>
    ''' The collection is registered in _components, so it is disposed along with it. Lookup sources
    ''' keep the default loading, while the article and its own rows pass False and read nothing
    ''' from the data store.
    ''' </summary>
    Private Function NewCollection(ByVal objectType As Type, Optional ByVal loadingEnabled As Boolean = True) As DevExpress.Xpo.XPCollection
        Return New DevExpress.Xpo.XPCollection(_components) With {.ObjectType = objectType, .LoadingEnabled = loadingEnabled}
    End Function

    ''' <summary>
    ''' Every lookup shows "descrizione" and stores "gid", so bound properties receive the record's
    ''' gid. UnitLookup overrides the display member afterwards.
    ''' </summary>
    Friend Shared Function NewLookup(ByVal name As String, ByVal source As DevExpress.Xpo.XPCollection, ByVal newValue As DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler) As DevExpress.XtraEditors.LookUpEdit
        Dim lookup As New DevExpress.XtraEditors.LookUpEdit With {.Name = name}
        lookup.Properties.DataSource = source
        lookup.Properties.DisplayMember = "descrizione"
        lookup.Properties.ValueMember = "gid"
        ' Lookups given Nothing, such as VatCodeLookup and DepartmentLookup, attach no
        ' ProcessNewValue handler, so typed text matching no record adds nothing.
        If newValue IsNot Nothing Then AddHandler lookup.ProcessNewValue, newValue
        Return lookup
    End Function

    Friend Shared Function NewPriceEdit(ByVal name As String, ByVal leave As EventHandler) As DevExpress.XtraEditors.TextEdit
        Dim edit As New DevExpress.XtraEditors.TextEdit With {.Name = name}
        ' The handler runs when focus leaves the editor, not on each keystroke, so price
        ' recomputations happen once per edit.
        If leave IsNot Nothing Then AddHandler edit.Leave, leave
        Return edit
    End Function

    Friend Shared Function NewButton(ByVal name As String, ByVal click As EventHandler) As DevExpress.XtraEditors.SimpleButton
        ' The caption is the control name itself.
        Dim button As New DevExpress.XtraEditors.SimpleButton With {.Name = name, .Text = name}
        AddHandler button.Click, click
        Return button
    End Function

    Friend Shared Function NewButtonItem(ByVal name As String, ByVal click As EventHandler) As DevExpress.XtraLayout.LayoutControlItem
        ' No field keeps the button, so it can be reached only through the returned layout item's
        ' Control.
        Return Item(NewButton(name, click))
    End Function

    ''' <summary>
    ''' The view is created here and written into the caller's variable. For a WithEvents field
    ''' passed ByRef, VB writes the value back when the call returns, which also hooks its events.
    ''' </summary>
    Friend Shared Function NewGrid(ByVal name As String, ByRef view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.GridControl
        Dim grid As New DevExpress.XtraGrid.GridControl With {.Name = name}
        ' NewColumn needs this view, so NewGrid must run first for the same variable, or view is
        ' Nothing and view.Columns throws.
        view = New DevExpress.XtraGrid.Views.Grid.GridView()
        grid.MainView = view
        Return grid
    End Function

    Friend Shared Function NewColumn(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal name As String, ByVal fieldName As String) As DevExpress.XtraGrid.Columns.GridColumn
        ' Columns are added visible, in call order, on the view passed in.
        Dim column As New DevExpress.XtraGrid.Columns.GridColumn With {.Name = name, .FieldName = fieldName, .Visible = True}
        view.Columns.Add(column)
        Return column
    End Function

    ' A layout item showing the control, with the control's name as its caption.
    Friend Shared Function Item(ByVal control As Control, Optional ByVal layoutItem As DevExpress.XtraLayout.LayoutControlItem = Nothing) As DevExpress.XtraLayout.LayoutControlItem
        ' Passing an existing item, such as _nameItem, keeps the field pointing at the item that
        ' ends up in the layout.
        If layoutItem Is Nothing Then layoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        layoutItem.Control = control
        ' A Nothing control throws here. Both the name and the caption are copied from the
        ' control.
        layoutItem.Name = control.Name
        layoutItem.Text = control.Name
        Return layoutItem
    End Function

    ' Puts the items one under the other in the group: a field 28 high, a grid or picture 160, a group as high as its items.
    Friend Shared Sub Stack(ByVal group As DevExpress.XtraLayout.LayoutControlGroup, ByVal ParamArray items() As DevExpress.XtraLayout.BaseLayoutItem)
        ' Items are appended below anything already in the group, so calling Stack again on the
        ' same group continues underneath.
        For Each layoutItem In items
            Dim y = 0
            ' y is the bottom edge of the group's last item. For example, two fields put the next
            ' item at 0 + 28 + 28 = 56, and a grid placed there ends at 216.
            If group.Items.Count > 0 Then y = group.Items(group.Items.Count - 1).Location.Y + group.Items(group.Items.Count - 1).Size.Height
            layoutItem.Location = New Point(0, y)
            ' Height is measured when the item is added, so a nested group must already be
            ' stacked. MainGroup, for instance, is filled before _contentGroup takes it in, or it
            ' would count as empty.
            layoutItem.Size = New Size(600, ItemHeight(layoutItem))
            group.Items.Add(layoutItem)
        Next
    End Sub

    ''' <summary>
    ''' Anything that is neither a LayoutControlGroup nor a LayoutControlItem gets a Nothing control
    ''' and falls through to 28.
    ''' </summary>
    Friend Shared Function ItemHeight(ByVal layoutItem As DevExpress.XtraLayout.BaseLayoutItem) As Integer
        Dim group = TryCast(layoutItem, DevExpress.XtraLayout.LayoutControlGroup)
        If group Is Nothing Then
            Dim c = TryCast(layoutItem, DevExpress.XtraLayout.LayoutControlItem)?.Control
            Return If(TypeOf c Is DevExpress.XtraGrid.GridControl OrElse TypeOf c Is DevExpress.XtraEditors.PictureEdit OrElse TypeOf c Is DevExpress.XtraBars.Ribbon.GalleryControl OrElse TypeOf c Is DevExpress.XtraEditors.MemoEdit, 160, 28)
        End If
        ' An empty group yields 0 + 44 = 44, as FooterCenterGroup does.
        Dim height = 0
        For Each child In group.Items
            ' For a plain group, the last child's bottom wins, which Stack makes the lowest one.
            ' Four fields end at 84 + 28 = 112, so the group is 156 high.
            height = If(TypeOf group Is DevExpress.XtraLayout.TabbedControlGroup, Math.Max(height, ItemHeight(child)), child.Location.Y + child.Size.Height)
        Next
        ' The extra 44 is added once per group level, so each nesting adds 44 on top of its
        ' children.
        Return height + 44
    End Function
End Class
