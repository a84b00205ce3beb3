' Declares a sealed configuration window derived from MainForm that holds references to DevExpress
' layout containers, editors, grid parts and XPO collections, plus a few private state fields.
' Construction always goes through the parameterless constructor, which runs InitializeComponent.
' The Boolean overload chains to it first and only then records the read-only flag. Disposal
' releases the component container when managed resources are being disposed, then hands off to
' the base class. Many editor fields have a matching LayoutControlItem field, and groups, tabbed
' groups, spacers and label items arrange those items.
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ConfigurationForm
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so a Nothing container is never touched. When disposing is
        ' False, the managed container is left alone and only the base call runs.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs on every path, including when the container is Nothing or disposing is False, so
        ' the base class always gets its own cleanup. It runs after the container is released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Root host for every LayoutControlItem, group and spacer declared below. The editors are
    ''' positioned through items in this control rather than by their own bounds.
    ''' </summary>
    Private _layoutControl As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Top-level group of the layout control; the tabbed groups and nested groups sit beneath it.
    ''' </summary>
    Private _rootGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Editor and its layout item are separate objects: the ComboBoxEdit holds the value and
    ''' _modeItem places it. Renaming or removing one without the other leaves the layout and the
    ''' editor out of step.
    ''' </summary>
    Private _modeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Private _nameTextEdit As DevExpress.XtraEditors.TextEdit
    Private _descriptionTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A TabbedControlGroup shows its child LayoutControlGroups as tab pages, so groups such as the
    ''' general and advanced ones appear as tabs rather than stacked sections.
    ''' </summary>
    Private _mainTabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Private _generalGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _advancedGroup As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Layout items in this block carry captions and sizing for the editors declared just above
    ''' them.
    ''' </summary>
    Private _modeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _nameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _descriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Private _categoryGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _categoryItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryNameTextEdit As DevExpress.XtraEditors.TextEdit
    Private _categoryCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Private _categoryNameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryAddButton As DevExpress.XtraEditors.SimpleButton
    Private _categoryRemoveButton As DevExpress.XtraEditors.SimpleButton
    Private _categoryAddItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryRemoveItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryHintLabel As DevExpress.XtraEditors.LabelControl
    Private _categoryHintItem As DevExpress.XtraLayout.LayoutControlItem
    Private _categoryNotesTextEdit As DevExpress.XtraEditors.TextEdit
    Private _pathButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Private _pathGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _pathOptionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _pathDetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _pathItem As DevExpress.XtraLayout.LayoutControlItem
    Private _pathDetailsItem As DevExpress.XtraLayout.LayoutControlItem
    Private _limitsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _maxItemsSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _templateButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Private _timeoutSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _timeoutItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem holds no control; it only takes up room in the layout so neighbouring items
    ''' keep their alignment.
    ''' </summary>
    Private _timeoutSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _retryGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _retryResetButton As DevExpress.XtraEditors.SimpleButton
    Private _retryResetItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' SimpleLabelItem shows caption text directly in the layout without a separate LabelControl
    ''' editor.
    ''' </summary>
    Private _retryLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Private _retrySpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _hostGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _hostTestButton As DevExpress.XtraEditors.SimpleButton
    Private _hostNameTextEdit As DevExpress.XtraEditors.TextEdit
    Private _hostPortTextEdit As DevExpress.XtraEditors.TextEdit
    Private _hostUserTextEdit As DevExpress.XtraEditors.TextEdit
    Private _hostNameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _hostPortItem As DevExpress.XtraLayout.LayoutControlItem
    Private _hostUserItem As DevExpress.XtraLayout.LayoutControlItem
    Private _hostPasswordItem As DevExpress.XtraLayout.LayoutControlItem
    Private _hostSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _hostTrailingSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _logLevelComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Private _logLevelItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logFormatComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Private _logFormatItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logRetentionSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _logRetentionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logTargetComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Private _logTargetItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logEncodingComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Private _logEncodingItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logFileTextEdit As DevExpress.XtraEditors.TextEdit
    Private _logFileItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logPrefixTextEdit As DevExpress.XtraEditors.TextEdit
    Private _logPrefixItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logRotationRadioGroup As DevExpress.XtraEditors.RadioGroup
    Private _logRotationItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logOpenButton As DevExpress.XtraEditors.SimpleButton
    Private _logOpenItem As DevExpress.XtraLayout.LayoutControlItem
    Private _logNoteLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Private _logClearButton As DevExpress.XtraEditors.SimpleButton
    Private _logFooterLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Private _displayToolbarPositionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _displayStartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Private _displayTimeZoneRadioGroup As DevExpress.XtraEditors.RadioGroup
    Private _displayEndTimeEdit As DevExpress.XtraEditors.TimeEdit
    Private _displayAllDayCheckEdit As DevExpress.XtraEditors.CheckEdit
    Private _displayWorkStartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Private _displayWorkEndTimeEdit As DevExpress.XtraEditors.TimeEdit
    ''' <summary>
    ''' Comes from the scheduler UI library rather than XtraEditors, so this form depends on that
    ''' assembly as well as the editors and layout ones.
    ''' </summary>
    Private _displayWeekDaysCheckEdit As DevExpress.XtraScheduler.UI.WeekDaysCheckEdit
    Private _workWeekGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _workWeekDaysItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workStartItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workEndItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workBreakItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _workLunchItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workOvertimeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workNoteItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Lookup editor whose list comes from a data source; the XPO collection declared next is an
    ''' XPCollection of persistent objects.
    ''' </summary>
    Private _workLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' XPCollection loads persistent objects through XPO, so filling or reading it requires a
    ''' working XPO session and data layer.
    ''' </summary>
    Private _workCollection As DevExpress.Xpo.XPCollection
    Private _workLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workViewRadioGroup As DevExpress.XtraEditors.RadioGroup
    Private _workViewItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workRefreshButton As DevExpress.XtraEditors.SimpleButton
    Private _workRefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Private _workSpacerBottomItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _workFirstTextEdit As DevExpress.XtraEditors.TextEdit
    Private _workSecondTextEdit As DevExpress.XtraEditors.TextEdit
    Private _workThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Private _historyGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _historyFirstItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historySecondItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyThirdItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historySortRadioGroup As DevExpress.XtraEditors.RadioGroup
    Private _historySortItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyEnabledToggleSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _historyEnabledItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyLimitSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _historyListGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _historyListItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyListLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' GridControl draws the data and GridView supplies rows and columns; the columns below belong
    ''' to the view, not to the control.
    ''' </summary>
    Private _historyGridControl As DevExpress.XtraGrid.GridControl
    Private _historyGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _historyExportButton As DevExpress.XtraEditors.SimpleButton
    Private _historyActionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _historyExportItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyGridItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Second XPO collection on the form, kept separate from the work collection so each can be
    ''' loaded on its own.
    ''' </summary>
    Private _historyCollection As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Grid columns in this block bind by field name to whatever the view shows; a column whose
    ''' field name matches no property shows empty cells.
    ''' </summary>
    Private _historyDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _historyUserColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _historyFilterToggleSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _historyFilterItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyActionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _historyAutoScrollToggleSwitch As DevExpress.XtraEditors.ToggleSwitch
    Private _historySpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _historyDetailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _historyClearButton As DevExpress.XtraEditors.SimpleButton
    Private _historyClearItem As DevExpress.XtraLayout.LayoutControlItem
    Private _historyFolderButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Private _historyCapacitySpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _historyPrefixTextEdit As DevExpress.XtraEditors.TextEdit
    Private _historySuffixTextEdit As DevExpress.XtraEditors.TextEdit
    Private _summaryGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _summaryTotalItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summaryCountItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summaryTabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Private _summaryDetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _summaryNameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summaryOwnerItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summaryStatusItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summaryDateItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summaryNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Private _summarySpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _summaryFlagItem As DevExpress.XtraLayout.LayoutControlItem

