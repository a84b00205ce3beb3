Partial Class RepairEditForm
    ''' <summary>
    ''' Created by a field initializer, so this Session exists as soon as the form object is
    ''' constructed, while most other fields here stay Nothing until something assigns them.
    ''' GetSession is its only accessor and there is no setter, so every call hands back this same
    ''' instance. Because the field is WithEvents, any Handles-clause handlers for it are attached
    ''' to this object at construction.
    ''' </summary>
    Friend WithEvents _session As New DevExpress.Xpo.Session
    ''' <summary>
    ''' Declared WithEvents with no initializer, so it is Nothing until assigned. Any write,
    ''' directly or through SetRecordsGridView, goes through the property Visual Basic generates for
    ''' WithEvents fields, which detaches Handles-clause handlers from the old view and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents _recordsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _dateColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Reached through GetDescriptionItem and SetDescriptionItem rather than under a city name.
    ''' Search by the field name as well as the accessor name when tracing its uses.
    ''' </summary>
    Friend WithEvents _cityItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Exposed as the StatusLookup accessor pair. The CustomerLookup pair reads and writes a
    ''' different field, _stateLookUp.
    ''' </summary>
    Friend WithEvents _cityLookup As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' _searchEdit backs the CustomerMobile edit accessors and _filterEdit the CustomerPhone ones.
    ''' Their layout items pair the other way round: _searchItem is returned as CustomerPhoneItem
    ''' and _filterItem as CustomerMobileItem. Check both pairings before moving an editor between
    ''' layout items.
    ''' </summary>
    Friend WithEvents _searchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _filterEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These XPCollection fields surface under different accessor names: _personsCollection as
    ''' Repairs, _invoicesCollection as Customers, _emailsCollection as Categories and
    ''' _phonesCollection as Producers. Each getter returns the reference the field holds now, so a
    ''' collection replaced through its setter is what every later getter call returns.
    ''' </summary>
    Friend WithEvents _personsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _invoicesCollection As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Exposed through GetCategoryLookup and SetCategoryLookup. GetCategoryItem returns _stateItem,
    ''' not a country-named field.
    ''' </summary>
    Friend WithEvents _countryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _emailsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _phonesCollection As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Returned by GetEditCustomerButton. GetEditCustomerItem returns _buttonItem.
    ''' </summary>
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The group-named fields surface under Lab names: this collection as LabsCollection,
    ''' _groupLookup as LabLookup and _groupItem as LabItem.
    ''' </summary>
    Friend WithEvents _groupsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _groupLookup As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' GetRemoveFileButton returns _openListButton and GetAddFilesButton returns _openLinkButton.
    ''' Their layout items follow the same pattern: _openListItem is RemoveFileItem and
    ''' _openLinkItem is AddFilesItem.
    ''' </summary>
    Friend WithEvents _openListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _openLinkButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The history-named grid fields surface under file names. _historyGrid is FilesGrid,
    ''' _historyIdColumn is FileDescriptionColumn, _historyDateColumn is FileNameColumn,
    ''' _historyActionColumn is OpenFileColumn and _historyButtonRepository is
    ''' OpenFileButtonRepository. The view used with the files is a separate field, grdFileView,
    ''' exposed as FilesGridView.
    ''' </summary>
    Friend WithEvents _historyGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _historyIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _historyDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _historyActionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _historyButtonRepository As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents _serialEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Together with the two lines below, these buttons map to the AddByCode, PickArticles and
    ''' NewArticle accessors, in that order. Their layout items are _clearItem as AddByCodeItem,
    ''' _gridButtonItem as PickArticlesItem and _gridFooterItem as NewArticleItem.
    ''' </summary>
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' _gridHost, the column fields and _nameRepositoryEdit keep their own names in their
    ''' accessors. For example, GetTotalColumn returns _totalColumn and GetCodeColumn returns
    ''' _codeColumn.
    ''' </summary>
    Friend WithEvents _gridHost As DevExpress.XtraGrid.GridControl
    Friend WithEvents _totalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _idColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _nameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _nameRepositoryEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents _statusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _amountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _codeColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The three date editors keep matching accessor names, as do their layout items
    ''' _birthDateItem, _hireDateItem and _reviewDateItem.
    ''' </summary>
    Friend WithEvents _birthDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _hireDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _reviewDateEdit As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Exposed as DescriptionEdit, not under a name-edit accessor. GetNameItem still returns
    ''' _nameItem under its own name.
    ''' </summary>
    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Exposed as ProducerLookup. GetProducerItem returns _regionItem.
    ''' </summary>
    Friend WithEvents _regionLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _faxEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' _commentsMemo, _addressMemo and _extraNotesEdit keep matching accessor names. GetNotesMemo
    ''' reads a separate field, _notesMemo.
    ''' </summary>
    Friend WithEvents _commentsMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _addressMemo As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' Exposed as the Statuses collection. GetStatusLookup returns _cityLookup and GetStatusItem
    ''' returns _webItem, so no status accessor reads a status-named field.
    ''' </summary>
    Friend WithEvents _ordersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _extraNotesEdit As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' _tabGroup and _contactGroup keep matching accessors. _contactsGroup, which differs by one
    ''' letter, is exposed as CustomerGroup, so make sure layout changes target the intended one.
    ''' </summary>
    Friend WithEvents _tabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents _contactGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _nameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _zipItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _countryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _regionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _webItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _birthDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _hireDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _reviewDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _contactsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _searchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _filterItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' GetCustomerItem returns _addressItem, GetEditCustomerItem returns _buttonItem and
    ''' GetNewCustomerItem returns _printItem.
    ''' </summary>
    Friend WithEvents _addressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _buttonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _printItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _groupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _faxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _emailItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _serialItem, _faxItem, _emailItem, _zipItem and _countryItem keep matching accessor names.
    ''' </summary>
    Friend WithEvents _serialItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _gridGroup and _gridItem keep their names. _actionItem is exposed as QuickEntryItem.
    ''' </summary>
    Friend WithEvents _gridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _gridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _gridFooterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _gridButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _actionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _clearItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _historyGroup, _historyGridItem and _historySpacerItem surface as FilesGroup, FilesGridItem
    ''' and FilesSpacerItem.
    ''' </summary>
    Friend WithEvents _historyGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _historyGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _openLinkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _openListItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _historySpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Like _session, created by an initializer as part of constructing the form object.
    ''' GetBarManager is its only accessor and there is no setter.
    ''' </summary>
    Friend WithEvents _barManager As New DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' These three fields are exposed as DetailLayout, FilesGridView and QuickEntryEdit
    ''' respectively.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents grdFileView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmpCodiceABarre As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Returns the session created at construction. Because no setter exists, the result is never
    ''' Nothing unless some code assigns the Friend field directly.
    ''' </summary>
    Friend Function GetSession() As DevExpress.Xpo.Session
        Return _session
    End Function
    ''' <summary>
    ''' Returns the field's current reference, which is Nothing before the first assignment. Callers
    ''' reading properties or wiring events on the result should expect that case.
    ''' </summary>
    Friend Function GetRecordsGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _recordsGridView
    End Function
    ''' <summary>
    ''' Replaces the reference only; the previous view is not disposed here. Because the field is
    ''' WithEvents, Handles-clause handlers move from the old view to value. Passing Nothing leaves
    ''' them detached, and later GetRecordsGridView calls return Nothing.
    ''' </summary>
    Friend Sub SetRecordsGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _recordsGridView = value
    End Sub
    Friend Function GetDateColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _dateColumn
    End Function
    ''' <summary>
    ''' The same WithEvents rewiring applies here and to every setter below whose field is declared
    ''' WithEvents above. Each setter stores value exactly as given, with no Nothing check.
    ''' </summary>
    Friend Sub SetDateColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _dateColumn = value
    End Sub
    ''' <summary>
    ''' The getter and setter names say Description, but both read and write _cityItem.
    ''' </summary>
    Friend Function GetDescriptionItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _cityItem
    End Function
    Friend Sub SetDescriptionItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _cityItem = value
    End Sub
    ''' <summary>
    ''' Both accessors of this pair work on _stateLookUp, so a lookup passed to SetCustomerLookup is
    ''' the exact object the next GetCustomerLookup call returns.
    ''' </summary>
    Friend Function GetCustomerLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _stateLookUp
    End Function
    Friend Sub SetCustomerLookup(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _stateLookUp = value
    End Sub
    ''' <summary>
    ''' Reads _cityLookup. Code holding an earlier result keeps the old control after
    ''' SetStatusLookup replaces the field.
    ''' </summary>
    Friend Function GetStatusLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _cityLookup
    End Function
    Friend Sub SetStatusLookup(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _cityLookup = value
    End Sub
    ''' <summary>
    ''' Reads and writes one validation-provider field. Replacing it changes only what later callers
    ''' receive, while references already handed out still point to the previous provider.
    ''' </summary>
    Friend Function GetValidationProvider() As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
        Return _validationProvider
    End Function
    Friend Sub SetValidationProvider(ByVal value As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider)
        _validationProvider = value
    End Sub
    ''' <summary>
    ''' Mobile accessors read _searchEdit. Compare the Phone pair below, which uses _filterEdit.
    ''' </summary>
    Friend Function GetCustomerMobileEdit() As DevExpress.XtraEditors.TextEdit
        Return _searchEdit
    End Function
    Friend Sub SetCustomerMobileEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _searchEdit = value
    End Sub
    Friend Function GetCustomerPhoneEdit() As DevExpress.XtraEditors.TextEdit
        Return _filterEdit
    End Function
    Friend Sub SetCustomerPhoneEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _filterEdit = value
    End Sub
    ''' <summary>
    ''' Returns _personsCollection under the Repairs name. The setter swaps the whole collection
    ''' object rather than its contents.
    ''' </summary>
    Friend Function GetRepairsCollection() As DevExpress.Xpo.XPCollection
        Return _personsCollection
    End Function
    Friend Sub SetRepairsCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _personsCollection = value
    End Sub
    ''' <summary>
    ''' Returns _invoicesCollection under the Customers name.
    ''' </summary>
    Friend Function GetCustomersCollection() As DevExpress.Xpo.XPCollection
        Return _invoicesCollection
    End Function
    Friend Sub SetCustomersCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _invoicesCollection = value
    End Sub
    Friend Function GetCategoryLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _countryLookup
    End Function
    Friend Sub SetCategoryLookup(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _countryLookup = value
    End Sub
    ''' <summary>
    ''' Returns _emailsCollection under the Categories name. GetCategoryLookup above reads
    ''' _countryLookup.
    ''' </summary>
    Friend Function GetCategoriesCollection() As DevExpress.Xpo.XPCollection
        Return _emailsCollection
    End Function
    Friend Sub SetCategoriesCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _emailsCollection = value
    End Sub
    ''' <summary>
    ''' Returns _phonesCollection under the Producers name.
    ''' </summary>
    Friend Function GetProducersCollection() As DevExpress.Xpo.XPCollection
        Return _phonesCollection
    End Function
    Friend Sub SetProducersCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _phonesCollection = value
    End Sub
    Friend Function GetEditCustomerButton() As DevExpress.XtraEditors.SimpleButton
        Return _searchButton
    End Function
    Friend Sub SetEditCustomerButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _searchButton = value
    End Sub
    ''' <summary>
    ''' Returns _groupsCollection under the Labs name.
    ''' </summary>
    Friend Function GetLabsCollection() As DevExpress.Xpo.XPCollection
        Return _groupsCollection
    End Function
    Friend Sub SetLabsCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _groupsCollection = value
    End Sub
    Friend Function GetLabLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _groupLookup
    End Function
    Friend Sub SetLabLookup(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _groupLookup = value
    End Sub
    ''' <summary>
    ''' Reads NewClientButton; its layout item accessor, GetNewCustomerItem, returns _printItem.
    ''' </summary>
    Friend Function GetNewCustomerButton() As DevExpress.XtraEditors.SimpleButton
        Return NewClientButton
    End Function
    Friend Sub SetNewCustomerButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        NewClientButton = value
    End Sub
    ''' <summary>
    ''' Remove-file accessors use _openListButton.
    ''' </summary>
    Friend Function GetRemoveFileButton() As DevExpress.XtraEditors.SimpleButton
        Return _openListButton
    End Function
    Friend Sub SetRemoveFileButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _openListButton = value
    End Sub
    ''' <summary>
    ''' Add-files accessors use _openLinkButton.
    ''' </summary>
    Friend Function GetAddFilesButton() As DevExpress.XtraEditors.SimpleButton
        Return _openLinkButton
    End Function
    Friend Sub SetAddFilesButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _openLinkButton = value
    End Sub
    ''' <summary>
    ''' Returns _historyGrid. The files view accessor near the end returns grdFileView, a separate
    ''' field.
    ''' </summary>
    Friend Function GetFilesGrid() As DevExpress.XtraGrid.GridControl
        Return _historyGrid
    End Function
    Friend Sub SetFilesGrid(ByVal value As DevExpress.XtraGrid.GridControl)
        _historyGrid = value
    End Sub
    ''' <summary>
    ''' Returns _historyIdColumn under the FileDescription name.
    ''' </summary>
    Friend Function GetFileDescriptionColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _historyIdColumn
    End Function
    Friend Sub SetFileDescriptionColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _historyIdColumn = value
    End Sub
    ''' <summary>
    ''' Returns _historyDateColumn under the FileName name.
    ''' </summary>
    Friend Function GetFileNameColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _historyDateColumn
    End Function
    Friend Sub SetFileNameColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _historyDateColumn = value
    End Sub
    ''' <summary>
    ''' The OpenFile column and the button repository below come from _historyActionColumn and
    ''' _historyButtonRepository.
    ''' </summary>
    Friend Function GetOpenFileColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _historyActionColumn
    End Function
    Friend Sub SetOpenFileColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _historyActionColumn = value
    End Sub
    Friend Function GetOpenFileButtonRepository() As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Return _historyButtonRepository
    End Function
    Friend Sub SetOpenFileButtonRepository(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        _historyButtonRepository = value
    End Sub
    ''' <summary>
    ''' Serial edit accessors keep the field's own name.
    ''' </summary>
    Friend Function GetSerialEdit() As DevExpress.XtraEditors.TextEdit
        Return _serialEdit
    End Function
    Friend Sub SetSerialEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _serialEdit = value
    End Sub
    ''' <summary>
    ''' Returns _referenceEdit; GetReferenceItem returns _referenceItem.
    ''' </summary>
    Friend Function GetReferenceEdit() As DevExpress.XtraEditors.TextEdit
        Return _referenceEdit
    End Function
    Friend Sub SetReferenceEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _referenceEdit = value
    End Sub
    ''' <summary>
    ''' AddByCode accessors read and write _clearButton.
    ''' </summary>
    Friend Function GetAddByCodeButton() As DevExpress.XtraEditors.SimpleButton
        Return _clearButton
    End Function
    Friend Sub SetAddByCodeButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _clearButton = value
    End Sub
    ''' <summary>
    ''' PickArticles accessors use _saveButton.
    ''' </summary>
    Friend Function GetPickArticlesButton() As DevExpress.XtraEditors.SimpleButton
        Return _saveButton
    End Function
    Friend Sub SetPickArticlesButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _saveButton = value
    End Sub
    ''' <summary>
    ''' NewArticle accessors use _cancelButton.
    ''' </summary>
    Friend Function GetNewArticleButton() As DevExpress.XtraEditors.SimpleButton
        Return _cancelButton
    End Function
    Friend Sub SetNewArticleButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _cancelButton = value
    End Sub
    ''' <summary>
    ''' Returns the grid control that holds _totalColumn through _codeColumn only if the layout
    ''' assigns them so; these accessors do not link the control and its columns.
    ''' </summary>
    Friend Function GetGridHost() As DevExpress.XtraGrid.GridControl
        Return _gridHost
    End Function
    Friend Sub SetGridHost(ByVal value As DevExpress.XtraGrid.GridControl)
        _gridHost = value
    End Sub
    Friend Function GetTotalColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _totalColumn
    End Function
    Friend Sub SetTotalColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _totalColumn = value
    End Sub
    Friend Function GetIdColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _idColumn
    End Function
    Friend Sub SetIdColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _idColumn = value
    End Sub
    Friend Function GetNameColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _nameColumn
    End Function
    Friend Sub SetNameColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _nameColumn = value
    End Sub
    ''' <summary>
    ''' Returns the text repository item stored in _nameRepositoryEdit. Replacing it here does not
    ''' reassign it to any column.
    ''' </summary>
    Friend Function GetNameRepositoryEdit() As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Return _nameRepositoryEdit
    End Function
    Friend Sub SetNameRepositoryEdit(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
        _nameRepositoryEdit = value
    End Sub
    Friend Function GetStatusColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _statusColumn
    End Function
    Friend Sub SetStatusColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _statusColumn = value
    End Sub
    Friend Function GetAmountColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _amountColumn
    End Function
    Friend Sub SetAmountColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _amountColumn = value
    End Sub
    Friend Function GetCodeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _codeColumn
    End Function
    Friend Sub SetCodeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _codeColumn = value
    End Sub
    ''' <summary>
    ''' The date-edit accessors below each return their own field. None of them copies or validates
    ''' the control.
    ''' </summary>
    Friend Function GetBirthDateEdit() As DevExpress.XtraEditors.DateEdit
        Return _birthDateEdit
    End Function
    Friend Sub SetBirthDateEdit(ByVal value As DevExpress.XtraEditors.DateEdit)
        _birthDateEdit = value
    End Sub
    Friend Function GetHireDateEdit() As DevExpress.XtraEditors.DateEdit
        Return _hireDateEdit
    End Function
    Friend Sub SetHireDateEdit(ByVal value As DevExpress.XtraEditors.DateEdit)
        _hireDateEdit = value
    End Sub
    Friend Function GetReviewDateEdit() As DevExpress.XtraEditors.DateEdit
        Return _reviewDateEdit
    End Function
    Friend Sub SetReviewDateEdit(ByVal value As DevExpress.XtraEditors.DateEdit)
        _reviewDateEdit = value
    End Sub
    ''' <summary>
    ''' Description accessors use _nameEdit.
    ''' </summary>
    Friend Function GetDescriptionEdit() As DevExpress.XtraEditors.TextEdit
        Return _nameEdit
    End Function
    Friend Sub SetDescriptionEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _nameEdit = value
    End Sub
    ''' <summary>
    ''' Producer lookup accessors use _regionLookup.
    ''' </summary>
    Friend Function GetProducerLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _regionLookup
    End Function
    Friend Sub SetProducerLookup(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _regionLookup = value
    End Sub
    ''' <summary>
    ''' Phone accessors use the field PhoneEdit. It is named in a different style from the
    ''' underscore fields, so search both forms when tracing it.
    ''' </summary>
    Friend Function GetPhoneEdit() As DevExpress.XtraEditors.TextEdit
        Return PhoneEdit
    End Function
    Friend Sub SetPhoneEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        PhoneEdit = value
    End Sub
    Friend Function GetFaxEdit() As DevExpress.XtraEditors.TextEdit
        Return _faxEdit
    End Function
    Friend Sub SetFaxEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _faxEdit = value
    End Sub
    ''' <summary>
    ''' Returns _notesMemo. The extra-notes accessors further down use _extraNotesEdit instead.
    ''' </summary>
    Friend Function GetNotesMemo() As DevExpress.XtraEditors.MemoEdit
        Return _notesMemo
    End Function
    Friend Sub SetNotesMemo(ByVal value As DevExpress.XtraEditors.MemoEdit)
        _notesMemo = value
    End Sub
    Friend Function GetCommentsMemo() As DevExpress.XtraEditors.MemoEdit
        Return _commentsMemo
    End Function
    Friend Sub SetCommentsMemo(ByVal value As DevExpress.XtraEditors.MemoEdit)
        _commentsMemo = value
    End Sub
    Friend Function GetAddressMemo() As DevExpress.XtraEditors.MemoEdit
        Return _addressMemo
    End Function
    Friend Sub SetAddressMemo(ByVal value As DevExpress.XtraEditors.MemoEdit)
        _addressMemo = value
    End Sub
    ''' <summary>
    ''' Returns _ordersCollection under the Statuses name.
    ''' </summary>
    Friend Function GetStatusesCollection() As DevExpress.Xpo.XPCollection
        Return _ordersCollection
    End Function
    Friend Sub SetStatusesCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _ordersCollection = value
    End Sub
    Friend Function GetExtraNotesEdit() As DevExpress.XtraEditors.MemoEdit
        Return _extraNotesEdit
    End Function
    Friend Sub SetExtraNotesEdit(ByVal value As DevExpress.XtraEditors.MemoEdit)
        _extraNotesEdit = value
    End Sub
    ''' <summary>
    ''' MainGroup is read and written directly. No other group accessor here returns the same field.
    ''' </summary>
    Friend Function GetMainGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return MainGroup
    End Function
    Friend Sub SetMainGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        MainGroup = value
    End Sub
    ''' <summary>
    ''' The tab group accessors keep the field's own name.
    ''' </summary>
    Friend Function GetTabGroup() As DevExpress.XtraLayout.TabbedControlGroup
        Return _tabGroup
    End Function
    Friend Sub SetTabGroup(ByVal value As DevExpress.XtraLayout.TabbedControlGroup)
        _tabGroup = value
    End Sub
    Friend Function GetContactGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _contactGroup
    End Function
    Friend Sub SetContactGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _contactGroup = value
    End Sub
    Friend Function GetNameItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _nameItem
    End Function
    Friend Sub SetNameItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _nameItem = value
    End Sub
    ''' <summary>
    ''' Returns PhoneItem, which is named in the same style as PhoneEdit.
    ''' </summary>
    Friend Function GetPhoneItem() As DevExpress.XtraLayout.LayoutControlItem
        Return PhoneItem
    End Function
    Friend Sub SetPhoneItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        PhoneItem = value
    End Sub
    ''' <summary>
    ''' Returns _detailsGroup. GetDatesGroup below reads a different group field, _datesGroup.
    ''' </summary>
    Friend Function GetDetailsGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _detailsGroup
    End Function
    Friend Sub SetDetailsGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _detailsGroup = value
    End Sub
    ''' <summary>
    ''' Category item accessors use _stateItem.
    ''' </summary>
    Friend Function GetCategoryItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _stateItem
    End Function
    Friend Sub SetCategoryItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _stateItem = value
    End Sub
    Friend Function GetZipItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _zipItem
    End Function
    Friend Sub SetZipItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _zipItem = value
    End Sub
    Friend Function GetCountryItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _countryItem
    End Function
    Friend Sub SetCountryItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _countryItem = value
    End Sub
    ''' <summary>
    ''' Producer item accessors use _regionItem.
    ''' </summary>
    Friend Function GetProducerItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _regionItem
    End Function
    Friend Sub SetProducerItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _regionItem = value
    End Sub
    ''' <summary>
    ''' Status item accessors use _webItem.
    ''' </summary>
    Friend Function GetStatusItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _webItem
    End Function
    Friend Sub SetStatusItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _webItem = value
    End Sub
    Friend Function GetBirthDateItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _birthDateItem
    End Function
    Friend Sub SetBirthDateItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _birthDateItem = value
    End Sub
    Friend Function GetHireDateItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _hireDateItem
    End Function
    Friend Sub SetHireDateItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _hireDateItem = value
    End Sub
    Friend Function GetReviewDateItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _reviewDateItem
    End Function
    Friend Sub SetReviewDateItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _reviewDateItem = value
    End Sub
    ''' <summary>
    ''' CustomerGroup accessors use _contactsGroup, not _contactGroup.
    ''' </summary>
    Friend Function GetCustomerGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _contactsGroup
    End Function
    Friend Sub SetCustomerGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _contactsGroup = value
    End Sub
    ''' <summary>
    ''' CustomerPhoneItem returns _searchItem, while CustomerPhoneEdit returns _filterEdit.
    ''' </summary>
    Friend Function GetCustomerPhoneItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _searchItem
    End Function
    Friend Sub SetCustomerPhoneItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _searchItem = value
    End Sub
    ''' <summary>
    ''' CustomerMobileItem returns _filterItem, while CustomerMobileEdit returns _searchEdit.
    ''' </summary>
    Friend Function GetCustomerMobileItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _filterItem
    End Function
    Friend Sub SetCustomerMobileItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _filterItem = value
    End Sub
    Friend Function GetCustomerItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _addressItem
    End Function
    Friend Sub SetCustomerItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _addressItem = value
    End Sub
    Friend Function GetEditCustomerItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _buttonItem
    End Function
    Friend Sub SetEditCustomerItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _buttonItem = value
    End Sub
    Friend Function GetNewCustomerItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _printItem
    End Function
    Friend Sub SetNewCustomerItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _printItem = value
    End Sub
    ''' <summary>
    ''' Lab item accessors use _groupItem.
    ''' </summary>
    Friend Function GetLabItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _groupItem
    End Function
    Friend Sub SetLabItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _groupItem = value
    End Sub
    Friend Function GetDatesGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _datesGroup
    End Function
    Friend Sub SetDatesGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _datesGroup = value
    End Sub
    Friend Function GetFaxItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _faxItem
    End Function
    Friend Sub SetFaxItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _faxItem = value
    End Sub
    Friend Function GetEmailItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _emailItem
    End Function
    Friend Sub SetEmailItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _emailItem = value
    End Sub
    ''' <summary>
    ''' Reference item accessors use _referenceItem.
    ''' </summary>
    Friend Function GetReferenceItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _referenceItem
    End Function
    Friend Sub SetReferenceItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _referenceItem = value
    End Sub
    Friend Function GetSerialItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _serialItem
    End Function
    Friend Sub SetSerialItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _serialItem = value
    End Sub
    Friend Function GetGridGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _gridGroup
    End Function
    Friend Sub SetGridGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _gridGroup = value
    End Sub
    Friend Function GetGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _gridItem
    End Function
    Friend Sub SetGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _gridItem = value
    End Sub
    ''' <summary>
    ''' NewArticle item accessors use _gridFooterItem.
    ''' </summary>
    Friend Function GetNewArticleItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _gridFooterItem
    End Function
    Friend Sub SetNewArticleItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _gridFooterItem = value
    End Sub
    ''' <summary>
    ''' PickArticles item accessors use _gridButtonItem.
    ''' </summary>
    Friend Function GetPickArticlesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _gridButtonItem
    End Function
    Friend Sub SetPickArticlesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _gridButtonItem = value
    End Sub
    ''' <summary>
    ''' QuickEntry item accessors use _actionItem.
    ''' </summary>
    Friend Function GetQuickEntryItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _actionItem
    End Function
    Friend Sub SetQuickEntryItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _actionItem = value
    End Sub
    ''' <summary>
    ''' Two EmptySpaceItem accessors exist: this one returns SpacerItem, and GetFilesSpacerItem
    ''' returns _historySpacerItem.
    ''' </summary>
    Friend Function GetSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return SpacerItem
    End Function
    Friend Sub SetSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        SpacerItem = value
    End Sub
    ''' <summary>
    ''' AddByCode item accessors use _clearItem.
    ''' </summary>
    Friend Function GetAddByCodeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _clearItem
    End Function
    Friend Sub SetAddByCodeItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _clearItem = value
    End Sub
    ''' <summary>
    ''' Files group accessors use _historyGroup.
    ''' </summary>
    Friend Function GetFilesGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _historyGroup
    End Function
    Friend Sub SetFilesGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _historyGroup = value
    End Sub
    Friend Function GetFilesGridItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _historyGridItem
    End Function
    Friend Sub SetFilesGridItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _historyGridItem = value
    End Sub
    ''' <summary>
    ''' AddFiles item accessors use _openLinkItem.
    ''' </summary>
    Friend Function GetAddFilesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _openLinkItem
    End Function
    Friend Sub SetAddFilesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _openLinkItem = value
    End Sub
    ''' <summary>
    ''' RemoveFile item accessors use _openListItem.
    ''' </summary>
    Friend Function GetRemoveFileItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _openListItem
    End Function
    Friend Sub SetRemoveFileItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _openListItem = value
    End Sub
    Friend Function GetFilesSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return _historySpacerItem
    End Function
    Friend Sub SetFilesSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _historySpacerItem = value
    End Sub
    ''' <summary>
    ''' Returns the manager created by the field initializer unless some code assigns the Friend
    ''' field directly, since no setter is offered.
    ''' </summary>
    Friend Function GetBarManager() As DevExpress.XtraBars.BarManager
        Return _barManager
    End Function
    ''' <summary>
    ''' Returns LayoutControl1, the only DataLayoutControl field accessed here.
    ''' </summary>
    Friend Function GetDetailLayout() As DevExpress.XtraDataLayout.DataLayoutControl
        Return LayoutControl1
    End Function
    Friend Sub SetDetailLayout(ByVal value As DevExpress.XtraDataLayout.DataLayoutControl)
        LayoutControl1 = value
    End Sub
    ''' <summary>
    ''' Returns grdFileView, which is separate from _recordsGridView.
    ''' </summary>
    Friend Function GetFilesGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return grdFileView
    End Function
    Friend Sub SetFilesGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        grdFileView = value
    End Sub
    ''' <summary>
    ''' QuickEntry edit accessors use cmpCodiceABarre. As with the other WithEvents setters,
    ''' assigning through SetQuickEntryEdit moves Handles-clause handlers to the new editor.
    ''' </summary>
    Friend Function GetQuickEntryEdit() As DevExpress.XtraEditors.TextEdit
        Return cmpCodiceABarre
    End Function
    Friend Sub SetQuickEntryEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        cmpCodiceABarre = value
    End Sub
End Class
