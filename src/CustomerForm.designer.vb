Option Explicit On
Option Infer Off
Option Strict On

Partial NotInheritable Class CustomerForm
    Inherits ToolbarForm

    Friend WithEvents MainCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidatedNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WebsiteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BankEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OrdersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents InvoicesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PaymentsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents TabsGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents TabOneGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RegionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CountryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FaxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebsiteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TaxIdItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BankItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OwnerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ManagerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExtraItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AffiliatesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PhoneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AddressColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RegionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CountryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FooterSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StatusRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
