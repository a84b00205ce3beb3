Partial Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    Friend WithEvents _session As DevExpress.Xpo.Session
    Friend WithEvents _reportSession As DevExpress.Xpo.Session
    Friend WithEvents _documentView As DevExpress.Xpo.XPView
    Friend WithEvents _documents As DevExpress.Xpo.XPCollection
    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _columnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnVatRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnDepartment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _searchBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _articleView As DevExpress.Xpo.XPView
    Friend WithEvents _articles As DevExpress.Xpo.XPCollection
    Friend WithEvents _printButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _payments As DevExpress.Xpo.XPCollection
    Friend WithEvents _lookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents _vatRates As DevExpress.Xpo.XPCollection
    Friend WithEvents _textRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents _calcRepository As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents _addButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _amountBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _quantityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _customers As DevExpress.Xpo.XPCollection
    Friend WithEvents _totalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _removeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents _confirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _backButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _mainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _detailGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _amountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _quantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _priceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _vatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _totalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _discountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _noteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _unitItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _barcodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _departmentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _statusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _dateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _websiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _websiteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _notesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _helpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _helpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _flyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents _flyoutPanelControl As DevExpress.Utils.FlyoutPanelControl

End Class
