Partial NotInheritable Class DataEntryForm2
    Inherits MainForm

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these fields.
    ''' Assigning a new object to a field moves those handlers onto it and detaches them from the
    ''' old one. While a field is still Nothing, its handlers never fire.
    ''' </summary>
    Friend WithEvents _layoutControl As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Declares the fields behind the document entry form's layout and data. These are a layout
    ''' control with nested groups, two tab groups and two blank spacers; text, lookup, memo, date
    ''' and combo editors for client, address, document number, status and totals; buttons for
    ''' search, print, save and adding or removing lines; a lines grid with four columns and a
    ''' filter box; and an XPO session with three collections. Every field is Friend, so code
    ''' anywhere in the assembly can reach it, and nothing here assigns any of them.
    ''' </summary>
    Friend WithEvents _mainGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An XPO session is the unit through which persistent objects are loaded and saved. These
    ''' declarations tie no collection to it, so whichever session a collection uses is decided
    ''' where the collection is assigned.
    ''' </summary>
    Friend WithEvents _session As DevExpress.Xpo.Session
    Friend WithEvents _customers As DevExpress.Xpo.XPCollection
    Friend WithEvents _documentSeries As DevExpress.Xpo.XPCollection
    Friend WithEvents _groupHeader As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _groupDetails As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _groupTotals As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _textClientCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textClientTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupAddress As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _itemClientCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemClientName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemClientTax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _lookupPayment As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupSecond As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _groupBilling As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _itemPayment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _textCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _itemCity As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _textPostCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textProvince As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textCountry As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookupCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _itemCountry As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemProvince As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemPostCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _textPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookupBank As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _itemBank As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemPhone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _buttonSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _memoNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _memoDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _textReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _dateDocument As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _itemDocumentDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _buttonPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _itemPrint As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _itemSave As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _textNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textSeries As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _itemNumber As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem takes up room in the layout without hosting a control, so it changes where
    ''' neighbouring items sit but carries no value.
    ''' </summary>
    Friend WithEvents _spaceAfterNumber As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _textRevision As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _itemRevision As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _textStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _itemStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _spaceAfterStatus As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _comboType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _textTotalNet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textTotalTax As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A TabbedControlGroup shows its child groups as tab pages, one visible at a time; which
    ''' groups become its pages is set where the layout is built, not by these declarations.
    ''' </summary>
    Friend WithEvents _tabsMain As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents _groupLines As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _itemLines As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _groupFooter As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _itemFooter As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The grid control and the grid view are separate objects: the view only displays the grid's
    ''' data once it is attached as one of the grid's views.
    ''' </summary>
    Friend WithEvents _gridLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _groupGrid As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _itemGrid As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The declared element type is untyped, so nothing here fixes which persistent class the rows
    ''' collection holds or what criteria it loads with.
    ''' </summary>
    Friend WithEvents _rowsCollection As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' A GridColumn shows data only after it is added to a view's column collection and given a
    ''' field name; these four fields are just the references.
    ''' </summary>
    Friend WithEvents _columnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _columnPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _buttonAddLine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _itemAddLine As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _buttonRemoveLine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _itemRemoveLine As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _textFilter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _itemFilter As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This is the second tab group, separate from _tabsMain, so selecting a page in one does not
    ''' change the selected page of the other.
    ''' </summary>
    Friend WithEvents _tabsDetails As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents _groupDetailsTab As DevExpress.XtraLayout.LayoutControlGroup
End Class
