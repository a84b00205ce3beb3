Partial Class ArticleManagementForm
    ''' <summary>
    ''' Second grid view, reached through GetSecondaryView. onActivate wraps the OrderLines reload
    ''' in BeginDataUpdate and EndDataUpdate on this view. RestoreGridLayouts reads its saved layout
    ''' under a registry key built from its Name, then clears any stored filter and find text.
    ''' </summary>
    Friend WithEvents vistaAnagrafiche As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Session for the article side. onActivate calls DropIdentityMap on it before the stock
    ''' collections reload, so objects cached on a previous visit are fetched again rather than
    ''' reused.
    ''' </summary>
    Friend WithEvents Session As DevExpress.Xpo.Session
    ''' <summary>
    ''' Session that owns the order lines. CreateOrderLine builds each new ordine in whatever
    ''' session this field holds at that moment and saves it there. onActivate drops this session's
    ''' identity map just before OrderLines reloads.
    ''' </summary>
    Friend WithEvents SecondarySession As DevExpress.Xpo.Session
    ''' <summary>
    ''' Filter lookup whose EditValue onActivate sets to Nothing on every activation. That
    ''' assignment runs before either Try block, so if this field is Nothing the exception leaves
    ''' onActivate and no collection is reloaded.
    ''' </summary>
    Friend WithEvents Lookup As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' View that drives reordering. ReorderSelectedRow and ReorderRows read its selected row
    ''' handles, cast each row to articolo and call MoveNext afterwards. onActivate locks it with
    ''' BeginDataUpdate while the stock collections reload and unlocks it in a Finally block.
    ''' </summary>
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' onActivate overwrites the Criteria of this collection on every activation and reloads it
    ''' before any other collection. The criteria are an And of four parts: the excluded codes, two
    ''' boolean property tests, and a kind other than COMBO_SCARICO_IMMEDIATO.
    ''' </summary>
    Friend WithEvents Records As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Declared WithEvents because OnGridPreviewKeyDown handles its PreviewKeyDown event. Pressing
    ''' Delete there calls ConfirmRemoveFocusedRow.
    ''' </summary>
    Friend WithEvents _mainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _search As DevExpress.XtraEditors.SearchControl
    ''' <summary>
    ''' Size lookup, reached through GetSizeLookUp. By the accessor naming its data collection is
    ''' XpoAgenti.
    ''' </summary>
    Friend WithEvents _repositoryLookup01 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Third collection that onActivate reloads, after Records and FilteredRecords. If either of
    ''' those reloads throws, the rest of the block is skipped and this one is not reloaded on that
    ''' activation.
    ''' </summary>
    Friend WithEvents XpoAgenti As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Color lookup, reached through GetColorLookUp, paired by the accessor naming with Records4.
    ''' </summary>
    Friend WithEvents _repositoryLookup02 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Fourth collection reloaded in onActivate, reached through GetColorCollection.
    ''' </summary>
    Friend WithEvents Records4 As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Size system lookup, reached through GetSizeSystemLookUp, paired by the accessor naming with
    ''' Records5.
    ''' </summary>
    Friend WithEvents _repositoryLookup03 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Fifth collection reloaded in onActivate. Only StockCollection and OrdersCollection come
    ''' after it in that block.
    ''' </summary>
    Friend WithEvents Records5 As DevExpress.Xpo.XPCollection
    Friend WithEvents _layout As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The five numbered buttons are told apart only by their accessors: 05 customizes the order
    ''' grid, 03 enters a quantity, 04 filters, 01 saves the order and 02 clears the order.
    ''' </summary>
    Friend WithEvents _button05 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button03 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button04 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button01 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _button02 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _secondaryGrid As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Not among the collections that onActivate reloads.
    ''' </summary>
    Friend WithEvents _secondaryRecords As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' onActivate reloads this collection second, right after Records, but sets no criteria on it.
    ''' </summary>
    Friend WithEvents FilteredRecords As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Root group reached through GetLayoutRootGroup. A separate RootGroup field is reached through
    ''' GetRootGroup, so the two accessors are not interchangeable.
    ''' </summary>
    Friend WithEvents _rootGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The numbered layout items map through their accessors: 01 supplier filter, 02 order grid, 03
    ''' search, 04 main grid, 07 filter, 08 enter quantity, 09 customize order grid, 05 clear order
    ''' and 06 save order. _group01 is the order group and _group02 is the article group.
    ''' </summary>
    Friend WithEvents _item01 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _group01 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _item02 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _group02 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _item03 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _item04 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _spacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _item07 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _item08 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _item09 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _splitter As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents _item05 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _item06 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' OrderLines is Private in the other part of the class, so this pair is the Friend route to
    ''' it. CreateOrderLine adds every new ordine to the collection held here at the time of the
    ''' call.
    ''' </summary>
    Friend Function GetOrderLines() As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.ordine)
        Return OrderLines
    End Function
    ''' <summary>
    ''' Like every setter here, it stores the value without checks, so Nothing is accepted until
    ''' code dereferences it. A replacement collection receives later CreateOrderLine additions and
    ''' the next onActivate reload. Lines already added stay in the old collection, and because the
    ''' field is WithEvents, Handles clauses move to the new instance.
    ''' </summary>
    Friend Sub SetOrderLines(ByVal value As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.ordine))
        OrderLines = value
    End Sub
    ''' <summary>
    ''' vistaAnagrafiche is exposed under the name SecondaryView.
    ''' </summary>
    Friend Function GetSecondaryView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return vistaAnagrafiche
    End Function
    ''' <summary>
    ''' RestoreGridLayouts builds the registry key from a fixed resource string followed by the
    ''' view's Name. A replacement view with a different Name therefore restores a different saved
    ''' layout.
    ''' </summary>
    Friend Sub SetSecondaryView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        vistaAnagrafiche = value
    End Sub
    ''' <summary>
    ''' onActivate drops the identity map of whichever session is held here when it runs.
    ''' </summary>
    Friend Function GetSession() As DevExpress.Xpo.Session
        Return Session
    End Function
    ''' <summary>
    ''' Replacing the session changes which identity map the next onActivate drops. This setter does
    ''' not move any XPCollection to the new session.
    ''' </summary>
    Friend Sub SetSession(ByVal value As DevExpress.Xpo.Session)
        Session = value
    End Sub
    Friend Function GetSecondarySession() As DevExpress.Xpo.Session
        Return SecondarySession
    End Function
    ''' <summary>
    ''' CreateOrderLine reads this field each time it builds an ordine, so lines created after this
    ''' call belong to the new session. Lines created earlier stay in the old one.
    ''' </summary>
    Friend Sub SetSecondarySession(ByVal value As DevExpress.Xpo.Session)
        SecondarySession = value
    End Sub
    ''' <summary>
    ''' Lookup is exposed as the supplier filter lookup, and onActivate clears its value on each
    ''' activation.
    ''' </summary>
    Friend Function GetSupplierFilterLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return Lookup
    End Function
    Friend Sub SetSupplierFilterLookUp(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        Lookup = value
    End Sub
    ''' <summary>
    ''' Exposes MainView, the view whose selection ReorderSelectedRow and ReorderRows act on.
    ''' </summary>
    Friend Function GetMainView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return MainView
    End Function
    ''' <summary>
    ''' Replacing the view changes which grid the reorder methods read selections from. It also
    ''' changes the registry key used when layouts are restored. With Nothing, the next onActivate
    ''' throws in BeginDataUpdate, reports it, and then throws again from EndDataUpdate in Finally,
    ''' so that exception leaves onActivate.
    ''' </summary>
    Friend Sub SetMainView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        MainView = value
    End Sub
    Friend Function GetRecords() As DevExpress.Xpo.XPCollection
        Return Records
    End Function
    ''' <summary>
    ''' Any Criteria set on a replacement collection is overwritten by the next onActivate, which
    ''' assigns its own combined criteria before reloading.
    ''' </summary>
    Friend Sub SetRecords(ByVal value As DevExpress.Xpo.XPCollection)
        Records = value
    End Sub
    ''' <summary>
    ''' The shown reorder code never reads the grid columns directly, so the column accessors here
    ''' and below only read or replace their fields.
    ''' </summary>
    Friend Function GetArticleSizeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column28
    End Function
    Friend Sub SetArticleSizeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column28 = value
    End Sub
    Friend Function GetSizeSystemColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column30
    End Function
    Friend Sub SetSizeSystemColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column30 = value
    End Sub
    Friend Function GetMainGrid() As DevExpress.XtraGrid.GridControl
        Return _mainGrid
    End Function
    ''' <summary>
    ''' Because _mainGrid is WithEvents, assigning a new grid detaches OnGridPreviewKeyDown from the
    ''' old grid and attaches it to the new one, so Delete handling follows the replacement.
    ''' </summary>
    Friend Sub SetMainGrid(ByVal value As DevExpress.XtraGrid.GridControl)
        _mainGrid = value
    End Sub
    Friend Function GetSearch() As DevExpress.XtraEditors.SearchControl
        Return _search
    End Function
    Friend Sub SetSearch(ByVal value As DevExpress.XtraEditors.SearchControl)
        _search = value
    End Sub
    ''' <summary>
    ''' FlyoutPanel and FlyoutPanelControl are separate fields, each with its own accessor pair.
    ''' Neither is used by the shown reorder code.
    ''' </summary>
    Friend Function GetFlyoutPanel() As DevExpress.Utils.FlyoutPanel
        Return FlyoutPanel
    End Function
    Friend Sub SetFlyoutPanel(ByVal value As DevExpress.Utils.FlyoutPanel)
        FlyoutPanel = value
    End Sub
    Friend Function GetColumn01() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column1
    End Function
    Friend Sub SetColumn01(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column1 = value
    End Sub
    Friend Function GetColumn02() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column2
    End Function
    Friend Sub SetColumn02(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column2 = value
    End Sub
    Friend Function GetColumn03() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column3
    End Function
    Friend Sub SetColumn03(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column3 = value
    End Sub
    Friend Function GetColumn04() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column4
    End Function
    Friend Sub SetColumn04(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column4 = value
    End Sub
    Friend Function GetColumn05() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column5
    End Function
    Friend Sub SetColumn05(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column5 = value
    End Sub
    Friend Function GetProducerColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column6
    End Function
    Friend Sub SetProducerColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column6 = value
    End Sub
    ''' <summary>
    ''' The producer lookup accessors hand out the ArticleLookUp field, so the accessor name and the
    ''' field name differ here.
    ''' </summary>
    Friend Function GetProducerLookUp() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return ArticleLookUp
    End Function
    Friend Sub SetProducerLookUp(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        ArticleLookUp = value
    End Sub
    ''' <summary>
    ''' OrdersCollection, exposed here as the producer collection, is the last collection reloaded
    ''' in onActivate's first block. A failure in any earlier reload there means it is not reloaded
    ''' on that activation.
    ''' </summary>
    Friend Function GetProducerCollection() As DevExpress.Xpo.XPCollection
        Return OrdersCollection
    End Function
    Friend Sub SetProducerCollection(ByVal value As DevExpress.Xpo.XPCollection)
        OrdersCollection = value
    End Sub
    Friend Function GetColumn07() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column7
    End Function
    Friend Sub SetColumn07(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column7 = value
    End Sub
    Friend Function GetColumn08() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column8
    End Function
    Friend Sub SetColumn08(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column8 = value
    End Sub
    Friend Function GetColumn09() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column9
    End Function
    Friend Sub SetColumn09(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column9 = value
    End Sub
    Friend Function GetColumn10() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column10
    End Function
    Friend Sub SetColumn10(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column10 = value
    End Sub
    Friend Function GetColumn11() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column11
    End Function
    Friend Sub SetColumn11(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column11 = value
    End Sub
    Friend Function GetColumn12() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column12
    End Function
    Friend Sub SetColumn12(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column12 = value
    End Sub
    Friend Function GetColorColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ColorColumn
    End Function
    Friend Sub SetColorColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        ColorColumn = value
    End Sub
    Friend Function GetColumn13() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column13
    End Function
    Friend Sub SetColumn13(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column13 = value
    End Sub
    Friend Function GetColumn14() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column14
    End Function
    Friend Sub SetColumn14(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column14 = value
    End Sub
    Friend Function GetColumn15() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column15
    End Function
    Friend Sub SetColumn15(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column15 = value
    End Sub
    Friend Function GetColumn16() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column16
    End Function
    Friend Sub SetColumn16(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column16 = value
    End Sub
    Friend Function GetColumn17() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column17
    End Function
    Friend Sub SetColumn17(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column17 = value
    End Sub
    Friend Function GetColumn18() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column18
    End Function
    Friend Sub SetColumn18(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column18 = value
    End Sub
    Friend Function GetColumn19() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column19
    End Function
    Friend Sub SetColumn19(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column19 = value
    End Sub
    Friend Function GetSizeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return SizeColumn
    End Function
    Friend Sub SetSizeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        SizeColumn = value
    End Sub
    Friend Function GetColumn20() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column20
    End Function
    Friend Sub SetColumn20(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column20 = value
    End Sub
    Friend Function GetSizeLookUp() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return _repositoryLookup01
    End Function
    Friend Sub SetSizeLookUp(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        _repositoryLookup01 = value
    End Sub
    Friend Function GetSizeCollection() As DevExpress.Xpo.XPCollection
        Return XpoAgenti
    End Function
    Friend Sub SetSizeCollection(ByVal value As DevExpress.Xpo.XPCollection)
        XpoAgenti = value
    End Sub
    Friend Function GetArticleColorColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column29
    End Function
    Friend Sub SetArticleColorColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column29 = value
    End Sub
    Friend Function GetColorLookUp() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return _repositoryLookup02
    End Function
    Friend Sub SetColorLookUp(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        _repositoryLookup02 = value
    End Sub
    Friend Function GetColorCollection() As DevExpress.Xpo.XPCollection
        Return Records4
    End Function
    Friend Sub SetColorCollection(ByVal value As DevExpress.Xpo.XPCollection)
        Records4 = value
    End Sub
    Friend Function GetSizeSystemLookUp() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return _repositoryLookup03
    End Function
    Friend Sub SetSizeSystemLookUp(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        _repositoryLookup03 = value
    End Sub
    Friend Function GetSizeSystemCollection() As DevExpress.Xpo.XPCollection
        Return Records5
    End Function
    Friend Sub SetSizeSystemCollection(ByVal value As DevExpress.Xpo.XPCollection)
        Records5 = value
    End Sub
    Friend Function GetArticleCupColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column33
    End Function
    Friend Sub SetArticleCupColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column33 = value
    End Sub
    ''' <summary>
    ''' The cup lookup accessors return SupplierLookUp, and the cup collection accessors below
    ''' return StockCollection. onActivate reloads StockCollection sixth, just before
    ''' OrdersCollection.
    ''' </summary>
    Friend Function GetCupLookUp() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return SupplierLookUp
    End Function
    Friend Sub SetCupLookUp(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        SupplierLookUp = value
    End Sub
    Friend Function GetCupCollection() As DevExpress.Xpo.XPCollection
        Return StockCollection
    End Function
    Friend Sub SetCupCollection(ByVal value As DevExpress.Xpo.XPCollection)
        StockCollection = value
    End Sub
    Friend Function GetArticleColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ArticleColumn
    End Function
    Friend Sub SetArticleColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        ArticleColumn = value
    End Sub
    ''' <summary>
    ''' Accessor and field names cross over here. The article gender column accessors return
    ''' TotalColumn, while the line total accessors further down return GenderColumn.
    ''' </summary>
    Friend Function GetArticleGenderColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return TotalColumn
    End Function
    Friend Sub SetArticleGenderColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        TotalColumn = value
    End Sub
    Friend Function GetGenderLookUp() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return ProviderLookUp
    End Function
    Friend Sub SetGenderLookUp(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        ProviderLookUp = value
    End Sub
    ''' <summary>
    ''' ItemsCollection, returned as the gender collection, is not among the collections onActivate
    ''' reloads.
    ''' </summary>
    Friend Function GetGenderCollection() As DevExpress.Xpo.XPCollection
        Return ItemsCollection
    End Function
    Friend Sub SetGenderCollection(ByVal value As DevExpress.Xpo.XPCollection)
        ItemsCollection = value
    End Sub
    Friend Function GetStockColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return StockColumn
    End Function
    Friend Sub SetStockColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        StockColumn = value
    End Sub
    ''' <summary>
    ''' _layout and LayoutControl are two different layout control fields, reached through GetLayout
    ''' and GetLayoutControl. Likewise, _rootGroup2 and RootGroup are two different groups.
    ''' </summary>
    Friend Function GetLayout() As DevExpress.XtraLayout.LayoutControl
        Return _layout
    End Function
    Friend Sub SetLayout(ByVal value As DevExpress.XtraLayout.LayoutControl)
        _layout = value
    End Sub
    Friend Function GetApplyButton() As DevExpress.XtraEditors.SimpleButton
        Return ApplyButton
    End Function
    Friend Sub SetApplyButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        ApplyButton = value
    End Sub
    Friend Function GetCustomizeOrderGridButton() As DevExpress.XtraEditors.SimpleButton
        Return _button05
    End Function
    Friend Sub SetCustomizeOrderGridButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _button05 = value
    End Sub
    Friend Function GetEnterQuantityButton() As DevExpress.XtraEditors.SimpleButton
        Return _button03
    End Function
    Friend Sub SetEnterQuantityButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _button03 = value
    End Sub
    Friend Function GetFilterButton() As DevExpress.XtraEditors.SimpleButton
        Return _button04
    End Function
    Friend Sub SetFilterButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _button04 = value
    End Sub
    Friend Function GetSaveOrderButton() As DevExpress.XtraEditors.SimpleButton
        Return _button01
    End Function
    Friend Sub SetSaveOrderButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _button01 = value
    End Sub
    Friend Function GetClearOrderButton() As DevExpress.XtraEditors.SimpleButton
        Return _button02
    End Function
    Friend Sub SetClearOrderButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _button02 = value
    End Sub
    ''' <summary>
    ''' _secondaryGrid and _secondaryRecords are separate from vistaAnagrafiche and OrderLines, and
    ''' the shown reorder code reads neither of them.
    ''' </summary>
    Friend Function GetSecondaryGrid() As DevExpress.XtraGrid.GridControl
        Return _secondaryGrid
    End Function
    Friend Sub SetSecondaryGrid(ByVal value As DevExpress.XtraGrid.GridControl)
        _secondaryGrid = value
    End Sub
    Friend Function GetSecondaryRecords() As DevExpress.Xpo.XPCollection
        Return _secondaryRecords
    End Function
    Friend Sub SetSecondaryRecords(ByVal value As DevExpress.Xpo.XPCollection)
        _secondaryRecords = value
    End Sub
    Friend Function GetColumn21() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column21
    End Function
    Friend Sub SetColumn21(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column21 = value
    End Sub
    Friend Function GetColumn22() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column22
    End Function
    Friend Sub SetColumn22(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column22 = value
    End Sub
    Friend Function GetColumn23() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column23
    End Function
    Friend Sub SetColumn23(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column23 = value
    End Sub
    Friend Function GetColumn24() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column24
    End Function
    Friend Sub SetColumn24(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column24 = value
    End Sub
    Friend Function GetColumn25() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column25
    End Function
    Friend Sub SetColumn25(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column25 = value
    End Sub
    Friend Function GetColumn26() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column26
    End Function
    Friend Sub SetColumn26(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column26 = value
    End Sub
    Friend Function GetOrderSizeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column31
    End Function
    Friend Sub SetOrderSizeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column31 = value
    End Sub
    Friend Function GetColumn32() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column32
    End Function
    Friend Sub SetColumn32(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column32 = value
    End Sub
    Friend Function GetColumn27() As DevExpress.XtraGrid.Columns.GridColumn
        Return _column27
    End Function
    Friend Sub SetColumn27(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _column27 = value
    End Sub
    ''' <summary>
    ''' SupplierColumn is returned as the order cup column, in line with SupplierLookUp being
    ''' returned as the cup lookup.
    ''' </summary>
    Friend Function GetOrderCupColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return SupplierColumn
    End Function
    Friend Sub SetOrderCupColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        SupplierColumn = value
    End Sub
    Friend Function GetCodeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return CodeColumn
    End Function
    Friend Sub SetCodeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        CodeColumn = value
    End Sub
    Friend Function GetDescriptionColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return DescriptionColumn
    End Function
    Friend Sub SetDescriptionColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        DescriptionColumn = value
    End Sub
    Friend Function GetQuantityColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return QuantityColumn
    End Function
    Friend Sub SetQuantityColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        QuantityColumn = value
    End Sub
    Friend Function GetPriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return PriceColumn
    End Function
    Friend Sub SetPriceColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        PriceColumn = value
    End Sub
    Friend Function GetVatColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return VatColumn
    End Function
    Friend Sub SetVatColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        VatColumn = value
    End Sub
    Friend Function GetCupColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return CupColumn
    End Function
    Friend Sub SetCupColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        CupColumn = value
    End Sub
    ''' <summary>
    ''' GenderColumn is returned as the line total column, the counterpart of TotalColumn being
    ''' returned as the article gender column.
    ''' </summary>
    Friend Function GetLineTotalColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return GenderColumn
    End Function
    Friend Sub SetLineTotalColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        GenderColumn = value
    End Sub
    Friend Function GetOrderedColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return OrderedColumn
    End Function
    Friend Sub SetOrderedColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        OrderedColumn = value
    End Sub
    ''' <summary>
    ''' FilteredRecords is returned as the supplier collection. onActivate reloads it second, right
    ''' after Records has its criteria set and reloads.
    ''' </summary>
    Friend Function GetSupplierCollection() As DevExpress.Xpo.XPCollection
        Return FilteredRecords
    End Function
    Friend Sub SetSupplierCollection(ByVal value As DevExpress.Xpo.XPCollection)
        FilteredRecords = value
    End Sub
    Friend Function GetLayoutRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _rootGroup2
    End Function
    Friend Sub SetLayoutRootGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _rootGroup2 = value
    End Sub
    Friend Function GetSupplierFilterItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item01
    End Function
    Friend Sub SetSupplierFilterItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item01 = value
    End Sub
    Friend Function GetOrderGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _group01
    End Function
    Friend Sub SetOrderGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _group01 = value
    End Sub
    Friend Function GetOrderGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item02
    End Function
    Friend Sub SetOrderGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item02 = value
    End Sub
    Friend Function GetArticleGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _group02
    End Function
    Friend Sub SetArticleGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _group02 = value
    End Sub
    Friend Function GetSearchItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item03
    End Function
    Friend Sub SetSearchItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item03 = value
    End Sub
    Friend Function GetMainGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item04
    End Function
    Friend Sub SetMainGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item04 = value
    End Sub
    Friend Function GetSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _spacer
    End Function
    Friend Sub SetSpacer(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _spacer = value
    End Sub
    Friend Function GetFilterItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item07
    End Function
    Friend Sub SetFilterItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item07 = value
    End Sub
    Friend Function GetEnterQuantityItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item08
    End Function
    Friend Sub SetEnterQuantityItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item08 = value
    End Sub
    Friend Function GetCustomizeOrderGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item09
    End Function
    Friend Sub SetCustomizeOrderGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item09 = value
    End Sub
    Friend Function GetApplyItem() As DevExpress.XtraLayout.LayoutControlItem
        Return ApplyItem
    End Function
    Friend Sub SetApplyItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        ApplyItem = value
    End Sub
    Friend Function GetSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return SpacerItem
    End Function
    Friend Sub SetSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        SpacerItem = value
    End Sub
    Friend Function GetSplitter() As DevExpress.XtraLayout.SplitterItem
        Return _splitter
    End Function
    Friend Sub SetSplitter(ByVal value As DevExpress.XtraLayout.SplitterItem)
        _splitter = value
    End Sub
    Friend Function GetClearOrderItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item05
    End Function
    Friend Sub SetClearOrderItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item05 = value
    End Sub
    Friend Function GetSaveOrderItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _item06
    End Function
    Friend Sub SetSaveOrderItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _item06 = value
    End Sub
    Friend Function GetBarManager() As DevExpress.XtraBars.BarManager
        Return BarManager
    End Function
    Friend Sub SetBarManager(ByVal value As DevExpress.XtraBars.BarManager)
        BarManager = value
    End Sub
    Friend Function GetToolBar() As DevExpress.XtraBars.Bar
        Return ToolBar
    End Function
    Friend Sub SetToolBar(ByVal value As DevExpress.XtraBars.Bar)
        ToolBar = value
    End Sub
    ''' <summary>
    ''' ReorderButtonItem is declared WithEvents, so a replacement set through this pair takes over
    ''' any Handles clauses bound to the field.
    ''' </summary>
    Friend Function GetReorderButtonItem() As DevExpress.XtraBars.BarButtonItem
        Return ReorderButtonItem
    End Function
    Friend Sub SetReorderButtonItem(ByVal value As DevExpress.XtraBars.BarButtonItem)
        ReorderButtonItem = value
    End Sub
    Friend Function GetTopDock() As DevExpress.XtraBars.BarDockControl
        Return TopDock
    End Function
    Friend Sub SetTopDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        TopDock = value
    End Sub
    Friend Function GetLeftDock() As DevExpress.XtraBars.BarDockControl
        Return LeftDock
    End Function
    Friend Sub SetLeftDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        LeftDock = value
    End Sub
    Friend Function GetRightDock() As DevExpress.XtraBars.BarDockControl
        Return RightDock
    End Function
    Friend Sub SetRightDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        RightDock = value
    End Sub
    Friend Function GetBottomDock() As DevExpress.XtraBars.BarDockControl
        Return BottomDock
    End Function
    Friend Sub SetBottomDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        BottomDock = value
    End Sub
    Friend Function GetFlyoutPanelControl() As DevExpress.Utils.FlyoutPanelControl
        Return FlyoutPanelControl
    End Function
    Friend Sub SetFlyoutPanelControl(ByVal value As DevExpress.Utils.FlyoutPanelControl)
        FlyoutPanelControl = value
    End Sub
    Friend Function GetLayoutControl() As DevExpress.XtraLayout.LayoutControl
        Return LayoutControl
    End Function
    Friend Sub SetLayoutControl(ByVal value As DevExpress.XtraLayout.LayoutControl)
        LayoutControl = value
    End Sub
    Friend Function GetConfirmButton() As DevExpress.XtraEditors.SimpleButton
        Return ConfirmButton
    End Function
    Friend Sub SetConfirmButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        ConfirmButton = value
    End Sub
    Friend Function GetCancelButton() As DevExpress.XtraEditors.SimpleButton
        Return CancelButton
    End Function
    Friend Sub SetCancelButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        CancelButton = value
    End Sub
    Friend Function GetRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return RootGroup
    End Function
    Friend Sub SetRootGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        RootGroup = value
    End Sub
    ''' <summary>
    ''' The cancel item accessors return ButtonItem, and the confirm item accessors below return
    ''' ReorderItem.
    ''' </summary>
    Friend Function GetCancelItem() As DevExpress.XtraLayout.LayoutControlItem
        Return ButtonItem
    End Function
    Friend Sub SetCancelItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        ButtonItem = value
    End Sub
    Friend Function GetConfirmItem() As DevExpress.XtraLayout.LayoutControlItem
        Return ReorderItem
    End Function
    Friend Sub SetConfirmItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        ReorderItem = value
    End Sub
End Class
