' The fields and accessors that DocumentsUserControl's pieces use.
Partial Class DocumentsUserControl

    ''' <summary>
    ''' Shadows hides the inherited member named Layout (the Control.Layout event) inside this
    ''' class. The bare name Layout here therefore means this LayoutControl, and the base event can
    ''' still be reached through MyBase.
    ''' </summary>
    Friend Shadows Layout As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' None of these fields is declared WithEvents, so no Handles clause can bind to them. Their
    ''' events reach the handlers of the other pieces only through the AddHandler calls in
    ''' WireEvents.
    ''' </summary>
    Friend BottomDock As DevExpress.XtraBars.BarDockControl
    Friend CategoryColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend CategoryColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend CategoryColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend CategoryColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend CategoryItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' CategoryLookup carries three handlers from WireEvents: button click, value change and popup
    ''' query. Other pieces reach it as GetAccountFilterEdit, so both names refer to this one
    ''' editor.
    ''' </summary>
    Friend CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend CategoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend ChartButton1 As DevExpress.XtraEditors.SimpleButton
    Friend ChartButton1Item As DevExpress.XtraLayout.LayoutControlItem
    Friend ChartButton2 As DevExpress.XtraEditors.SimpleButton
    Friend ChartButton2Item As DevExpress.XtraLayout.LayoutControlItem
    Friend ChartButton3 As DevExpress.XtraEditors.SimpleButton
    Friend ChartButton3Item As DevExpress.XtraLayout.LayoutControlItem
    Friend ChartGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend ChartItem As DevExpress.XtraLayout.LayoutControlItem
    Friend ChartSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend ClearItem As DevExpress.XtraLayout.LayoutControlItem
    Friend ColumnField As DevExpress.XtraPivotGrid.PivotGridField
    Friend ColumnField2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend DataField As DevExpress.XtraPivotGrid.PivotGridField
    Friend DataField2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend DateGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend DetailColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend DetailColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend DetailColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend DetailColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend DetailColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend ExportColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend LeftDock As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' LeftToggle and RightToggle are handed out as InvoicesSwitch and CreditNotesSwitch. Each has
    ''' its own CheckedChanged handler, so a change to one does not by itself run the other's
    ''' handler.
    ''' </summary>
    Friend LeftToggle As DevExpress.XtraEditors.ToggleSwitch
    Friend LeftToggleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend LookupEditor As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend LookupKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend LookupNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend LookupView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Lookups, PaymentRecords, Records, StaffRecords and Stations are the XPO collections. Other
    ''' pieces reach them as GetLookups, GetReasons, GetRecords, AnnotationCollection and
    ''' GetDestinations, so a search for their uses has to go through those accessor names.
    ''' </summary>
    Friend Lookups As DevExpress.Xpo.XPCollection
    Friend MainBar As DevExpress.XtraBars.Bar
    Friend MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend MenuButton1 As DevExpress.XtraEditors.SimpleButton
    Friend MenuButton1Item As DevExpress.XtraLayout.LayoutControlItem
    Friend MenuButton2 As DevExpress.XtraEditors.SimpleButton
    Friend MenuButton2Item As DevExpress.XtraLayout.LayoutControlItem
    Friend MenuButton3 As DevExpress.XtraEditors.SimpleButton
    Friend MenuButton3Item As DevExpress.XtraLayout.LayoutControlItem
    Friend MenuDropDown As DevExpress.XtraEditors.DropDownButton
    Friend MenuDropDownItem As DevExpress.XtraLayout.LayoutControlItem
    Friend OptionsDropDown As DevExpress.XtraEditors.DropDownButton
    Friend OptionsDropDownItem As DevExpress.XtraLayout.LayoutControlItem
    Friend PageTabs As DevExpress.XtraLayout.TabbedControlGroup
    Friend PaymentRecords As DevExpress.Xpo.XPCollection
    Friend Pivot2Button As DevExpress.XtraEditors.SimpleButton
    Friend Pivot2ButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend Pivot2Group As DevExpress.XtraLayout.LayoutControlGroup
    Friend Pivot2Item As DevExpress.XtraLayout.LayoutControlItem
    Friend Pivot2Spacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend PivotButton As DevExpress.XtraEditors.SimpleButton
    Friend PivotButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend PivotColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend PivotColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend PivotColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend PivotColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend PivotColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend PivotGrid2 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend PivotGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend PivotItem As DevExpress.XtraLayout.LayoutControlItem
    Friend PivotSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend PivotStationItem As DevExpress.XtraLayout.LayoutControlItem
    Friend PivotStationLookup As DevExpress.XtraEditors.LookUpEdit
    Friend PopupContainer As DevExpress.XtraBars.PopupControlContainer
    Friend PopupGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend PopupLayout As DevExpress.XtraLayout.LayoutControl
    Friend PrintButton2 As DevExpress.XtraEditors.SimpleButton
    Friend PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend RangeButton As DevExpress.XtraEditors.SimpleButton
    Friend RangeButtonItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' RangeFlyout is returned by GetDateRangeFlyout. RangeButton's click goes to
    ''' HideDateRangePopup, which is the only handler in WireEvents tied to the date-range controls.
    ''' </summary>
    Friend RangeFlyout As DevExpress.Utils.FlyoutPanel
    Friend RangeFlyoutControl As DevExpress.Utils.FlyoutPanelControl
    ''' <summary>
    ''' RangePanel has the program's own DateRangePanel type, not a DevExpress one.
    ''' </summary>
    Friend RangePanel As DateRangePanel
    Friend RecordColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend RecordColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' RecordGrid and RecordView are exposed separately. GetRecordView returns whatever view the
    ''' field holds now, which may differ from the one WireEvents subscribed to if SetRecordView has
    ''' run since.
    ''' </summary>
    Friend RecordGrid As DevExpress.XtraGrid.GridControl
    Friend RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend Records As DevExpress.Xpo.XPCollection
    Friend RightDock As DevExpress.XtraBars.BarDockControl
    Friend RightToggle As DevExpress.XtraEditors.ToggleSwitch
    Friend RightToggleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend RowField As DevExpress.XtraPivotGrid.PivotGridField
    Friend RowField2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend SearchButton2 As DevExpress.XtraEditors.SimpleButton
    Friend SearchItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Session is a plain field behind GetSession and SetSession. Nothing in this code ties its
    ''' value to the XPO collections declared alongside it.
    ''' </summary>
    Friend Session As DevExpress.Xpo.Session
    Friend StaffRecords As DevExpress.Xpo.XPCollection
    Friend StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend StationItem As DevExpress.XtraLayout.LayoutControlItem
    Friend StationLookup As DevExpress.XtraEditors.LookUpEdit
    Friend Stations As DevExpress.Xpo.XPCollection
    Friend SummaryButton1 As DevExpress.XtraEditors.SimpleButton
    Friend SummaryButton1Item As DevExpress.XtraLayout.LayoutControlItem
    Friend SummaryButton2 As DevExpress.XtraEditors.SimpleButton
    Friend SummaryButton2Item As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' SummaryCheckButton is handed out as GetLockButton, and its CheckedChanged runs
    ''' ToggleReadOnlyMode. Its state therefore lives in Checked rather than in a click.
    ''' </summary>
    Friend SummaryCheckButton As DevExpress.XtraEditors.CheckButton
    Friend SummaryCheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend SummaryGrid As DevExpress.XtraGrid.GridControl
    Friend SummaryGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend SummaryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend SummarySpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend SummaryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend ToolbarManager As DevExpress.XtraBars.BarManager
    Friend TopDock As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Each Get accessor returns the field itself, so callers share the same control or collection
    ''' instance and see later changes to it. A field that is still Nothing is returned as Nothing.
    ''' </summary>
    Friend Function GetChartGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return ChartGroup
    End Function
    Friend Function GetClearButton() As DevExpress.XtraEditors.SimpleButton
        Return ClearButton
    End Function
    Friend Function GetConfirmButton() As DevExpress.XtraEditors.SimpleButton
        Return ConfirmButton
    End Function
    Friend Function GetDataField() As DevExpress.XtraPivotGrid.PivotGridField
        Return DataField
    End Function
    Friend Function GetDateFromEdit() As DevExpress.XtraEditors.DateEdit
        Return EndDateEdit
    End Function
    Friend Function GetExportColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return ExportColumn
    End Function
    Friend Function GetLookups() As DevExpress.Xpo.XPCollection
        Return Lookups
    End Function
    Friend Function GetPageTabs() As DevExpress.XtraLayout.TabbedControlGroup
        Return PageTabs
    End Function
    Friend Function GetPivotGrid() As DevExpress.XtraPivotGrid.PivotGridControl
        Return PivotGrid
    End Function
    Friend Function GetPivotGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return PivotGroup
    End Function
    Friend Function GetPrintButton() As DevExpress.XtraEditors.SimpleButton
        Return PrintButton
    End Function
    ''' <summary>
    ''' The document date and number columns are picked by position in the RecordColumn series (11
    ''' and 6). If those columns are renumbered, only these two accessors change for the callers
    ''' that use them.
    ''' </summary>
    Friend Function GetDocumentDateColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return RecordColumn11
    End Function
    Friend Function GetDocumentNumberColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return RecordColumn6
    End Function
    Friend Function GetRecordGrid() As DevExpress.XtraGrid.GridControl
        Return RecordGrid
    End Function
    Friend Function GetRecordView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return RecordView
    End Function
    ''' <summary>
    ''' Replacing RecordView does not move the RowUpdated, CellValueChanged, ShowingEditor and
    ''' MasterRowGetRelationName handlers. AddHandler in WireEvents bound them to the view object
    ''' present then, so a new view receives none of them unless it is subscribed again.
    ''' </summary>
    Friend Sub SetRecordView(value As DevExpress.XtraGrid.Views.Grid.GridView)
        RecordView = value
    End Sub
    Friend Function GetRecords() As DevExpress.Xpo.XPCollection
        Return Records
    End Function
    Friend Function GetSearchButton2() As DevExpress.XtraEditors.SimpleButton
        Return SearchButton2
    End Function
    ''' <summary>
    ''' Returns whatever SetSession last stored, or the initial value if SetSession was never
    ''' called.
    ''' </summary>
    Friend Function GetSession() As DevExpress.Xpo.Session
        Return Session
    End Function
    ''' <summary>
    ''' Only the field is reassigned; any object that captured the previous Session beforehand keeps
    ''' it.
    ''' </summary>
    Friend Sub SetSession(value As DevExpress.Xpo.Session)
        Session = value
    End Sub
    Friend Function GetSummaryGrid() As DevExpress.XtraGrid.GridControl
        Return SummaryGrid
    End Function
    Friend Function GetSummaryGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return SummaryGroup
    End Function
    Friend Function GetSummaryView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return SummaryView
    End Function

    ' The same controls under the names the code uses.
    Friend Function GetDateToEdit() As DevExpress.XtraEditors.DateEdit
        Return StartDateEdit
    End Function
    Friend Function InvoicesSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return LeftToggle
    End Function
    Friend Function CreditNotesSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return RightToggle
    End Function
    Friend Function GetAccountFilterEdit() As DevExpress.XtraEditors.GridLookUpEdit
        Return CategoryLookup
    End Function
    ''' <summary>
    ''' RegisterEdit returns StationLookup, whose EditValueChanged is wired to HandleFilterChanged.
    ''' </summary>
    Friend Function RegisterEdit() As DevExpress.XtraEditors.LookUpEdit
        Return StationLookup
    End Function
    Friend Function GetPivotStationLookup() As DevExpress.XtraEditors.LookUpEdit
        Return PivotStationLookup
    End Function
    Friend Function AnnotationCollection() As DevExpress.Xpo.XPCollection
        Return StaffRecords
    End Function
    Friend Function AnnotationItem() As DevExpress.XtraLayout.LayoutControlItem
        Return PivotStationItem
    End Function
    Friend Function WarehouseField() As DevExpress.XtraPivotGrid.PivotGridField
        Return ColumnField
    End Function
    Friend Function PaymentsItem() As DevExpress.XtraLayout.LayoutControlItem
        Return Pivot2Item
    End Function
    Friend Function GetDateRangeFlyout() As DevExpress.Utils.FlyoutPanel
        Return RangeFlyout
    End Function
    Friend Function GetDestinations() As DevExpress.Xpo.XPCollection
        Return Stations
    End Function
    Friend Function GetReasons() As DevExpress.Xpo.XPCollection
        Return PaymentRecords
    End Function
    Friend Function GetListGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return Pivot2Group
    End Function
    Friend Function GetLockButton() As DevExpress.XtraEditors.CheckButton
        Return SummaryCheckButton
    End Function
    Friend Function GetPopupMenu() As DevExpress.XtraBars.PopupControlContainer
        Return PopupContainer
    End Function
    Friend Function GetSecondDataField() As DevExpress.XtraPivotGrid.PivotGridField
        Return DataField2
    End Function

    ' The events the handlers of the other pieces need; called at the end of InitializeComponent.
    Private Sub WireEvents()
        ' This must run once per control instance. A second call would attach every handler again,
        ' and each event would then run its handler twice. The fields must already hold their
        ' controls, since AddHandler on a field that is Nothing throws NullReferenceException.
        AddHandler LeftToggle.CheckedChanged, AddressOf ActivateFirstSwitch
        AddHandler RightToggle.CheckedChanged, AddressOf ActivateSecondSwitch
        AddHandler CategoryLookup.ButtonClick, AddressOf ClearEditValueOnButton
        AddHandler CategoryLookup.EditValueChanged, AddressOf FilterByEditValue
        AddHandler CategoryLookup.QueryPopUp, AddressOf FitPopupToEditWidth
        AddHandler StationLookup.EditValueChanged, AddressOf HandleFilterChanged
        ' Both handlers sit on the same event, and delegates added this way run in the order they
        ' were added. UpdateTabControls therefore finishes before SelectedTabChanged starts, and
        ' swapping these two lines swaps that order.
        AddHandler PageTabs.SelectedPageChanged, AddressOf UpdateTabControls
        AddHandler PageTabs.SelectedPageChanged, AddressOf SelectedTabChanged
        ' RowUpdated and CellValueChanged are separate events, so SaveRowModifiedDate and
        ' UpdateDocumentNumber are independent subscriptions. ShowingEditor passes cancelable
        ' event args, which lets ValidateFocusedDocument stop the editor from opening.
        AddHandler RecordView.RowUpdated, AddressOf SaveRowModifiedDate
        AddHandler RecordView.CellValueChanged, AddressOf UpdateDocumentNumber
        AddHandler RecordView.ShowingEditor, AddressOf ValidateFocusedDocument
        ' MasterRowGetRelationName lets SetMasterRowRelationName supply the relation name that the
        ' grid uses to choose a master row's detail.
        AddHandler RecordView.MasterRowGetRelationName, AddressOf SetMasterRowRelationName
        AddHandler SummaryCheckButton.CheckedChanged, AddressOf ToggleReadOnlyMode
        AddHandler RangeButton.Click, AddressOf HideDateRangePopup
        AddHandler SearchButton.Click, AddressOf RunTabPageAction
        AddHandler SearchButton2.Click, AddressOf EditActiveFilter
        ' The four print-type buttons each have a separate preview handler, so changing one
        ' preview leaves the others as they are.
        AddHandler PrintButton.Click, AddressOf PrintMainGridPreview
        AddHandler PrintButton2.Click, AddressOf PrintDetailPreview
        AddHandler PivotButton.Click, AddressOf PrintSummaryPreview
        AddHandler Pivot2Button.Click, AddressOf PrintListPreview
        ' From RangeButton on, every Click handler is attached to exactly one button, and each
        ' button gets exactly one Click handler.
        AddHandler ExportButton.Click, AddressOf ExportDocumentsReport
        AddHandler ConfirmButton.Click, AddressOf IssueInvoice
        AddHandler SummaryButton1.Click, AddressOf EditSelectedDocument
        AddHandler SummaryButton2.Click, AddressOf DeleteDocument
        AddHandler ChartButton1.Click, AddressOf ShowRelatedDocuments
        AddHandler ChartButton2.Click, AddressOf ShowDocumentsReport
        AddHandler ChartButton3.Click, AddressOf ShowGridCustomization
        AddHandler MenuButton1.Click, AddressOf SendElectronicInvoice
        AddHandler MenuButton2.Click, AddressOf ImportFatturaMetadata
        AddHandler MenuButton3.Click, AddressOf OnViewInvoiceClick
        AddHandler ClearButton.Click, AddressOf ShowLayoutCustomization
    End Sub
End Class