#Region "Field"
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string calls on it before the first
    ''' assignment do not hit a null reference.
    ''' </summary>
    Dim _currentCustomerText As String = String.Empty
    ''' <summary>
    ''' Boolean state fields in this region all start False and change only through code that
    ''' assigns them.
    ''' </summary>
    Dim _isLoaded As Boolean = False
    ''' <summary>
    ''' No initializer, so it holds the default value of its type until assigned.
    ''' </summary>
    Dim _currentProfile As SalesDiscounts.DisplayMode
    ''' <summary>
    ''' Set only by the Boolean constructor; the parameterless constructor leaves it False.
    ''' </summary>
    Dim _isReadOnly As Boolean = False
    Dim _isBusy As Boolean = False
    Dim _isDirty As Boolean = False
#End Region
    ''' <summary>
    ''' The only constructor that runs InitializeComponent, so every instance, whichever overload is
    ''' used, ends up here.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Overload taking the read-only flag; with True the form is marked read-only, with False the
    ''' result matches the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal isReadOnly As Boolean)
        ' In Visual Basic a call to another constructor must be the first statement, so component
        ' setup always finishes before the flag is stored.
        Me.New()
        ' Assigned after InitializeComponent has returned, so any code running during component
        ' setup still sees the default False.
        _isReadOnly = isReadOnly
    End Sub
End Class
