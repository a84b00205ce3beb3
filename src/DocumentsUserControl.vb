' A Windows user control that holds the designer-built UI: a record grid, a pivot grid with its
' own XPO collection, a date-range filter flyout and popup, and export, print, archive and send
' buttons laid out by XtraLayout. The constructor runs InitializeComponent first and then, through
' accessor methods, seeds the date range and switches. It reads a license status once and uses it
' to set IsEditable, which decides whether a message is shown and a capped lookup load runs.
' Finally it sets empty-cell text on two data fields and forces the grid to initialize.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DocumentsUserControl
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-owned controls, columns and XPO collections; they are created and wired inside
    ''' InitializeComponent, so they are Nothing until that call has run.
    ''' </summary>
    Private _descriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _subcategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _discountRateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _salesCollection As DevExpress.Xpo.XPCollection
    Private _salesTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _exportMenuButton As DevExpress.XtraEditors.DropDownButton
    Private _exportMenuItem As DevExpress.XtraLayout.LayoutControlItem
    Private _spacerItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Private _autoRefreshToggle As DevExpress.XtraEditors.CheckButton
    Private _autoRefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Private _applyFilterButton As DevExpress.XtraEditors.SimpleButton
    Private _applyFilterItem As DevExpress.XtraLayout.LayoutControlItem
    Private _resetFilterButton As DevExpress.XtraEditors.SimpleButton
    Private _resetFilterItem As DevExpress.XtraLayout.LayoutControlItem
    Private _spacerItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Private _periodLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _periodLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _periodCollection As DevExpress.Xpo.XPCollection
    Private _filterGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _filterToggleButton As DevExpress.XtraEditors.SimpleButton
    Private _filterToggleItem As DevExpress.XtraLayout.LayoutControlItem
    Private _filterFlyout As DevExpress.Utils.FlyoutPanel
    Private _filterFlyoutControl As DevExpress.Utils.FlyoutPanelControl
    Private _filterPanelContent As DateRangePanel
    Private _columnsMenuButton As DevExpress.XtraEditors.DropDownButton
    Private _columnsMenuItem As DevExpress.XtraLayout.LayoutControlItem
    Private _filterPopup As DevExpress.XtraBars.PopupControlContainer
    Private _filterLayout As DevExpress.XtraLayout.LayoutControl
    Private _filterCloseButton As DevExpress.XtraEditors.SimpleButton
    Private _filterLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _filterCloseItem As DevExpress.XtraLayout.LayoutControlItem
    Private _filterResetButton As DevExpress.XtraEditors.SimpleButton
    Private _filterResetItem As DevExpress.XtraLayout.LayoutControlItem
    Private _customerNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _countryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _cityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _postalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _spacerItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Private _sendButton As DevExpress.XtraEditors.SimpleButton
    Private _sendItem As DevExpress.XtraLayout.LayoutControlItem
    Private _channelColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _priorityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _ownerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _archiveButton As DevExpress.XtraEditors.SimpleButton
    Private _archiveItem As DevExpress.XtraLayout.LayoutControlItem
    Private _chartGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _chartPivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Private _chartItem As DevExpress.XtraLayout.LayoutControlItem
    Private _chartCollection As DevExpress.Xpo.XPCollection
    Private _chartRowField As DevExpress.XtraPivotGrid.PivotGridField
    Private _chartColumnField As DevExpress.XtraPivotGrid.PivotGridField
    Private _chartValueField As DevExpress.XtraPivotGrid.PivotGridField
    Private _chartLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _chartRefreshButton As DevExpress.XtraEditors.SimpleButton
    Private _chartRefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Private _spacerItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Private _chartLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _chartColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _chartExportButton As DevExpress.XtraEditors.SimpleButton
    Private _chartExportItem As DevExpress.XtraLayout.LayoutControlItem
    Private _chartPrintButton As DevExpress.XtraEditors.SimpleButton
    Private _chartPrintItem As DevExpress.XtraLayout.LayoutControlItem
    Private _chartNoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _chartCloseButton As DevExpress.XtraEditors.SimpleButton
    Private _chartCloseItem As DevExpress.XtraLayout.LayoutControlItem
    Private _liveUpdateSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _compactViewSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _liveUpdateItem As DevExpress.XtraLayout.LayoutControlItem
    Private _compactViewItem As DevExpress.XtraLayout.LayoutControlItem

    Protected Friend Caption As String
    Dim PaymentView As DevExpress.Xpo.XPDataView = Nothing

    Dim DocumentView As DevExpress.Xpo.XPDataView = Nothing

    ''' <summary>
    ''' Starts at relCiclicaMensile, which is also the value the constructor falls back to if the
    ''' license query throws.
    ''' </summary>
    Dim _licenseStatus As LicenseStatus = LicenseStatus.relCiclicaMensile

    ''' <summary>
    ''' Defaults to True and keeps that value unless the license check in the constructor sets it to
    ''' False.
    ''' </summary>
    Dim IsEditable As Boolean = True
    ''' <summary>
    ''' The order matters here: every accessor below reaches controls that only exist after
    ''' InitializeComponent has run.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GetDateFromEdit().EditValue = Today
        GetDateToEdit().EditValue = Today

        ' Both switches start on, so invoices and credit notes are both included by default.
        InvoicesSwitch().IsOn = True
        CreditNotesSwitch().IsOn = True


        ' Any exception from the query is swallowed, and the status becomes relCiclicaMensile.
        Try
            _licenseStatus = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            _licenseStatus = LicenseStatus.relCiclicaMensile
        End Try


        ' IsEditable becomes False only when the status is allowed and the clock is not expired.
        ' For an allowed status with an expired clock it is set to True again, and for a status
        ' that is not allowed the default True stands.
        If AppPaths.IsStateAllowed(_licenseStatus) Then
            If Not AppPaths.IsClockExpired() Then
                IsEditable = False
            Else
                IsEditable = True
            End If
        End If

        ' When IsEditable is True, an information box is shown with captions from the resource
        ' resolver, and the lookup collection is loaded with at most 3 objects.
        If IsEditable Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358744833), ResourceStringResolver.GetString(358637498), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            GetLookups().TopReturnedObjects = 3
            GetLookups().Load()
        End If

        ' The same resource format string is filled with a decimal zero for both fields, so empty
        ' cells in both show the same zero text.
        GetDataField().EmptyCellText = String.Format(ResourceStringResolver.GetString(358724838), 0D)
        GetSecondDataField().EmptyCellText = String.Format(ResourceStringResolver.GetString(358724838), 0D)

        ' ForceInitialize makes the grid finish its setup now, so it is ready before the control
        ' is first shown.
        GetRecordGrid().ForceInitialize()
    End Sub

    'XtraUserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is disposed only on an explicit Dispose, not during finalization,
        ' and only if it exists. The base Dispose always runs afterwards.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
