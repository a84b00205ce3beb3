' The main window's designer part: the tile view, its containers, tiles and documents, and the events the other parts handle.

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        _documentManager = New DocumentManager(_components)
        _windowsUIView = New WindowsUIView(_components)
        _backgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        _backgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        _backgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        _alertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(_components)
        _alertControl2 = New DevExpress.XtraBars.Alerter.AlertControl(_components)
        _alertControl3 = New DevExpress.XtraBars.Alerter.AlertControl(_components)
        _alertControl2.Buttons.Add(New DevExpress.XtraBars.Alerter.AlertButton With {.Name = "Open"})
        _alertControl3.Buttons.Add(New DevExpress.XtraBars.Alerter.AlertButton With {.Name = "Open"})
        _navigationPanel = New WindowsUIButtonPanel With {.Dock = DockStyle.Bottom, .Visible = False}
        For Each t In {358635169, 358635060, 358635223, 358630970}
            _navigationPanel.Buttons.Add(New WindowsUIButton With {.Caption = ResourceStringResolver.GetString(t), .Tag = ResourceStringResolver.GetString(t)})
        Next
        Document1 = New Document With {.Tag = "fmpVatCode", .Caption = "fmpVatCode"}
        Document2 = New Document With {.Tag = "fmpProducers", .Caption = "fmpProducers"}
        Document3 = New Document With {.Tag = "fmpMerceologiche", .Caption = "fmpMerceologiche"}
        Document4 = New Document With {.Tag = "fmpDepartments", .Caption = "fmpDepartments"}
        Document5 = New Document With {.Tag = "fmpArticleList", .Caption = "fmpArticleList"}
        Document6 = New Document With {.Tag = "fmpBarcode", .Caption = "fmpBarcode"}
        Document7 = New Document With {.Tag = "fmpDoc", .Caption = "fmpDoc"}
        Document8 = New Document With {.Tag = "fmpDocumentsUser", .Caption = "fmpDocumentsUser"}
        Document9 = New Document With {.Tag = "fmpSupplier", .Caption = "fmpSupplier"}
        Document10 = New Document With {.Tag = "fmp_azienda", .Caption = "fmp_azienda"}
        Document11 = New Document With {.Tag = "fmpCompanyExtra", .Caption = "fmpCompanyExtra"}
        Document12 = New Document With {.Tag = "fmpCCC", .Caption = "fmpCCC", .ControlName = "fv"}
        Document13 = New Document With {.Tag = "fmpOrderList", .Caption = "fmpOrderList"}
        Document14 = New Document With {.Tag = "fmpOrderDelivery", .Caption = "fmpOrderDelivery"}
        Document15 = New Document With {.Tag = "fmpLicense", .Caption = "fmpLicense"}
        Document16 = New Document With {.Tag = "fmpCompanyDetails", .Caption = "fmpCompanyDetails"}
        Document17 = New Document With {.Tag = "fmpArticleListControl", .Caption = "fmpArticleListControl"}
        Document18 = New Document With {.Tag = "fmpLotList", .Caption = "fmpLotList"}
        Document19 = New Document With {.Tag = "fmpCustomer", .Caption = "fmpCustomer"}
        Document20 = New Document With {.Tag = "fmpCountryList", .Caption = "fmpCountryList"}
        Document21 = New Document With {.Tag = "fmpPayment", .Caption = "fmpPayment"}
        Document22 = New Document With {.Tag = "fmpVettoreList", .Caption = "fmpVettoreList"}
        Document23 = New Document With {.Tag = "fmpTransportReason", .Caption = "fmpTransportReason"}
        Document24 = New Document With {.Tag = "docProdotto", .Caption = "docProdotto"}
        Document25 = New Document With {.Tag = "fmpInventory", .Caption = "fmpInventory"}
        Document26 = New Document With {.Tag = "fmpCustomerTypes", .Caption = "fmpCustomerTypes"}
        Document27 = New Document With {.Tag = "fmpDiscount", .Caption = "fmpDiscount"}
        Document28 = New Document With {.Tag = "fmpManagement", .Caption = "fmpManagement"}
        Document29 = New Document With {.Tag = "fmpDocuments", .Caption = "fmpDocuments"}
        Document30 = New Document With {.Tag = "fmpUtility", .Caption = "fmpUtility"}
        Document31 = New Document With {.Tag = "fmpSystemList", .Caption = "fmpSystemList"}
        Document32 = New Document With {.Tag = "fmpSize", .Caption = "fmpSize"}
        Document33 = New Document With {.Tag = "fmpColors", .Caption = "fmpColors"}
        Document34 = New Document With {.Tag = "fmpFamily", .Caption = "fmpFamily"}
        Document35 = New Document With {.Tag = "fmpSeasons", .Caption = "fmpSeasons"}
        Document36 = New Document With {.Tag = "fmpPostazioniList", .Caption = "fmpPostazioniList"}
        Document37 = New Document With {.Tag = "fmpPromotions", .Caption = "fmpPromotions"}
        Document38 = New Document With {.Tag = "fmpStaffList", .Caption = "fmpStaffList"}
        Document39 = New Document With {.Tag = "fmpGenre", .Caption = "fmpGenre"}
        Document40 = New Document With {.Tag = "fmpRecordList", .Caption = "fmpRecordList"}
        Document41 = New Document With {.Tag = "fmpFidelityPremio", .Caption = "fmpFidelityPremio"}
        Document42 = New Document With {.Tag = "fmpFidelityCard", .Caption = "fmpFidelityCard"}
        Document43 = New Document With {.Tag = "fmpPriceList", .Caption = "fmpPriceList"}
        Document44 = New Document With {.Tag = "fmpPriceListArticle", .Caption = "fmpPriceListArticle"}
        Document45 = New Document With {.Tag = "fmpQuoteList", .Caption = "fmpQuoteList"}
        Document46 = New Document With {.Tag = "fmpUnitOfMeasure", .Caption = "fmpUnitOfMeasure"}
        Document47 = New Document With {.Tag = "fmpRentalContracts", .Caption = "fmpRentalContracts"}
        Document48 = New Document With {.Tag = "fmpContracts", .Caption = "fmpContracts"}
        Document49 = New Document With {.Tag = "fmpRentedItems", .Caption = "fmpRentedItems"}
        Document50 = New Document With {.Tag = "fmpGiftCard", .Caption = "fmpGiftCard"}
        Document51 = New Document With {.Tag = "fmpExpenseDocuments", .Caption = "fmpExpenseDocuments"}
        Document52 = New Document With {.Tag = "fmpPurchaseAccounts", .Caption = "fmpPurchaseAccounts"}
        Document53 = New Document With {.Tag = "fmpPaymentTypes", .Caption = "fmpPaymentTypes"}
        Document54 = New Document With {.Tag = "fmpExpenseDeadline", .Caption = "fmpExpenseDeadline"}
        Document55 = New Document With {.Tag = "fmpCurrencyList", .Caption = "fmpCurrencyList"}
        Document56 = New Document With {.Tag = "fmpCategoryManager", .Caption = "fmpCategoryManager"}
        Document57 = New Document With {.Tag = "fmpOrderManager", .Caption = "fmpOrderManager"}
        Document58 = New Document With {.Tag = "fmpArticleCatalog", .Caption = "fmpArticleCatalog"}
        Document59 = New Document With {.Tag = "fmpPurchaseImport", .Caption = "fmpPurchaseImport"}
        Document60 = New Document With {.Tag = "fmpActivation", .Caption = "fmpActivation"}
        Document61 = New Document With {.Tag = "fmpInventoryValuation", .Caption = "fmpInventoryValuation"}
        Document62 = New Document With {.Tag = "fmpRepairs", .Caption = "fmpRepairs"}
        Document63 = New Document With {.Tag = "fmpRepairList", .Caption = "fmpRepairList"}
        Document64 = New Document With {.Tag = "fmpRepairState", .Caption = "fmpRepairState"}
        Document65 = New Document With {.Tag = "fmpPriceUpdate", .Caption = "fmpPriceUpdate"}
        Document66 = New Document With {.Tag = "fmpBankList", .Caption = "fmpBankList"}
        Document67 = New Document With {.Tag = "fmpStatisticalGroup", .Caption = "fmpStatisticalGroup"}
        Document68 = New Document With {.Tag = "fmpPaymentList", .Caption = "fmpPaymentList"}
        TileContainer1 = New TileContainer With {.Name = "TileContainer1"}
        TileContainer2 = New TileContainer With {.Name = "TileContainer2"}
        TileContainer3 = New TileContainer With {.Name = "TileContainer3"}
        TileContainer4 = New TileContainer With {.Name = "TileContainer4"}
        TileContainer5 = New TileContainer With {.Name = "TileContainer5"}
        TileContainer6 = New TileContainer With {.Name = "TileContainer6"}
        TileContainer7 = New TileContainer With {.Name = "TileContainer7"}
        TileContainer8 = New TileContainer With {.Name = "TileContainer8"}
        TileContainer9 = New TileContainer With {.Name = "TileContainer9"}
        TileContainer10 = New TileContainer With {.Name = "TileContainer10"}
        TileContainer11 = New TileContainer With {.Name = "TileContainer11"}
        TileContainer12 = New TileContainer With {.Name = "TileContainer12"}
        TileContainer13 = New TileContainer With {.Name = "TileContainer13"}
        TileContainer14 = New TileContainer With {.Name = "TileContainer14"}
        TileContainer15 = New TileContainer With {.Name = "TileContainer15"}
        TileContainer16 = New TileContainer With {.Name = "TileContainer16"}
        TileContainer17 = New TileContainer With {.Name = "TileContainer17"}
        TileContainer18 = New TileContainer With {.Name = "TileContainer18"}
        Page1 = New Page With {.Name = "Page1", .Document = Document25, .Caption = Document25.Caption}
        Page2 = New Page With {.Name = "Page2", .Document = Document44, .Caption = Document44.Caption}
        Page3 = New Page With {.Name = "Page3", .Document = Document62, .Caption = Document62.Caption}
        Page4 = New Page With {.Name = "Page4", .Document = Document63, .Caption = Document63.Caption}
        Page5 = New Page With {.Name = "Page5", .Document = Document64, .Caption = Document64.Caption}
        Page6 = New Page With {.Name = "Page6", .Document = Document65, .Caption = Document65.Caption}
        Page7 = New Page With {.Name = "Page7", .Document = Document66, .Caption = Document66.Caption}
        Page8 = New Page With {.Name = "Page8", .Document = Document67, .Caption = Document67.Caption}
        Page9 = New Page With {.Name = "Page9", .Document = Document68, .Caption = Document68.Caption}
        Tile1 = New Tile With {.Name = "Tile1", .Caption = "fmpVatCode", .Document = Document1}
        Tile2 = New Tile With {.Name = "Tile2", .Caption = "fmpProducers", .Document = Document2}
        Tile3 = New Tile With {.Name = "Tile3", .Caption = "fmpMerceologiche", .Document = Document3}
        Tile4 = New Tile With {.Name = "Tile4", .Caption = "fmpDepartments", .Document = Document4}
        Tile5 = New Tile With {.Name = "Tile5", .Caption = "fmpArticleList", .Document = Document5}
        Tile6 = New Tile With {.Name = "Tile6", .Caption = "fmpBarcode", .Document = Document6}
        Tile7 = New Tile With {.Name = "Tile7", .Caption = "fmpDoc", .Document = Document7}
        Tile8 = New Tile With {.Name = "Tile8", .Caption = "fmpDocumentsUser", .Document = Document8}
        Tile9 = New Tile With {.Name = "Tile9", .Caption = "fmpSupplier", .Document = Document9}
        Tile10 = New Tile With {.Name = "Tile10", .Caption = "fmp_azienda", .Document = Document10}
        Tile11 = New Tile With {.Name = "Tile11", .Caption = "fmpCompanyExtra", .Document = Document11}
        Tile12 = New Tile With {.Name = "Tile12", .Caption = "fmpCCC", .Document = Document12}
        Tile13 = New Tile With {.Name = "Tile13", .Caption = "fmpOrderList", .Document = Document13}
        Tile14 = New Tile With {.Name = "Tile14", .Caption = "fmpOrderDelivery", .Document = Document14}
        Tile15 = New Tile With {.Name = "Tile15", .Caption = "fmpLicense", .Document = Document15}
        Tile16 = New Tile With {.Name = "Tile16", .Caption = "fmpCompanyDetails", .Document = Document16}
        Tile17 = New Tile With {.Name = "Tile17", .Caption = "fmpArticleListControl", .Document = Document17}
        Tile18 = New Tile With {.Name = "Tile18", .Caption = "fmpLotList", .Document = Document18}
        Tile19 = New Tile With {.Name = "Tile19", .Caption = "fmpCustomer", .Document = Document19}
        Tile20 = New Tile With {.Name = "Tile20", .Caption = "fmpCountryList", .Document = Document20}
        Tile21 = New Tile With {.Name = "Tile21", .Caption = "fmpPayment", .Document = Document21}
        Tile22 = New Tile With {.Name = "Tile22", .Caption = "fmpVettoreList", .Document = Document22}
        Tile23 = New Tile With {.Name = "Tile23", .Caption = "fmpTransportReason", .Document = Document23}
        Tile24 = New Tile With {.Name = "Tile24", .Caption = "docProdotto", .Document = Document24}
        Tile25 = New Tile With {.Name = "Tile25", .Caption = "fmpInventory", .Document = Document25}
        Tile26 = New Tile With {.Name = "Tile26", .Caption = "fmpCustomerTypes", .Document = Document26}
        Tile27 = New Tile With {.Name = "Tile27", .Caption = "fmpDiscount", .Document = Document27}
        Tile28 = New Tile With {.Name = "Tile28", .Caption = "fmpManagement", .Document = Document28}
        Tile29 = New Tile With {.Name = "Tile29", .Caption = "fmpDocuments", .Document = Document29}
        Tile30 = New Tile With {.Name = "Tile30", .Caption = "fmpUtility", .Document = Document30}
        Tile31 = New Tile With {.Name = "Tile31", .Caption = "fmpSystemList", .Document = Document31}
        Tile32 = New Tile With {.Name = "Tile32", .Caption = "fmpSize", .Document = Document32}
        Tile33 = New Tile With {.Name = "Tile33", .Caption = "fmpColors", .Document = Document33}
        Tile34 = New Tile With {.Name = "Tile34", .Caption = "fmpFamily", .Document = Document34}
        Tile35 = New Tile With {.Name = "Tile35", .Caption = "fmpSeasons", .Document = Document35}
        Tile36 = New Tile With {.Name = "Tile36", .Caption = "fmpPostazioniList", .Document = Document36}
        Tile37 = New Tile With {.Name = "Tile37", .Caption = "fmpPromotions", .Document = Document37}
        Tile38 = New Tile With {.Name = "Tile38", .Caption = "fmpStaffList", .Document = Document38}
        Tile39 = New Tile With {.Name = "Tile39", .Caption = "fmpGenre", .Document = Document39}
        Tile40 = New Tile With {.Name = "Tile40", .Caption = "fmpRecordList", .Document = Document40}
        Tile41 = New Tile With {.Name = "Tile41", .Caption = "fmpFidelityPremio", .Document = Document41}
        Tile42 = New Tile With {.Name = "Tile42", .Caption = "fmpFidelityCard", .Document = Document42}
        Tile43 = New Tile With {.Name = "Tile43", .Caption = "fmpPriceList", .Document = Document43}
        Tile44 = New Tile With {.Name = "Tile44", .Caption = "fmpPriceListArticle", .Document = Document44}
        Tile45 = New Tile With {.Name = "Tile45", .Caption = "fmpQuoteList", .Document = Document45}
        Tile46 = New Tile With {.Name = "Tile46", .Caption = "fmpUnitOfMeasure", .Document = Document46}
        Tile47 = New Tile With {.Name = "Tile47", .Caption = "fmpRentalContracts", .Document = Document47}
        Tile48 = New Tile With {.Name = "Tile48", .Caption = "fmpContracts", .Document = Document48}
        Tile49 = New Tile With {.Name = "Tile49", .Caption = "fmpRentedItems", .Document = Document49}
        Tile50 = New Tile With {.Name = "Tile50", .Caption = "fmpGiftCard", .Document = Document50}
        Tile51 = New Tile With {.Name = "Tile51", .Caption = "fmpExpenseDocuments", .Document = Document51}
        Tile52 = New Tile With {.Name = "Tile52", .Caption = "fmpPurchaseAccounts", .Document = Document52}
        Tile53 = New Tile With {.Name = "Tile53", .Caption = "fmpPaymentTypes", .Document = Document53}
        Tile54 = New Tile With {.Name = "Tile54", .Caption = "fmpExpenseDeadline", .Document = Document54}
        Tile55 = New Tile With {.Name = "Tile55", .Caption = "fmpCurrencyList", .Document = Document55}
        Tile56 = New Tile With {.Name = "Tile56", .Caption = "fmpCategoryManager", .Document = Document56}
        Tile57 = New Tile With {.Name = "Tile57", .Caption = "fmpOrderManager", .Document = Document57}
        Tile58 = New Tile With {.Name = "Tile58", .Caption = "fmpArticleCatalog", .Document = Document58}
        Tile59 = New Tile With {.Name = "Tile59", .Caption = "fmpPurchaseImport", .Document = Document59}
        Tile60 = New Tile With {.Name = "Tile60", .Caption = "fmpActivation", .Document = Document60}
        Tile61 = New Tile With {.Name = "Tile61", .Caption = "fmpInventoryValuation", .Document = Document61}
        Tile62 = New Tile With {.Name = "Tile62", .Caption = "fmpRepairs", .ActivationTarget = Page3}
        Tile63 = New Tile With {.Name = "Tile63", .Caption = "fmpRepairList", .ActivationTarget = Page4}
        Tile64 = New Tile With {.Name = "Tile64", .Caption = "fmpRepairState", .ActivationTarget = Page5}
        Tile65 = New Tile With {.Name = "Tile65", .Caption = "fmpPriceUpdate", .ActivationTarget = Page6}
        Tile66 = New Tile With {.Name = "Tile66", .Caption = "fmpBankList", .ActivationTarget = Page7}
        Tile67 = New Tile With {.Name = "Tile67", .Caption = "fmpStatisticalGroup", .ActivationTarget = Page8}
        Tile68 = New Tile With {.Name = "Tile68", .Caption = "fmpPaymentList", .ActivationTarget = Page9}
        Tile69 = New Tile With {.Name = "Tile69", .Caption = "OpenWindowTile"}
        AddHandler Tile69.Click, AddressOf OnOpenWindowTile
        Tile70 = New Tile With {.Name = "Tile70", .Caption = "OpenDialogTile"}
        AddHandler Tile70.Click, AddressOf OnOpenDialogTile
        Tile71 = New Tile With {.Name = "Tile71", .Caption = "Inizio"}
        AddHandler Tile71.Click, AddressOf OnHomeTileClick
        Tile72 = New Tile With {.Name = "Tile72", .Caption = "Magazzino"}
        AddHandler Tile72.Click, AddressOf OnStockTileClick
        Tile73 = New Tile With {.Name = "Tile73", .Caption = "ImportArticles"}
        AddHandler Tile73.Click, AddressOf OnImportArticlesClick
        Tile74 = New Tile With {.Name = "Tile74", .Caption = "ReportWizard"}
        AddHandler Tile74.Click, AddressOf OnReportWizardClick
        Tile75 = New Tile With {.Name = "Tile75", .Caption = "FirstContainer"}
        AddHandler Tile75.Click, AddressOf ActivateFirstContainer
        Tile76 = New Tile With {.Name = "Tile76", .Caption = "Vendite"}
        AddHandler Tile76.Click, AddressOf OnSalesTileClick
        Tile77 = New Tile With {.Name = "Tile77", .Caption = "Acquisti"}
        AddHandler Tile77.Click, AddressOf OnPurchasesTileClick
        Tile78 = New Tile With {.Name = "Tile78", .Caption = "SecondContainer"}
        AddHandler Tile78.Click, AddressOf ActivateSecondContainer
        Tile79 = New Tile With {.Name = "Tile79", .Caption = "Informazioni"}
        AddHandler Tile79.Click, AddressOf OnAboutClick
        Tile80 = New Tile With {.Name = "Tile80", .Caption = "ThirdContainer"}
        AddHandler Tile80.Click, AddressOf ActivateThirdContainer
        Tile81 = New Tile With {.Name = "Tile81", .Caption = "Clienti"}
        AddHandler Tile81.Click, AddressOf OnCustomersTileClick
        Tile82 = New Tile With {.Name = "Tile82", .Caption = "Fornitori"}
        AddHandler Tile82.Click, AddressOf OnSuppliersTileClick
        Tile83 = New Tile With {.Name = "Tile83", .Caption = "Articoli"}
        AddHandler Tile83.Click, AddressOf OnArticlesTileClick
        Tile84 = New Tile With {.Name = "Tile84", .Caption = "Ordini"}
        AddHandler Tile84.Click, AddressOf OnOrdersTileClick
        Tile85 = New Tile With {.Name = "Tile85", .Caption = "Fatture"}
        AddHandler Tile85.Click, AddressOf OnInvoicesTileClick
        Tile86 = New Tile With {.Name = "Tile86", .Caption = "Pagamenti"}
        AddHandler Tile86.Click, AddressOf OnPaymentsTileClick
        Tile87 = New Tile With {.Name = "Tile87", .Caption = "Avvisi"}
        AddHandler Tile87.Click, AddressOf OnAlertTileClick
        Tile88 = New Tile With {.Name = "Tile88", .Caption = "Inventario"}
        AddHandler Tile88.Click, AddressOf OnInventoryTileClick
        Tile89 = New Tile With {.Name = "Tile89", .Caption = "Sito web"}
        AddHandler Tile89.Click, AddressOf OnWebsiteClick
        Tile90 = New Tile With {.Name = "Tile90", .Caption = "Assistenza"}
        AddHandler Tile90.Click, AddressOf OnSupportClick
        Tile91 = New Tile With {.Name = "Tile91", .Caption = "Aiuto"}
        AddHandler Tile91.Click, AddressOf OnHelpClick
        Tile92 = New Tile With {.Name = "Tile92", .Caption = "OpenFile"}
        AddHandler Tile92.Click, AddressOf OnOpenFileTileClick
        Tile93 = New Tile With {.Name = "Tile93", .Caption = "Licenza"}
        AddHandler Tile93.Click, AddressOf OnLicenseClick
        Tile94 = New Tile With {.Name = "Tile94", .Caption = "Calendario"}
        AddHandler Tile94.Click, AddressOf OnCalendarTileClick
        Tile95 = New Tile With {.Name = "Tile95", .Caption = "Primo"}
        AddHandler Tile95.Click, AddressOf OnFirstTileClick
        Tile96 = New Tile With {.Name = "Tile96", .Caption = "Secondo"}
        AddHandler Tile96.Click, AddressOf OnSecondTileClick
        Tile97 = New Tile With {.Name = "Tile97", .Caption = "Terzo"}
        AddHandler Tile97.Click, AddressOf OnThirdTileClick
        Tile98 = New Tile With {.Name = "Tile98", .Caption = "Quarto"}
        AddHandler Tile98.Click, AddressOf OnFourthTileClick
        Tile99 = New Tile With {.Name = "Tile99", .Caption = "TileContainer9", .ActivationTarget = TileContainer9}
        Tile100 = New Tile With {.Name = "Tile100", .Caption = "TileContainer10", .ActivationTarget = TileContainer10}
        Tile101 = New Tile With {.Name = "Tile101", .Caption = "TileContainer11", .ActivationTarget = TileContainer11}
        Tile35.Elements.Add(New DevExpress.XtraEditors.TileItemElement With {.Text = ResourceStringResolver.GetString(358627481)})
        TileContainer1.Items.AddRange(New BaseTile() {Tile69, Tile70, Tile71, Tile72, Tile73, Tile74, Tile75, Tile76, Tile77, Tile78, Tile79, Tile80, Tile81, Tile82, Tile83, Tile84, Tile85, Tile86, Tile87, Tile88, Tile89, Tile90, Tile91, Tile92, Tile93, Tile94, Tile95, Tile96, Tile97, Tile98, Tile99, Tile100, Tile101})
        Dim docTiles() As Tile = {Tile1, Tile2, Tile3, Tile4, Tile5, Tile6, Tile7, Tile8, Tile9, Tile10, Tile11, Tile12, Tile13, Tile14, Tile15, Tile16, Tile17, Tile18, Tile19, Tile20, Tile21, Tile22, Tile23, Tile24, Tile25, Tile26, Tile27, Tile28, Tile29, Tile30, Tile31, Tile32, Tile33, Tile34, Tile35, Tile36, Tile37, Tile38, Tile39, Tile40, Tile41, Tile42, Tile43, Tile44, Tile45, Tile46, Tile47, Tile48, Tile49, Tile50, Tile51, Tile52, Tile53, Tile54, Tile55, Tile56, Tile57, Tile58, Tile59, Tile60, Tile61, Tile62, Tile63, Tile64, Tile65, Tile66, Tile67, Tile68}
        Dim holders() As TileContainer = {TileContainer2, TileContainer4, TileContainer5, TileContainer6, TileContainer7, TileContainer8, TileContainer9, TileContainer10, TileContainer11}
        For i As Integer = 0 To docTiles.Length - 1
            holders(i Mod holders.Length).Items.Add(docTiles(i))
        Next
        _windowsUIView.ContentContainers.AddRange(New IContentContainer() {TileContainer1, TileContainer2, TileContainer3, TileContainer4, TileContainer5, TileContainer6, TileContainer7, TileContainer8, TileContainer9, TileContainer10, TileContainer11, TileContainer12, TileContainer13, TileContainer14, TileContainer15, TileContainer16, TileContainer17, TileContainer18, Page1, Page2, Page3, Page4, Page5, Page6, Page7, Page8, Page9})
        For Each c In _windowsUIView.ContentContainers.OfType(Of ContentContainer)()
            If c IsNot TileContainer1 Then c.Parent = TileContainer1
            If TypeOf c Is TileContainer Then
                c.Buttons.Add(New WindowsUIButton With {.Caption = "X"})
                If c Is TileContainer1 Then AddHandler c.ButtonClick, AddressOf OnExitButtonClick Else AddHandler c.ButtonClick, AddressOf OnExitClick
            End If
        Next
        _windowsUIView.Documents.AddRange(New BaseDocument() {Document1, Document2, Document3, Document4, Document5, Document6, Document7, Document8, Document9, Document10, Document11, Document12, Document13, Document14, Document15, Document16, Document17, Document18, Document19, Document20, Document21, Document22, Document23, Document24, Document25, Document26, Document27, Document28, Document29, Document30, Document31, Document32, Document33, Document34, Document35, Document36, Document37, Document38, Document39, Document40, Document41, Document42, Document43, Document44, Document45, Document46, Document47, Document48, Document49, Document50, Document51, Document52, Document53, Document54, Document55, Document56, Document57, Document58, Document59, Document60, Document61, Document62, Document63, Document64, Document65, Document66, Document67, Document68})
        _windowsUIView.Tiles.AddRange(New BaseTile() {Tile1, Tile2, Tile3, Tile4, Tile5, Tile6, Tile7, Tile8, Tile9, Tile10, Tile11, Tile12, Tile13, Tile14, Tile15, Tile16, Tile17, Tile18, Tile19, Tile20, Tile21, Tile22, Tile23, Tile24, Tile25, Tile26, Tile27, Tile28, Tile29, Tile30, Tile31, Tile32, Tile33, Tile34, Tile35, Tile36, Tile37, Tile38, Tile39, Tile40, Tile41, Tile42, Tile43, Tile44, Tile45, Tile46, Tile47, Tile48, Tile49, Tile50, Tile51, Tile52, Tile53, Tile54, Tile55, Tile56, Tile57, Tile58, Tile59, Tile60, Tile61, Tile62, Tile63, Tile64, Tile65, Tile66, Tile67, Tile68, Tile69, Tile70, Tile71, Tile72, Tile73, Tile74, Tile75, Tile76, Tile77, Tile78, Tile79, Tile80, Tile81, Tile82, Tile83, Tile84, Tile85, Tile86, Tile87, Tile88, Tile89, Tile90, Tile91, Tile92, Tile93, Tile94, Tile95, Tile96, Tile97, Tile98, Tile99, Tile100, Tile101})
        AddHandler _windowsUIView.QueryControl, AddressOf OnQueryDocumentControl
        AddHandler _windowsUIView.NavigatedTo, AddressOf OnDocumentNavigated
        AddHandler _windowsUIView.ControlReleasing, AddressOf OnControlReleasing
        AddHandler _windowsUIView.TileCheckedChanged, Sub(s, e) RefreshCheckedTiles(DirectCast(s, DevExpress.XtraEditors.TileControl))
        AddHandler _windowsUIView.ContentContainerActionCustomization, AddressOf OnContainerCustomizing
        AddHandler _navigationPanel.ButtonClick, AddressOf OnButtonClick
        AddHandler _alertControl2.ButtonClick, AddressOf OnAlertButtonClick2
        AddHandler _backgroundWorker1.DoWork, AddressOf BuildReportWork
        AddHandler _backgroundWorker1.RunWorkerCompleted, AddressOf OnReportWorkCompleted
        AddHandler _backgroundWorker2.DoWork, AddressOf CountExpiringLots
        AddHandler _backgroundWorker2.RunWorkerCompleted, AddressOf OnExpiringLotsCounted
        AddHandler _backgroundWorker3.DoWork, AddressOf CountUpcomingBirthdays
        AddHandler _backgroundWorker3.RunWorkerCompleted, AddressOf ShowCompletionAlert
        _documentManager.ContainerControl = Me
        _documentManager.View = _windowsUIView
        _documentManager.ViewCollection.Add(_windowsUIView)
        Controls.Add(_navigationPanel)
        KeyPreview = True
        ClientSize = New Size(1024, 700)
    End Sub

    Friend Function GetWindowsUIView() As WindowsUIView
        Return _windowsUIView
    End Function
    Friend Function GetPriceListArticlePage() As Page
        Return Page2
    End Function
    ''' <summary>
    ''' TileContainer1 is the root container: every other container gets it as Parent, only its X
    ''' button goes to OnExitButtonClick, and UpdateSubtitle writes its Subtitle.
    ''' </summary>
    Friend Function GetHomeContainer() As TileContainer
        Return TileContainer1
    End Function
    Friend Function GetTileContainer2() As TileContainer
        Return TileContainer2
    End Function
    Friend Function GetTileContainer3() As TileContainer
        Return TileContainer3
    End Function
    ''' <summary>
    ''' OnAlertButtonClick activates this container first, then the document returned by
    ''' GetContractsDocument.
    ''' </summary>
    Friend Function GetTileContainer4() As TileContainer
        Return TileContainer4
    End Function
    Friend Function GetTileContainer5() As TileContainer
        Return TileContainer5
    End Function
    Friend Function GetTileContainer6() As TileContainer
        Return TileContainer6
    End Function
    Friend Function GetTileContainer7() As TileContainer
        Return TileContainer7
    End Function
    Friend Function GetTileContainer8() As TileContainer
        Return TileContainer8
    End Function
    Friend Function GetInventoryPage() As Page
        Return Page1
    End Function
    Friend Function GetContractsDocument() As Document
        Return Document48
    End Function
    Friend Function GetOrdersDocument() As Document
        Return Document13
    End Function
    ''' <summary>
    ''' Returns Nothing while no schedule form has been set through SetScheduleForm.
    ''' </summary>
    Friend Function GetActiveView() As DevExpress.XtraScheduler.SchedulerViewBase
        Return GetScheduleForm()?.Scheduler.ActiveView
    End Function
    ''' <summary>
    ''' Tile35 is given exactly one element in InitializeComponent, and ReloadConfiguration reaches
    ''' it as Elements(0).
    ''' </summary>
    Friend Function GetMenuTileItem() As Tile
        Return Tile35
    End Function
    Friend Function GetNavigationPanel() As WindowsUIButtonPanel
        Return _navigationPanel
    End Function
    Friend Function GetScheduleForm() As ScheduleForm
        Return _scheduleForm
    End Function
    Friend Sub SetScheduleForm(value As ScheduleForm)
        _scheduleForm = value
    End Sub
    Friend Sub SetDashboard(value As DocumentIssueForm)
        _dashboard = value
    End Sub
    Friend Function GetExpiringLotsAlerter() As DevExpress.XtraBars.Alerter.AlertControl
        Return _alertControl1
    End Function
    Friend Function GetNotificationAlerter() As DevExpress.XtraBars.Alerter.AlertControl
        Return _alertControl2
    End Function
    ''' <summary>
    ''' DoWork runs BuildReportWork and completion goes to OnReportWorkCompleted, both wired in
    ''' InitializeComponent.
    ''' </summary>
    Friend Function GetReportWorker() As System.ComponentModel.BackgroundWorker
        Return _backgroundWorker1
    End Function
    ''' <summary>
    ''' Wired to CountExpiringLots and OnExpiringLotsCounted; OnFormLoad starts it only when it is
    ''' not already busy.
    ''' </summary>
    Friend Function GetExpiringLotsWorker() As System.ComponentModel.BackgroundWorker
        Return _backgroundWorker2
    End Function
    ''' <summary>
    ''' Wired to CountUpcomingBirthdays, with ShowCompletionAlert on completion.
    ''' </summary>
    Friend Function GetBirthdaysWorker() As System.ComponentModel.BackgroundWorker
        Return _backgroundWorker3
    End Function

    ' Shows the wait form, with the caption when one is given.
    Friend Sub ShowProgress(Optional caption As String = Nothing)
        ShowWaitForm()
        ' The caption is set only after the wait form is shown; with Nothing, SetWaitCaption is
        ' skipped.
        If caption IsNot Nothing Then SetWaitCaption(caption)
    End Sub

    ' Applies the stored display mode to the menu tile again, as the constructor does.
    Friend Sub ReloadConfiguration()
        ' Any other display mode leaves the element's text as it is.
        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.Alternative Then Tile35.Elements(0).Text = ResourceStringResolver.GetString(358615579)
    End Sub

    ' Gives the sales screen a fresh control; the old one is released after the caller's event has finished.
    Friend Sub ResetSalesPanel()
        BeginInvoke(Sub()
                        ' Control is cleared before reactivation so the view asks for a new
                        ' control for Document7, and the old one is disposed only once detached.
                        Dim old = Document7.Control
                        Document7.Control = Nothing
                        If _windowsUIView.ActiveDocument Is Document7 Then _windowsUIView.ActivateDocument(Document7)
                        old?.Dispose()
                    End Sub)
    End Sub
End Class
