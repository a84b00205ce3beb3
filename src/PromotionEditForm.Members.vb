Partial Class PromotionEditForm
    ''' <summary>
    ''' Every field here is declared WithEvents. Assigning one, through its setter or directly,
    ''' removes the Handles-clause handlers from the old object and attaches them to the new one.
    ''' Assigning Nothing leaves them detached.
    ''' </summary>
    Friend WithEvents _records As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Collection behind the order grid's promotion articles. AddArticlesWithPricing adds each
    ''' accepted row to it, and both delete handlers reload it after their commit.
    ''' </summary>
    Friend WithEvents _itemSources As DevExpress.Xpo.XPCollection
    Friend WithEvents _mainTabs As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents _actionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Its Click runs PrintPromotion. GetPrintButton returns this field.
    ''' </summary>
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' RecalculateOnCellChange compares this column's Name with the focused column, reached through
    ''' GetPriceColumn. When they match, the discount is recomputed from the entered price.
    ''' </summary>
    Friend WithEvents _columnOwner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnStatus As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Its CellValueChanged event drives RecalculateOnCellChange. DeleteSelectedPromotionArticles
    ''' reads its selection, and SaveGridLayoutOnHide writes its layout to the registry.
    ''' </summary>
    Friend WithEvents _orderGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Leaving this editor runs FillEmptyTextFromFirst. That fills an empty end-date editor from
    ''' this text and leaves an end date already entered unchanged.
    ''' </summary>
    Friend WithEvents _titleEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Returned by GetZeroStockCheck. PrintPromotion passes its Checked value to
    ''' PromotionPrinter.PrintPromotion as the second argument.
    ''' </summary>
    Friend WithEvents _activeCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' SetControlsEnabled enables or disables this editor together with the percent option, the
    ''' flag check, the active check box and the weight editor.
    ''' </summary>
    Friend WithEvents _levelSpinEdit As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Enabled and disabled together with the level editor by SetControlsEnabled.
    ''' </summary>
    Friend WithEvents _weightSpinEdit As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Its Click runs DeleteSelectedPromotionArticles. GetDeleteButton returns it.
    ''' </summary>
    Friend WithEvents _resetButton2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Its Click runs AddArticlesWithPricing. GetAddArticlesButton returns it.
    ''' </summary>
    Friend WithEvents _saveButton2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Changing this check reruns SetSubTypeFromSelection, but that method never reads its state.
    ''' The sub-type then depends only on the percent option and the flag check.
    ''' </summary>
    Friend WithEvents _approvedCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Returned by GetPercentOption. When Checked it sets subTipo to 0 and takes precedence over
    ''' the flag check, and the grid group stays hidden.
    ''' </summary>
    Friend WithEvents _archivedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _choiceRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents _searchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _orderGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _columnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _noteEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents _columnCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnModified As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _valueRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' RecalculateOnCellChange matches this column's Name, through GetAmountColumn. When it is
    ''' focused, prezzoIvato is recomputed from sconto and rounded to 2 places away from zero.
    ''' </summary>
    Friend WithEvents _columnNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _discountSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _taxSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _typeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _amountSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _statusSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents _customerLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Returned by GetCustomerTypes.
    ''' </summary>
    Friend WithEvents _lines As DevExpress.Xpo.XPCollection
    Friend WithEvents _quantitySpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _referenceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _resetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _favoritesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _topSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _detailsTab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _postalGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _notesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _countryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _extrasGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _faxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _choiceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _searchGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _regionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _cityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _bottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _footerSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _extraGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _warningItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _infoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _contactItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _searchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _emailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _addressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _phoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _activeFlagItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _cancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _validator As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    ''' <summary>
    ''' Created as a new Session when the form is constructed. Only a getter is declared for it, so
    ''' GetSession returns that instance unless the field itself is reassigned.
    ''' </summary>
    Friend WithEvents _session As New DevExpress.Xpo.Session
    ''' <summary>
    ''' This item and the three fields after it are created when the form is constructed and are
    ''' exposed only through getters.
    ''' </summary>
    Friend WithEvents _closingItem As New DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _activeItem2 As New DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _detailsGroup2 As New DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _barManager As New DevExpress.XtraBars.BarManager

    ''' <summary>
    ''' Each getter and setter below only returns or assigns one field, with no checks. Many of
    ''' their names differ from the field they reach, so the return line is the one to read.
    ''' </summary>
    Friend Function GetRecords() As DevExpress.Xpo.XPCollection
        Return _records
    End Function
    Friend Sub SetRecords(ByVal value As DevExpress.Xpo.XPCollection)
        _records = value
    End Sub
    ''' <summary>
    ''' AddArticlesWithPricing adds rows through this getter, and both delete handlers call Reload
    ''' through it.
    ''' </summary>
    Friend Function GetItemSources() As DevExpress.Xpo.XPCollection
        Return _itemSources
    End Function
    ''' <summary>
    ''' Only the field changes. Any grid bound to the previous collection stays bound to it, while
    ''' later adds and reloads go to the new one.
    ''' </summary>
    Friend Sub SetItemSources(ByVal value As DevExpress.Xpo.XPCollection)
        _itemSources = value
    End Sub
    ''' <summary>
    ''' Collection of prize-goods rows. AddArticlesWithoutPricing adds to it and
    ''' RemoveSelectedPromotionRows reloads it after committing.
    ''' </summary>
    Friend Function GetPromotionList() As DevExpress.Xpo.XPCollection
        Return PromotionList
    End Function
    Friend Sub SetPromotionList(ByVal value As DevExpress.Xpo.XPCollection)
        PromotionList = value
    End Sub
    Friend Function GetMainTabs() As DevExpress.XtraLayout.TabbedControlGroup
        Return _mainTabs
    End Function
    Friend Sub SetMainTabs(ByVal value As DevExpress.XtraLayout.TabbedControlGroup)
        _mainTabs = value
    End Sub
    Friend Function GetActionsGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _actionsGroup
    End Function
    Friend Sub SetActionsGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _actionsGroup = value
    End Sub
    ''' <summary>
    ''' SetSubTypeFromSelection hides this group first and shows it again only when neither the
    ''' percent option nor the flag check is set, which is sub-type 2.
    ''' </summary>
    Friend Function GetGridGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return GridGroup
    End Function
    Friend Sub SetGridGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        GridGroup = value
    End Sub
    Friend Function GetPrintButton() As DevExpress.XtraEditors.SimpleButton
        Return _cancelButton
    End Function
    ''' <summary>
    ''' Because the field is WithEvents, a new button passed here takes over the PrintPromotion
    ''' handler from the old one.
    ''' </summary>
    Friend Sub SetPrintButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _cancelButton = value
    End Sub
    ''' <summary>
    ''' Returns _columnOwner, the column whose focus makes a cell edit recompute the discount
    ''' percentage.
    ''' </summary>
    Friend Function GetPriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnOwner
    End Function
    Friend Sub SetPriceColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnOwner = value
    End Sub
    Friend Function GetColumnTotal() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnTotal
    End Function
    Friend Sub SetColumnTotal(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnTotal = value
    End Sub
    Friend Function GetColumnStatus() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnStatus
    End Function
    Friend Sub SetColumnStatus(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnStatus = value
    End Sub
    Friend Function GetEndDateColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return EndDateColumn
    End Function
    Friend Sub SetEndDateColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        EndDateColumn = value
    End Sub
    Friend Function GetTypeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return TypeColumn
    End Function
    Friend Sub SetTypeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        TypeColumn = value
    End Sub
    ''' <summary>
    ''' Every order-grid handler reads the view through this getter on each call, so a view set
    ''' later is used from the next event onward.
    ''' </summary>
    Friend Function GetOrderGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _orderGridView
    End Function
    ''' <summary>
    ''' RecalculateOnCellChange passes back the view it already holds. Reassigning the same object
    ''' removes and re-adds its CellValueChanged handler, so one subscription remains. The
    ''' HideCustomizationForm handler is attached with AddHandler, so a different view passed here
    ''' would not carry it along.
    ''' </summary>
    Friend Sub SetOrderGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _orderGridView = value
    End Sub
    ''' <summary>
    ''' FillEmptyTextFromFirst reads this editor's text and exits when it is empty or whitespace.
    ''' </summary>
    Friend Function GetTitleEdit() As DevExpress.XtraEditors.TextEdit
        Return _titleEdit
    End Function
    Friend Sub SetTitleEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _titleEdit = value
    End Sub
    ''' <summary>
    ''' Filled from the title text, truncated with the default label count, only while its own text
    ''' is empty or whitespace.
    ''' </summary>
    Friend Function GetEndDateEdit() As DevExpress.XtraEditors.DateEdit
        Return _endDateEdit
    End Function
    Friend Sub SetEndDateEdit(ByVal value As DevExpress.XtraEditors.DateEdit)
        _endDateEdit = value
    End Sub
    ''' <summary>
    ''' Returns _activeCheck, whose Checked state is passed into printing.
    ''' </summary>
    Friend Function GetZeroStockCheck() As DevExpress.XtraEditors.CheckEdit
        Return _activeCheck
    End Function
    Friend Sub SetZeroStockCheck(ByVal value As DevExpress.XtraEditors.CheckEdit)
        _activeCheck = value
    End Sub
    ''' <summary>
    ''' When checked without the percent option, SetSubTypeFromSelection sets subTipo to 1. Its
    ''' CheckedChanged is one of that method's three triggers.
    ''' </summary>
    Friend Function GetFlagCheck() As DevExpress.XtraEditors.CheckEdit
        Return _flagCheck
    End Function
    Friend Sub SetFlagCheck(ByVal value As DevExpress.XtraEditors.CheckEdit)
        _flagCheck = value
    End Sub
    Friend Function GetLevelSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _levelSpinEdit
    End Function
    Friend Sub SetLevelSpinEdit(ByVal value As DevExpress.XtraEditors.SpinEdit)
        _levelSpinEdit = value
    End Sub
    Friend Function GetWeightSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _weightSpinEdit
    End Function
    Friend Sub SetWeightSpinEdit(ByVal value As DevExpress.XtraEditors.SpinEdit)
        _weightSpinEdit = value
    End Sub
    Friend Function GetStartDateEdit() As DevExpress.XtraEditors.DateEdit
        Return _startDateEdit
    End Function
    Friend Sub SetStartDateEdit(ByVal value As DevExpress.XtraEditors.DateEdit)
        _startDateEdit = value
    End Sub
    Friend Function GetLayoutControl() As DevExpress.XtraDataLayout.DataLayoutControl
        Return _layoutControl
    End Function
    Friend Sub SetLayoutControl(ByVal value As DevExpress.XtraDataLayout.DataLayoutControl)
        _layoutControl = value
    End Sub
    ''' <summary>
    ''' Returns _resetButton2, whose Click deletes the selected order-grid rows after a Yes
    ''' confirmation and commits.
    ''' </summary>
    Friend Function GetDeleteButton() As DevExpress.XtraEditors.SimpleButton
        Return _resetButton2
    End Function
    Friend Sub SetDeleteButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _resetButton2 = value
    End Sub
    ''' <summary>
    ''' Returns _saveButton2, whose Click opens article selection and adds priced promotion rows.
    ''' </summary>
    Friend Function GetAddArticlesButton() As DevExpress.XtraEditors.SimpleButton
        Return _saveButton2
    End Function
    Friend Sub SetAddArticlesButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _saveButton2 = value
    End Sub
    ''' <summary>
    ''' Returns CloseButton, whose Click runs AddArticlesWithoutPricing. That adds prize-goods rows
    ''' with no match-level check and no pricing.
    ''' </summary>
    Friend Function GetAddPrizeArticlesButton() As DevExpress.XtraEditors.SimpleButton
        Return CloseButton
    End Function
    Friend Sub SetAddPrizeArticlesButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        CloseButton = value
    End Sub
    Friend Function GetPromotionGrid() As DevExpress.XtraGrid.GridControl
        Return PromotionGrid
    End Function
    Friend Sub SetPromotionGrid(ByVal value As DevExpress.XtraGrid.GridControl)
        PromotionGrid = value
    End Sub
    ''' <summary>
    ''' Returns PromotionGridView. RemoveSelectedPromotionRows reads its selected rows from last to
    ''' first and deletes each one.
    ''' </summary>
    Friend Function GetPrizeGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return PromotionGridView
    End Function
    Friend Sub SetPrizeGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        PromotionGridView = value
    End Sub
    Friend Function GetNameColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return NameColumn
    End Function
    Friend Sub SetNameColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        NameColumn = value
    End Sub
    Friend Function GetCodeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return CodeColumn
    End Function
    Friend Sub SetCodeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        CodeColumn = value
    End Sub
    ''' <summary>
    ''' One of the five controls SetControlsEnabled switches together.
    ''' </summary>
    Friend Function GetActiveCheckBox() As DevExpress.XtraEditors.CheckEdit
        Return ActiveCheckBox
    End Function
    Friend Sub SetActiveCheckBox(ByVal value As DevExpress.XtraEditors.CheckEdit)
        ActiveCheckBox = value
    End Sub
    ''' <summary>
    ''' Returns _approvedCheck. Its CheckedChanged reruns the sub-type choice, though its own state
    ''' is not read there.
    ''' </summary>
    Friend Function GetGiftOption() As DevExpress.XtraEditors.CheckEdit
        Return _approvedCheck
    End Function
    Friend Sub SetGiftOption(ByVal value As DevExpress.XtraEditors.CheckEdit)
        _approvedCheck = value
    End Sub
    ''' <summary>
    ''' Returns _archivedCheck, the check that forces subTipo 0 when set.
    ''' </summary>
    Friend Function GetPercentOption() As DevExpress.XtraEditors.CheckEdit
        Return _archivedCheck
    End Function
    Friend Sub SetPercentOption(ByVal value As DevExpress.XtraEditors.CheckEdit)
        _archivedCheck = value
    End Sub
    Friend Function GetModeRadioGroup() As DevExpress.XtraEditors.RadioGroup
        Return _choiceRadio
    End Function
    Friend Sub SetModeRadioGroup(ByVal value As DevExpress.XtraEditors.RadioGroup)
        _choiceRadio = value
    End Sub
    ''' <summary>
    ''' Returns ResetButton. Its Click opens grid customization and hooks the layout save to the
    ''' customization form closing.
    ''' </summary>
    Friend Function GetCustomizeGridButton() As DevExpress.XtraEditors.SimpleButton
        Return ResetButton
    End Function
    Friend Sub SetCustomizeGridButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        ResetButton = value
    End Sub
    Friend Function GetCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return _searchEdit
    End Function
    Friend Sub SetCodeEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _searchEdit = value
    End Sub
    Friend Function GetOrderGrid() As DevExpress.XtraGrid.GridControl
        Return _orderGrid
    End Function
    Friend Sub SetOrderGrid(ByVal value As DevExpress.XtraGrid.GridControl)
        _orderGrid = value
    End Sub
    Friend Function GetColumnCode() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnCode
    End Function
    Friend Sub SetColumnCode(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnCode = value
    End Sub
    Friend Function GetColumnName() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnName
    End Function
    Friend Sub SetColumnName(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnName = value
    End Sub
    Friend Function GetColumnDate() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnDate
    End Function
    Friend Sub SetColumnDate(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnDate = value
    End Sub
    Friend Function GetNoteEditor() As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Return _noteEditor
    End Function
    Friend Sub SetNoteEditor(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
        _noteEditor = value
    End Sub
    Friend Function GetColumnCreated() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnCreated
    End Function
    Friend Sub SetColumnCreated(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnCreated = value
    End Sub
    ''' <summary>
    ''' Returns _columnModified, which is neither of the two columns RecalculateOnCellChange
    ''' compares against.
    ''' </summary>
    Friend Function GetDiscountColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnModified
    End Function
    Friend Sub SetDiscountColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnModified = value
    End Sub
    Friend Function GetValueRepository() As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Return _valueRepository
    End Function
    Friend Sub SetValueRepository(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
        _valueRepository = value
    End Sub
    ''' <summary>
    ''' Returns _columnNotes, the column whose focus makes a cell edit recompute the price from the
    ''' discount.
    ''' </summary>
    Friend Function GetAmountColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnNotes
    End Function
    Friend Sub SetAmountColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnNotes = value
    End Sub
    Friend Function GetQuantityColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _columnKey
    End Function
    Friend Sub SetQuantityColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _columnKey = value
    End Sub
    Friend Function GetStartDateColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return StartDateColumn
    End Function
    Friend Sub SetStartDateColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        StartDateColumn = value
    End Sub
    Friend Function GetValueColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ValueColumn
    End Function
    Friend Sub SetValueColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        ValueColumn = value
    End Sub
    Friend Function GetStatusColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return StatusColumn
    End Function
    Friend Sub SetStatusColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        StatusColumn = value
    End Sub
    ''' <summary>
    ''' Returns SaveButton, whose Click deletes the selected prize-goods rows after a Yes
    ''' confirmation, commits, and reloads both collections.
    ''' </summary>
    Friend Function GetRemovePrizeArticlesButton() As DevExpress.XtraEditors.SimpleButton
        Return SaveButton
    End Function
    Friend Sub SetRemovePrizeArticlesButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        SaveButton = value
    End Sub
    Friend Function GetDiscountSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _discountSpinEdit
    End Function
    Friend Sub SetDiscountSpinEdit(ByVal value As DevExpress.XtraEditors.SpinEdit)
        _discountSpinEdit = value
    End Sub
    Friend Function GetTaxSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _taxSpinEdit
    End Function
    Friend Sub SetTaxSpinEdit(ByVal value As DevExpress.XtraEditors.SpinEdit)
        _taxSpinEdit = value
    End Sub
    Friend Function GetTypeCombo() As DevExpress.XtraEditors.ComboBoxEdit
        Return _typeCombo
    End Function
    Friend Sub SetTypeCombo(ByVal value As DevExpress.XtraEditors.ComboBoxEdit)
        _typeCombo = value
    End Sub
    Friend Function GetAmountSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _amountSpinEdit
    End Function
    Friend Sub SetAmountSpinEdit(ByVal value As DevExpress.XtraEditors.SpinEdit)
        _amountSpinEdit = value
    End Sub
    Friend Function GetStatusSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _statusSwitch
    End Function
    Friend Sub SetStatusSwitch(ByVal value As DevExpress.XtraEditors.ToggleSwitch)
        _statusSwitch = value
    End Sub
    Friend Function GetCustomerTypeLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _customerLookUp
    End Function
    Friend Sub SetCustomerTypeLookUp(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _customerLookUp = value
    End Sub
    ''' <summary>
    ''' Returns _lines, declared WithEvents like the other collections.
    ''' </summary>
    Friend Function GetCustomerTypes() As DevExpress.Xpo.XPCollection
        Return _lines
    End Function
    Friend Sub SetCustomerTypes(ByVal value As DevExpress.Xpo.XPCollection)
        _lines = value
    End Sub
    Friend Function GetQuantitySpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _quantitySpinEdit
    End Function
    Friend Sub SetQuantitySpinEdit(ByVal value As DevExpress.XtraEditors.SpinEdit)
        _quantitySpinEdit = value
    End Sub
    Friend Function GetRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _rootGroup
    End Function
    Friend Sub SetRootGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _rootGroup = value
    End Sub
    Friend Function GetAddArticlesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _referenceItem
    End Function
    Friend Sub SetAddArticlesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _referenceItem = value
    End Sub
    ''' <summary>
    ''' Returns _noteItem.
    ''' </summary>
    Friend Function GetOrderGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _noteItem
    End Function
    Friend Sub SetOrderGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _noteItem = value
    End Sub
    Friend Function GetCustomizeGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _resetItem
    End Function
    Friend Sub SetCustomizeGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _resetItem = value
    End Sub
    Friend Function GetDeleteItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _favoritesItem
    End Function
    Friend Sub SetDeleteItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _favoritesItem = value
    End Sub
    Friend Function GetTopSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _topSpacer
    End Function
    Friend Sub SetTopSpacer(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _topSpacer = value
    End Sub
    ''' <summary>
    ''' Only a setter is declared for this group.
    ''' </summary>
    Friend Sub SetDetailsTab(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _detailsTab = value
    End Sub
    Friend Function GetPostalGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _postalGroup
    End Function
    Friend Sub SetPostalGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _postalGroup = value
    End Sub
    Friend Function GetNotesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _notesItem
    End Function
    Friend Sub SetNotesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _notesItem = value
    End Sub
    Friend Function GetCountryItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _countryItem
    End Function
    Friend Sub SetCountryItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _countryItem = value
    End Sub
    Friend Function GetExtrasGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _extrasGroup
    End Function
    Friend Sub SetExtrasGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _extrasGroup = value
    End Sub
    Friend Function GetAmountItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _faxItem
    End Function
    Friend Sub SetAmountItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _faxItem = value
    End Sub
    Friend Function GetChoiceItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _choiceItem
    End Function
    Friend Sub SetChoiceItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _choiceItem = value
    End Sub
    ''' <summary>
    ''' Returns _rootItem.
    ''' </summary>
    Friend Function GetQuantityItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _rootItem
    End Function
    Friend Sub SetQuantityItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _rootItem = value
    End Sub
    Friend Function GetSearchGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _searchGroup
    End Function
    Friend Sub SetSearchGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _searchGroup = value
    End Sub
    Friend Function GetCustomerTypeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _regionItem
    End Function
    Friend Sub SetCustomerTypeItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _regionItem = value
    End Sub
    Friend Function GetStatusSwitchItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _cityItem
    End Function
    Friend Sub SetStatusSwitchItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _cityItem = value
    End Sub
    Friend Function GetBottomSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _bottomSpacer
    End Function
    Friend Sub SetBottomSpacer(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _bottomSpacer = value
    End Sub
    Friend Function GetOptionsGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _optionsGroup
    End Function
    Friend Sub SetOptionsGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _optionsGroup = value
    End Sub
    ''' <summary>
    ''' Only a setter is declared for this item.
    ''' </summary>
    Friend Sub SetHeaderItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        HeaderItem = value
    End Sub
    Friend Function GetMainGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return MainGroup
    End Function
    Friend Sub SetMainGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        MainGroup = value
    End Sub
    Friend Function GetMinValueItem() As DevExpress.XtraLayout.LayoutControlItem
        Return MinValueItem
    End Function
    Friend Sub SetMinValueItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        MinValueItem = value
    End Sub
    Friend Function GetMaxValueItem() As DevExpress.XtraLayout.LayoutControlItem
        Return MaxValueItem
    End Function
    Friend Sub SetMaxValueItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        MaxValueItem = value
    End Sub
    Friend Function GetTypeSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return TypeSpacerItem
    End Function
    Friend Sub SetTypeSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        TypeSpacerItem = value
    End Sub
    Friend Function GetFooterSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _footerSpacer
    End Function
    Friend Sub SetFooterSpacer(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _footerSpacer = value
    End Sub
    Friend Function GetExtraGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _extraGroup
    End Function
    Friend Sub SetExtraGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _extraGroup = value
    End Sub
    Friend Function GetWarningItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _warningItem
    End Function
    Friend Sub SetWarningItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _warningItem = value
    End Sub
    Friend Function GetInfoItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _infoItem
    End Function
    Friend Sub SetInfoItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _infoItem = value
    End Sub
    Friend Function GetButtonSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return ButtonSpacerItem
    End Function
    Friend Sub SetButtonSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        ButtonSpacerItem = value
    End Sub
    Friend Function GetZeroStockItem() As DevExpress.XtraLayout.LayoutControlItem
        Return ActiveItem
    End Function
    Friend Sub SetZeroStockItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        ActiveItem = value
    End Sub
    Friend Function GetDetailsGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return DetailsGroup
    End Function
    Friend Sub SetDetailsGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        DetailsGroup = value
    End Sub
    Friend Function GetTitleItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _contactItem
    End Function
    Friend Sub SetTitleItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _contactItem = value
    End Sub
    Friend Function GetCodeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _searchItem
    End Function
    Friend Sub SetCodeItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _searchItem = value
    End Sub
    Friend Function GetTypeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _emailItem
    End Function
    Friend Sub SetTypeItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _emailItem = value
    End Sub
    Friend Function GetStartDateItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _addressItem
    End Function
    Friend Sub SetStartDateItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _addressItem = value
    End Sub
    Friend Function GetEndDateItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _phoneItem
    End Function
    Friend Sub SetEndDateItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _phoneItem = value
    End Sub
    Friend Function GetScopeGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return ScopeGroup
    End Function
    Friend Sub SetScopeGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        ScopeGroup = value
    End Sub
    ''' <summary>
    ''' Only a setter is declared for this item.
    ''' </summary>
    Friend Sub SetActiveFlagItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _activeFlagItem = value
    End Sub
    Friend Function GetPrintItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _cancelItem
    End Function
    Friend Sub SetPrintItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _cancelItem = value
    End Sub
    Friend Function GetScopeSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return ScopeSpacerItem
    End Function
    Friend Sub SetScopeSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        ScopeSpacerItem = value
    End Sub
    Friend Function GetGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return GridItem
    End Function
    Friend Sub SetGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        GridItem = value
    End Sub
    Friend Function GetAddPrizeArticlesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return FirstOptionItem
    End Function
    Friend Sub SetAddPrizeArticlesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        FirstOptionItem = value
    End Sub
    Friend Function GetRemovePrizeArticlesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return SecondOptionItem
    End Function
    Friend Sub SetRemovePrizeArticlesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        SecondOptionItem = value
    End Sub
    Friend Function GetOptionSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return OptionSpacerItem
    End Function
    Friend Sub SetOptionSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        OptionSpacerItem = value
    End Sub
    Friend Function GetGridSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return GridSpacerItem
    End Function
    Friend Sub SetGridSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        GridSpacerItem = value
    End Sub
    Friend Function GetValidator() As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
        Return _validator
    End Function
    Friend Sub SetValidator(ByVal value As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider)
        _validator = value
    End Sub
    Friend Function GetMinSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return MinSpacerItem
    End Function
    Friend Sub SetMinSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        MinSpacerItem = value
    End Sub
    Friend Function GetTypeSelectItem() As DevExpress.XtraLayout.LayoutControlItem
        Return TypeSelectItem
    End Function
    Friend Sub SetTypeSelectItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        TypeSelectItem = value
    End Sub
    ''' <summary>
    ''' Returns the Session created with the form. This is a separate field from the DataSession
    ''' property the handlers commit through.
    ''' </summary>
    Friend Function GetSession() As DevExpress.Xpo.Session
        Return _session
    End Function
    ''' <summary>
    ''' This getter and the three after it return instances created when the form was constructed.
    ''' </summary>
    Friend Function GetClosingItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _closingItem
    End Function
    Friend Function GetActiveCheckBoxItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _activeItem2
    End Function
    Friend Function GetHeaderGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _detailsGroup2
    End Function
    Friend Function GetBarManager() As DevExpress.XtraBars.BarManager
        Return _barManager
    End Function
End Class
