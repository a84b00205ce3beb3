<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm
    ''' <summary>
    ''' Components added to this IContainer are disposed when the container is disposed. Non-visual
    ''' parts such as XPCollections and the validation provider are not controls, so no parent
    ''' control disposes them.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each GridColumn shows one field of the row objects bound to its grid, picked by its
    ''' FieldName. It belongs to whichever GridView lists it in its Columns collection.
    ''' </summary>
    Private _supplierActiveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _supplierDefaultColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _supplierMinQtyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _supplierMaxQtyColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A SimpleButton raises Click when pressed. These fields are Private and not WithEvents, so no
    ''' Handles clause can name them, and their events have to be wired with AddHandler.
    ''' </summary>
    Private _addColorButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A LayoutControlItem hosts one control inside the layout control, sizing it and drawing its
    ''' caption. Hiding the item removes that control's slot from the layout, and the item and the
    ''' control are separate objects.
    ''' </summary>
    Private _addColorItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LookUpEdit shows the DisplayMember text of the chosen row but keeps the ValueMember value
    ''' in EditValue. When ValueMember is empty, EditValue holds the row object itself instead of a
    ''' key.
    ''' </summary>
    Private _colorLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _colorLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LayoutControlGroup arranges its child items and groups under an optional caption. Nested
    ''' groups form the tree that the layout control sizes and positions.
    ''' </summary>
    Private _colorGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An XPCollection fetches persistent objects of one class through a Session. It loads when its
    ''' contents are first read, so a lookup bound to it queries the store only once the list is
    ''' needed.
    ''' </summary>
    Private _colorRecords As DevExpress.Xpo.XPCollection
    Private _sizeRecords As DevExpress.Xpo.XPCollection
    Private _finishRecords As DevExpress.Xpo.XPCollection
    Private _sizeLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _sizeLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _finishLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _finishLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _materialRecords As DevExpress.Xpo.XPCollection
    Private _materialLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _materialLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _packagingRecords As DevExpress.Xpo.XPCollection
    Private _packagingLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _packagingLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _warehouseRecords As DevExpress.Xpo.XPCollection
    Private _warehouseLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _warehouseLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _seasonRecords As DevExpress.Xpo.XPCollection
    Private _seasonLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _genderRecords As DevExpress.Xpo.XPCollection
    Private _genderLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ToggleSwitch is an on/off editor whose IsOn is a Boolean. Its EditValue maps on and off to
    ''' values set in its properties.
    ''' </summary>
    Private _featuredSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _featuredItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TextEdit accepts any text unless its properties set a mask, so a numeric value read from
    ''' it has to be parsed and may fail to parse.
    ''' </summary>
    Private _sortOrderEdit As DevExpress.XtraEditors.TextEdit
    Private _sortOrderItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The value of a SpinEdit is a Decimal and can be stepped with its spin buttons.
    ''' </summary>
    Private _stockLevelSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _publishedSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _imageGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _imagePathItem As DevExpress.XtraLayout.LayoutControlItem
    Private _imageBrowseItem As DevExpress.XtraLayout.LayoutControlItem
    Private _imagePreviewItem As DevExpress.XtraLayout.LayoutControlItem
    Private _browseImageButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Its type is a layout item, not a button. It positions a hosted control and raises no Click
    ''' of its own.
    ''' </summary>
    Private _clearImageButton As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ButtonEdit is a text box with embedded buttons. Its ButtonClick event passes the pressed
    ''' button, so one handler can tell several buttons apart.
    ''' </summary>
    Private _imagePathEdit As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' An EmptySpaceItem hosts no control and only takes up room, so the items beside it keep their
    ''' positions.
    ''' </summary>
    Private _imageSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _imageCaptionEdit As DevExpress.XtraEditors.TextEdit
    Private _imageCaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _imageAltItem As DevExpress.XtraLayout.LayoutControlItem
    Private _imageAltEdit As DevExpress.XtraEditors.TextEdit
    Private _seoGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _seoTitleItem As DevExpress.XtraLayout.LayoutControlItem
    Private _tagsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _attributesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _optionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _optionRecords As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' The GridControl is the container that takes the DataSource. Rows, columns and cell editors
    ''' are configured on its GridView, not on the control.
    ''' </summary>
    Private _optionGridControl As DevExpress.XtraGrid.GridControl
    Private _optionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _optionNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _optionValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _optionPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _optionRequiredColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _optionOrderColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _optionTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _optionGridItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A repository item is a settings template that the grid uses to create cell editors. One
    ''' instance can serve many cells or columns, so changing it affects all of them.
    ''' </summary>
    Private _optionTypeRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _optionDefaultColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is a separate instance from _optionTypeRepository, so settings changed on one never
    ''' reach the editors created from the other.
    ''' </summary>
    Private _optionValueRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _addOptionButton As DevExpress.XtraEditors.SimpleButton
    Private _addOptionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _optionSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _editOptionButton As DevExpress.XtraEditors.SimpleButton
    Private _editOptionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _removeOptionButton As DevExpress.XtraEditors.SimpleButton
    Private _moveOptionButton As DevExpress.XtraEditors.SimpleButton
    Private _attributeGridControl As DevExpress.XtraGrid.GridControl
    Private _attributeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This is a different field from _attributesGroup, and the two names differ by one letter, so
    ''' a layout change must name the intended group.
    ''' </summary>
    Private _attributeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _attributeGridItem As DevExpress.XtraLayout.LayoutControlItem
    Private _attributeButtonsItem As DevExpress.XtraLayout.LayoutControlItem
    Private _attributeFooterItem As DevExpress.XtraLayout.LayoutControlItem
    Private _attributeSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _attributeRecords As DevExpress.Xpo.XPCollection
    Private _attributeNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _attributeValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _attributeVisibleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _addAttributeButton As DevExpress.XtraEditors.SimpleButton
    Private _addAttributeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _shippingGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' MemoExEdit shows its text in a drop-down memo, so the editor takes only one line of layout
    ''' height.
    ''' </summary>
    Private _notesMemoEdit As DevExpress.XtraEditors.MemoExEdit
    ''' <summary>
    ''' A CheckButton stays pressed after a click, and its Checked property flips on each click.
    ''' </summary>
    Private _highlightCheckButton As DevExpress.XtraEditors.CheckButton
    Private _notesItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Like the lookup repositories, this is a template, so every cell editor created from it picks
    ''' up a change to its settings.
    ''' </summary>
    Private _notesRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _weightUnitEdit As DevExpress.XtraEditors.TextEdit
    Private _dimensionUnitEdit As DevExpress.XtraEditors.TextEdit
    Private _weightUnitItem As DevExpress.XtraLayout.LayoutControlItem
    Private _dimensionUnitItem As DevExpress.XtraLayout.LayoutControlItem
    Private _stockMinSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _shippingClassLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _shippingClassRecords As DevExpress.Xpo.XPCollection
    Private _shippingClassItem As DevExpress.XtraLayout.LayoutControlItem
    Private _shippingNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Private _freeShippingSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _priceGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _listPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Private _priceSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _discountSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _discountItem As DevExpress.XtraLayout.LayoutControlItem
    Private _promotionGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _promotionButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A PictureEdit displays an image, and its EditValue can carry either an Image or a byte
    ''' array.
    ''' </summary>
    Private _mainPictureEdit As DevExpress.XtraEditors.PictureEdit
    Private _mainPictureItem As DevExpress.XtraLayout.LayoutControlItem
    Private _pictureSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _secondaryPictureItem As DevExpress.XtraLayout.LayoutControlItem
    Private _secondaryPictureEdit As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' This is a separate layout item from _secondaryPictureItem, and each hosts its own control,
    ''' so moving one leaves the other in place.
    ''' </summary>
    Private _secondaryPictureItemHost As DevExpress.XtraLayout.LayoutControlItem
    Private _dimensionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _resetDimensionsButton As DevExpress.XtraEditors.SimpleButton
    Private _resetDimensionsItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These six TextEdits each hold free text, so every number taken from them needs its own
    ''' parse. For example, "12,5" versus "12.5" parses differently depending on the current
    ''' culture.
    ''' </summary>
    Private _lengthEdit As DevExpress.XtraEditors.TextEdit
    Private _depthEdit As DevExpress.XtraEditors.TextEdit
    Private _volumeEdit As DevExpress.XtraEditors.TextEdit
    Private _densityEdit As DevExpress.XtraEditors.TextEdit
    Private _packageCountEdit As DevExpress.XtraEditors.TextEdit
    Private _palletCountEdit As DevExpress.XtraEditors.TextEdit
    Private _logisticsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _customsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _lengthItem As DevExpress.XtraLayout.LayoutControlItem
    Private _depthItem As DevExpress.XtraLayout.LayoutControlItem
    Private _volumeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _densityItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Every Boolean field from here on starts as False, because none has an initializer in this
    ''' declaration.
    ''' </summary>
    Private _familyLoaded As Boolean
    Private _isValid As Boolean
    ''' <summary>
    ''' This starts at 0. Decimal keeps base-10 values exact: 0.1D + 0.2D equals 0.3D, which Double
    ''' arithmetic does not produce.
    ''' </summary>
    Private _basePrice As Decimal
    ''' <summary>
    ''' Like every reference field in this class, it is Nothing until assigned, so any read before
    ''' then has to test for Nothing.
    ''' </summary>
    Private _family As CALTEVEX.COM.dati.famiglia
    Private _isReadOnly As Boolean
    Private _isCalculatingPrices As Boolean
    Private _canEditBarcode As Boolean
    Private _canEditCategory As Boolean
    ''' <summary>
    ''' In XPO a Session loads and saves persistent objects through a data layer. An object loaded
    ''' by one Session cannot be assigned to a reference held by an object of another Session.
    ''' </summary>
    Private _dataLayer As DevExpress.Xpo.IDataLayer
    ''' <summary>
    ''' A plain Session writes an object when that object's Save is called, whereas a UnitOfWork
    ''' holds changes until CommitChanges.
    ''' </summary>
    Private _session As DevExpress.Xpo.Session
    Private _context As ArticlePrintForm
    ''' <summary>
    ''' The list is Nothing until a New List is assigned, so calling Add or iterating before that
    ''' throws NullReferenceException.
    ''' </summary>
    Private _rentalOptions As List(Of CaltevexCom.clsArticoloOpzioniNoleggio)
    ''' <summary>
    ''' List(Of Guid) allows duplicates, so Add does not check for an existing entry. Contains
    ''' compares Guids by value, so two separately parsed copies of the same Guid match.
    ''' </summary>
    Private _checkedGuids As List(Of Guid)
End Class
