Partial Public NotInheritable Class RepairEditForm
    Inherits ToolbarForm

    Friend WithEvents MainCollection As DevExpress.Xpo.XPCollection

    Friend WithEvents _layoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents _codeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _stateLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _descriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _referenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _problemMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _causeMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _solutionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _customerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _technicianLookUp As DevExpress.XtraEditors.LookUpEdit

    Friend WithEvents _rootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _tabbedGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents _generalGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _codeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _stateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _typeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _descriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _referenceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _customerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _detailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _problemItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _causeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _solutionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _technicianItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _notesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _entryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _deliveryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _closingDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _entryDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _deliveryDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _closingDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _datesGroup As DevExpress.XtraLayout.LayoutControlGroup

    Friend WithEvents _rowsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _filesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _validationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents _stateCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _typeCollection As DevExpress.Xpo.XPCollection

    Friend WithEvents _articlesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _articleCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _articleDescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _articleCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _articleDescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _articleLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _articlesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _articleLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _removeArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _editArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _filesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _filesGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _filesToolbarItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _fileButtonsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _filesSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _fileNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _articleCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articlePriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _itemTotalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _articleAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _fileSizeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _openFileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _openFileItem As DevExpress.XtraLayout.LayoutControlItem
End Class
