Partial Class ArticleListForm
    Inherits PageHostControl

    Friend WithEvents PrimaryCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents MainLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents MainGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView

    Public WithEvents RootLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RootLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColumnSlot01 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot02 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot03 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot04 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot06 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot07 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditSlot01 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot08 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot09 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectionSlot01 As DevExpress.Xpo.XPCollection
    Friend WithEvents LookUpEditSlot02 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CollectionSlot02 As DevExpress.Xpo.XPCollection
    Friend WithEvents CollectionSlot03 As DevExpress.Xpo.XPCollection
    Friend WithEvents CollectionSlot04 As DevExpress.Xpo.XPCollection
    Friend WithEvents CollectionSlot05 As DevExpress.Xpo.XPCollection
    Friend WithEvents LookUpEditSlot03 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LookUpEditSlot04 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LookUpEditSlot05 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TextEditSlot02 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TextEditSlot03 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TextEditSlot01 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColumnSlot19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectionSlot06 As DevExpress.Xpo.XPCollection
    Friend WithEvents CollectionSlot07 As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnSlot21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditSlot06 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditSlot07 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CollectionSlot09 As DevExpress.Xpo.XPCollection
    Friend WithEvents CollectionSlot08 As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnSlot23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditSlot08 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditSlot09 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectionSlot10 As DevExpress.Xpo.XPCollection
    Friend WithEvents LookUpEditSlot10 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectionSlot11 As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnSlot27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditSlot11 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSlot28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSlot29 As DevExpress.XtraGrid.Columns.GridColumn

    Friend Function GetCupCollection() As DevExpress.Xpo.XPCollection
        Return ArticleCollection
    End Function
    Friend Function GetProducerCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot01
    End Function
    Friend Function GetVatCodeCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot02
    End Function
    Friend Function GetDepartmentCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot03
    End Function
    Friend Function GetCategoryCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot04
    End Function
    Friend Function GetSupplierCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot05
    End Function
    Friend Function GetSizeSystemCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot06
    End Function
    Friend Function GetSizeCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot07
    End Function
    Friend Function GetColorCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot08
    End Function
    Friend Function GetFamilyCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot09
    End Function
    Friend Function GetSeasonCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot10
    End Function
    Friend Function GetGenderCollection() As DevExpress.Xpo.XPCollection
        Return CollectionSlot11
    End Function
    Friend Function GetDataSession() As DevExpress.Xpo.Session
        Return DataSession
    End Function
    Friend Function GetSizeLookup() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return LookUpEditSlot07
    End Function
    Friend Function GetMainGridControl() As DevExpress.XtraGrid.GridControl
        Return MainGridControl
    End Function
    Friend Function GetMainGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return MainGridView
    End Function
    Friend Sub SetMainGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        MainGridView = value
    End Sub
    Friend Function GetMarkupColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return OrderColumn
    End Function
    Friend Function GetPrimaryCollection() As DevExpress.Xpo.XPCollection
        Return PrimaryCollection
    End Function
    Friend Function GetStockColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ColumnSlot30
    End Function
    Friend Function GetUnitCollection() As DevExpress.Xpo.XPCollection
        Return SupplierCollection
    End Function
    Friend Function GetTotalItem() As DevExpress.XtraBars.BarStaticItem
        Return TotalItem
    End Function
    Friend Function GetUnloadTypeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return InvoiceColumn
    End Function
    Friend Function GetDescriptionColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return DescriptionColumn
    End Function
    Friend Function GetSalePriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ColumnSlot11
    End Function
    Friend Function GetGrossPriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return GrossColumn
    End Function
    Friend Function GetPurchasePriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ColumnSlot13
    End Function
    Friend Function GetGrossPurchasePriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return UnitColumn
    End Function
    Friend Function GetGrossRentalPriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return SerialColumn
    End Function
    Friend Function GetRentalPriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return BarcodeColumn
    End Function
    Friend Function GetVatCodeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ColumnSlot08
    End Function
    Friend Function GetMinimumStockColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ColumnSlot17
    End Function
End Class
