Partial Public NotInheritable Class ExpenseDocumentForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Clicking it runs AddExpenseLine, which edits a line in a throwaway unit of work and copies
    ''' only its values into a new line in ItemsCollection.
    ''' </summary>
    Friend WithEvents AddLineButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AdvancedGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend CategoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' CodeEditor shows the gross total, the sum of importoIvato over all lines, written by
    ''' RecalculateTotals after every add or delete.
    ''' </summary>
    Friend WithEvents CodeEditor As DevExpress.XtraEditors.TextEdit
    Friend CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EndDateEditor As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GeneralGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' ItemsCollection holds the expense lines (documentoDiSpesa_Rig) in memory until the dialog is
    ''' confirmed; SaveExpenseLines then finds or creates each stored line by its gid.
    ''' </summary>
    Friend WithEvents ItemsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents LineDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineDiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineNoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LinePriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineProductColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineTaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineUnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' LinesCollection holds the due dates (documentoDiSpesa_Scadenza), and their importoIvato must
    ''' add up exactly to the header total before saving. It is not declared WithEvents, so no
    ''' Handles clause can bind to its events.
    ''' </summary>
    Friend LinesCollection As DevExpress.Xpo.XPCollection
    Friend LinesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LinesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LinesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LinesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpEditor As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' On Load the form opens AdvancedGroup as the selected tab.
    ''' </summary>
    Friend WithEvents MainTabs As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesEditor As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OwnerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OwnerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OwnerRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents OwnerView As DevExpress.Xpo.XPView
    Friend WithEvents PriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityEditor As DevExpress.XtraEditors.SpinEdit
    Friend QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Records As DevExpress.Xpo.XPCollection
    Friend WithEvents RemarkItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Clicking it runs DeleteExpenseLine, which acts on the focused row of ItemsGridView and then
    ''' recalculates the totals.
    ''' </summary>
    Friend WithEvents RemoveLineButton As DevExpress.XtraEditors.SimpleButton
    Friend RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchEditor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SearchGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItemOne As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SpacerItemTwo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StartDateEditor As DevExpress.XtraEditors.DateEdit
    Friend StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' StatusView is reloaded when the line editor reports that it added an account, so the new
    ''' account becomes visible in this form.
    ''' </summary>
    Friend WithEvents StatusView As DevExpress.Xpo.XPView
    Friend WithEvents TaxItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' TitleEditor shows the net total, the sum of importoNetto over all lines, from
    ''' RecalculateTotals.
    ''' </summary>
    Friend WithEvents TitleEditor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' TypeEditor gets the focus each time the form is shown.
    ''' </summary>
    Friend WithEvents TypeEditor As DevExpress.XtraEditors.ImageComboBoxEdit
    ''' <summary>
    ''' Shadows hides the base class member named CancelButton, so code that reaches the form
    ''' through a ToolbarForm reference still sees the base member, not this field.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Returns the base class's _Session field unchanged.
    ''' </summary>
    Friend Function GetSession() As DevExpress.Xpo.Session
        Return MyBase._Session
    End Function
    Friend Function GetBarManager() As DevExpress.XtraBars.BarManager
        Return _BarManager1
    End Function
    Friend Function GetRecords() As DevExpress.Xpo.XPCollection
        Return Records
    End Function
    Friend Function GetItemsCollection() As DevExpress.Xpo.XPCollection
        Return ItemsCollection
    End Function
    Friend Function GetLinesCollection() As DevExpress.Xpo.XPCollection
        Return LinesCollection
    End Function
    Friend Function GetAccountingAccounts() As DevExpress.Xpo.XPCollection
        Return AccountingAccounts
    End Function
    Friend Function GetPaymentMethods() As DevExpress.Xpo.XPCollection
        Return PaymentMethods
    End Function
    ''' <summary>
    ''' Returns ItemsGrid; LinesGrid is not reachable through this accessor.
    ''' </summary>
    Friend Function GetLinesGrid() As DevExpress.XtraGrid.GridControl
        Return ItemsGrid
    End Function
    Friend Function GetLinesGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return LinesGridView
    End Function
    ''' <summary>
    ''' LinesGridView is WithEvents, so assigning a new view moves every Handles-clause handler from
    ''' the old view to the new one, and passing Nothing unhooks them all.
    ''' </summary>
    Friend Sub SetLinesGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        LinesGridView = value
    End Sub
    Friend Function GetPaymentLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return PaymentLookUp
    End Function
    ''' <summary>
    ''' PaymentLookUp is WithEvents, so the editor assigned here takes over HandleNewPaymentValue
    ''' for its ProcessNewValue event, and the old editor stops raising it.
    ''' </summary>
    Friend Sub SetPaymentLookUp(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        PaymentLookUp = value
    End Sub
    Friend Function GetLookUpEditor() As DevExpress.XtraEditors.LookUpEdit
        Return LookUpEditor
    End Function
    ''' <summary>
    ''' Because LookUpEditor is WithEvents, the assignment also rebinds any handlers declared with
    ''' Handles LookUpEditor to the new editor.
    ''' </summary>
    Friend Sub SetLookUpEditor(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        LookUpEditor = value
    End Sub
    Friend Function GetSearchEditor() As DevExpress.XtraEditors.ButtonEdit
        Return SearchEditor
    End Function
    Friend Function GetInternalIdEdit() As DevExpress.XtraEditors.TextEdit
        Return InternalIdEdit
    End Function
    ''' <summary>
    ''' The document date is read from StartDateEditor.
    ''' </summary>
    Friend Function GetDocumentDateEdit() As DevExpress.XtraEditors.DateEdit
        Return StartDateEditor
    End Function
    ''' <summary>
    ''' This accessor and GetInstallmentCountItem both return the same QuantityEditor, so a value
    ''' set through one is seen through the other.
    ''' </summary>
    Friend Function GetCountEdit() As DevExpress.XtraEditors.SpinEdit
        Return QuantityEditor
    End Function
    Friend Function GetProtocolNumberEdit() As DevExpress.XtraEditors.SpinEdit
        Return ProtocolNumberEdit
    End Function
    Friend Function GetEndDateEditor() As DevExpress.XtraEditors.DateEdit
        Return EndDateEditor
    End Function
    Friend Function GetInstallmentCountItem() As DevExpress.XtraEditors.SpinEdit
        Return QuantityEditor
    End Function
    ''' <summary>
    ''' Returns the SearchItem layout item.
    ''' </summary>
    Friend Function GetLinkedDocumentItem() As DevExpress.XtraLayout.LayoutControlItem
        Return SearchItem
    End Function
End Class
