<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentRowsForm
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentRowsForm))
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.SettingsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupContainer = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.PopupLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PopupRootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.TodayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectRowsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IssueButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RowsGrid = New DevExpress.XtraGrid.GridControl()
        Me.Rows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.RowsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AuxColumnB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalWithVatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AuxColumnA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AuxColumnC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ApplyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.IssueItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SelectRowsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TodayItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SettingsItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.PopupContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainer.SuspendLayout()
        CType(Me.PopupLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupLayout.SuspendLayout()
        CType(Me.PopupRootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IssueItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectRowsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TodayItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.AllowCustomizationMenu = False
        Me.MainLayout.Controls.Add(Me.SettingsButton)
        Me.MainLayout.Controls.Add(Me.DeleteButton)
        Me.MainLayout.Controls.Add(Me.TodayButton)
        Me.MainLayout.Controls.Add(Me.SelectRowsButton)
        Me.MainLayout.Controls.Add(Me.CustomizeButton)
        Me.MainLayout.Controls.Add(Me.IssueButton)
        Me.MainLayout.Controls.Add(Me.ApplyButton)
        Me.MainLayout.Controls.Add(Me.OkButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.RowsGrid)
        Me.MainLayout.Controls.Add(Me.QuantityEdit)
        Me.MainLayout.Controls.Add(Me.DateEdit)
        Me.MainLayout.Controls.Add(Me.SearchEdit)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsView.HighlightFocusedItem = True
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(908, 396)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'SettingsButton
        '
        Me.SettingsButton.Image = ImageResources.SettingsIcon
        Me.SettingsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SettingsButton.Location = New System.Drawing.Point(12, 12)
        Me.SettingsButton.Name = ResourceStringResolver.GetString(358728440)
        Me.SettingsButton.Size = New System.Drawing.Size(60, 54)
        Me.SettingsButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358922880)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358922980)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SettingsButton.SuperTip = SuperToolTip1
        Me.SettingsButton.TabIndex = 11
        Me.SettingsButton.Text = ResourceStringResolver.GetString(358922812)
        '
        'DeleteButton
        '
        Me.DeleteButton.DropDownControl = Me.PopupContainer
        Me.DeleteButton.Image = ImageResources.DeleteIcon
        Me.DeleteButton.Location = New System.Drawing.Point(408, 346)
        Me.DeleteButton.MenuManager = Me.BarManager
        Me.DeleteButton.Name = ResourceStringResolver.GetString(358758369)
        Me.DeleteButton.Size = New System.Drawing.Size(159, 38)
        Me.DeleteButton.StyleController = Me.MainLayout
        Me.DeleteButton.TabIndex = 15
        Me.DeleteButton.Text = ResourceStringResolver.GetString(358922773)
        '
        'PopupContainer
        '
        Me.PopupContainer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PopupContainer.Controls.Add(Me.PopupLayout)
        Me.PopupContainer.Location = New System.Drawing.Point(0, 0)
        Me.PopupContainer.Manager = Me.BarManager
        Me.PopupContainer.Name = ResourceStringResolver.GetString(358746502)
        Me.PopupContainer.Size = New System.Drawing.Size(250, 66)
        Me.PopupContainer.TabIndex = 6
        Me.PopupContainer.Visible = False
        '
        'PopupLayout
        '
        Me.PopupLayout.Controls.Add(Me.PrintButton)
        Me.PopupLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PopupLayout.Location = New System.Drawing.Point(0, 0)
        Me.PopupLayout.Name = ResourceStringResolver.GetString(358644406)
        Me.PopupLayout.Root = Me.PopupRootGroup
        Me.PopupLayout.Size = New System.Drawing.Size(250, 66)
        Me.PopupLayout.TabIndex = 6
        Me.PopupLayout.Text = ResourceStringResolver.GetString(358644406)
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.PrintIcon
        Me.PrintButton.Location = New System.Drawing.Point(12, 12)
        Me.PrintButton.Name = ResourceStringResolver.GetString(358922756)
        Me.PrintButton.Size = New System.Drawing.Size(226, 38)
        Me.PrintButton.StyleController = Me.PopupLayout
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = ResourceStringResolver.GetString(358922879)
        '
        'PopupRootGroup
        '
        Me.PopupRootGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.PopupRootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PopupRootGroup.GroupBordersVisible = False
        Me.PopupRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrintButtonItem})
        Me.PopupRootGroup.Location = New System.Drawing.Point(0, 0)
        Me.PopupRootGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.PopupRootGroup.Size = New System.Drawing.Size(250, 66)
        Me.PopupRootGroup.Text = ResourceStringResolver.GetString(358746363)
        Me.PopupRootGroup.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644836)
        Me.PrintButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintButtonItem.Name = ResourceStringResolver.GetString(358644836)
        Me.PrintButtonItem.Size = New System.Drawing.Size(230, 46)
        Me.PrintButtonItem.Text = ResourceStringResolver.GetString(358644836)
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.MaxItemId = 0
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(908, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 396)
        Me.BottomDock.Size = New System.Drawing.Size(908, 0)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 396)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(908, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 396)
        '
        'TodayButton
        '
        Me.TodayButton.Image = ImageResources.TodayIcon
        Me.TodayButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.TodayButton.Location = New System.Drawing.Point(826, 12)
        Me.TodayButton.Name = ResourceStringResolver.GetString(358922835)
        Me.TodayButton.Size = New System.Drawing.Size(70, 56)
        Me.TodayButton.StyleController = Me.MainLayout
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(358922824)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ResourceStringResolver.GetString(358922659)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TodayButton.SuperTip = SuperToolTip2
        Me.TodayButton.TabIndex = 14
        Me.TodayButton.Text = ResourceStringResolver.GetString(358922659)
        '
        'SelectRowsButton
        '
        Me.SelectRowsButton.Image = ImageResources.SelectRowsIcon
        Me.SelectRowsButton.Location = New System.Drawing.Point(571, 346)
        Me.SelectRowsButton.Name = ResourceStringResolver.GetString(358922634)
        Me.SelectRowsButton.Size = New System.Drawing.Size(153, 38)
        Me.SelectRowsButton.StyleController = Me.MainLayout
        ToolTipTitleItem3.Text = ResourceStringResolver.GetString(358922725)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ResourceStringResolver.GetString(358922702)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SelectRowsButton.SuperTip = SuperToolTip3
        Me.SelectRowsButton.TabIndex = 13
        Me.SelectRowsButton.Text = ResourceStringResolver.GetString(358922497)
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.CustomizeIcon
        Me.CustomizeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CustomizeButton.Location = New System.Drawing.Point(12, 346)
        Me.CustomizeButton.Name = ResourceStringResolver.GetString(358924009)
        Me.CustomizeButton.Size = New System.Drawing.Size(69, 38)
        Me.CustomizeButton.StyleController = Me.MainLayout
        ToolTipTitleItem4.Appearance.Image = CType(resources.GetObject(ResourceStringResolver.GetString(358728024)), System.Drawing.Image)
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = CType(resources.GetObject(ResourceStringResolver.GetString(358850704)), System.Drawing.Image)
        ToolTipTitleItem4.Text = ResourceStringResolver.GetString(358922592)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ResourceStringResolver.GetString(358922562)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CustomizeButton.SuperTip = SuperToolTip4
        Me.CustomizeButton.TabIndex = 12
        Me.CustomizeButton.Text = ResourceStringResolver.GetString(358728440)
        '
        'IssueButton
        '
        Me.IssueButton.Image = ImageResources.IssueIcon
        Me.IssueButton.Location = New System.Drawing.Point(249, 346)
        Me.IssueButton.Name = ResourceStringResolver.GetString(358731092)
        Me.IssueButton.Size = New System.Drawing.Size(155, 38)
        Me.IssueButton.StyleController = Me.MainLayout
        ToolTipTitleItem5.Text = ResourceStringResolver.GetString(358922396)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = ResourceStringResolver.GetString(358922484)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.IssueButton.SuperTip = SuperToolTip5
        Me.IssueButton.TabIndex = 11
        Me.IssueButton.Text = ResourceStringResolver.GetString(358671877)
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.ApplyIcon
        Me.ApplyButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ApplyButton.Location = New System.Drawing.Point(750, 12)
        Me.ApplyButton.Name = ResourceStringResolver.GetString(358922435)
        Me.ApplyButton.Size = New System.Drawing.Size(72, 56)
        Me.ApplyButton.StyleController = Me.MainLayout
        ToolTipTitleItem6.Text = ResourceStringResolver.GetString(358728099)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = ResourceStringResolver.GetString(358922290)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ApplyButton.SuperTip = SuperToolTip6
        Me.ApplyButton.TabIndex = 10
        Me.ApplyButton.Text = ResourceStringResolver.GetString(358922812)
        '
        'OkButton
        '
        Me.OkButton.CausesValidation = False
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(728, 346)
        Me.OkButton.Name = ResourceStringResolver.GetString(358800094)
        Me.OkButton.Size = New System.Drawing.Size(168, 38)
        Me.OkButton.StyleController = Me.MainLayout
        Me.OkButton.TabIndex = 9
        Me.OkButton.Text = ResourceStringResolver.GetString(358653535)
        '
        'CancelButton
        '
        Me.CancelButton.CausesValidation = False
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(88, 346)
        Me.CancelButton.Name = ResourceStringResolver.GetString(358741664)
        Me.CancelButton.Size = New System.Drawing.Size(154, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'RowsGrid
        '
        Me.RowsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.RowsGrid.DataSource = Me.Rows
        Me.RowsGrid.Location = New System.Drawing.Point(12, 72)
        Me.RowsGrid.MainView = Me.RowsView
        Me.RowsGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.RowsGrid.Size = New System.Drawing.Size(884, 270)
        Me.RowsGrid.TabIndex = 7
        Me.RowsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RowsView})
        '
        'Rows
        '
        Me.Rows.LoadingEnabled = False
        Me.Rows.ObjectType = GetType(CALTEVEX.COM.dati.docRig)
        Me.Rows.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'RowsView
        '
        Me.RowsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.NameColumn, Me.ArticleCodeColumn, Me.AuxColumnB, Me.IdColumn, Me.PriceColumn, Me.VatColumn, Me.UnitColumn, Me.TotalColumn, Me.QuantityColumn, Me.TotalWithVatColumn, Me.NoteColumn, Me.AuxColumnA, Me.AuxColumnC})
        Me.RowsView.GridControl = Me.RowsGrid
        Me.RowsView.Name = ResourceStringResolver.GetString(358725451)
        Me.RowsView.OptionsBehavior.Editable = False
        Me.RowsView.OptionsBehavior.ReadOnly = True
        Me.RowsView.OptionsDetail.EnableMasterViewMode = False
        Me.RowsView.OptionsSelection.MultiSelect = True
        Me.RowsView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.RowsView.OptionsView.ShowGroupPanel = False
        Me.RowsView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.CodeColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358646766)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358835643)
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = ResourceStringResolver.GetString(358744751)
        Me.NameColumn.Name = ResourceStringResolver.GetString(358744723)
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 1
        Me.NameColumn.Width = 80
        '
        'ArticleCodeColumn
        '
        Me.ArticleCodeColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.ArticleCodeColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.ArticleCodeColumn.Visible = True
        Me.ArticleCodeColumn.VisibleIndex = 2
        Me.ArticleCodeColumn.Width = 135
        '
        'AuxColumnB
        '
        Me.AuxColumnB.Caption = ResourceStringResolver.GetString(358922354)
        Me.AuxColumnB.FieldName = ResourceStringResolver.GetString(358922338)
        Me.AuxColumnB.Name = ResourceStringResolver.GetString(358799648)
        Me.AuxColumnB.Visible = True
        Me.AuxColumnB.VisibleIndex = 3
        Me.AuxColumnB.Width = 78
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = ResourceStringResolver.GetString(358730763)
        Me.IdColumn.Name = ResourceStringResolver.GetString(358730877)
        '
        'PriceColumn
        '
        Me.PriceColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = ResourceStringResolver.GetString(358730682)
        Me.PriceColumn.Name = ResourceStringResolver.GetString(358730665)
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 7
        Me.PriceColumn.Width = 113
        '
        'VatColumn
        '
        Me.VatColumn.FieldName = ResourceStringResolver.GetString(358741827)
        Me.VatColumn.Name = ResourceStringResolver.GetString(358744781)
        Me.VatColumn.Visible = True
        Me.VatColumn.VisibleIndex = 8
        Me.VatColumn.Width = 73
        '
        'UnitColumn
        '
        Me.UnitColumn.FieldName = ResourceStringResolver.GetString(358922332)
        Me.UnitColumn.Name = ResourceStringResolver.GetString(358793682)
        Me.UnitColumn.Visible = True
        Me.UnitColumn.VisibleIndex = 4
        Me.UnitColumn.Width = 54
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = ResourceStringResolver.GetString(358922305)
        Me.TotalColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalColumn.FieldName = ResourceStringResolver.GetString(358730424)
        Me.TotalColumn.Name = ResourceStringResolver.GetString(358730384)
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 5
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358686254)
        Me.QuantityColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.QuantityColumn.FieldName = ResourceStringResolver.GetString(358705618)
        Me.QuantityColumn.Name = ResourceStringResolver.GetString(358724048)
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 6
        Me.QuantityColumn.Width = 51
        '
        'TotalWithVatColumn
        '
        Me.TotalWithVatColumn.Caption = ResourceStringResolver.GetString(358918051)
        Me.TotalWithVatColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.TotalWithVatColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalWithVatColumn.FieldName = ResourceStringResolver.GetString(358735814)
        Me.TotalWithVatColumn.Name = ResourceStringResolver.GetString(358735814)
        Me.TotalWithVatColumn.UnboundExpression = ResourceStringResolver.GetString(358819623)
        Me.TotalWithVatColumn.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.TotalWithVatColumn.Visible = True
        Me.TotalWithVatColumn.VisibleIndex = 9
        Me.TotalWithVatColumn.Width = 109
        '
        'NoteColumn
        '
        Me.NoteColumn.Caption = ResourceStringResolver.GetString(358889763)
        Me.NoteColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.NoteColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NoteColumn.FieldName = ResourceStringResolver.GetString(358724685)
        Me.NoteColumn.Name = ResourceStringResolver.GetString(358724518)
        '
        'AuxColumnA
        '
        Me.AuxColumnA.Caption = ResourceStringResolver.GetString(358724598)
        Me.AuxColumnA.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AuxColumnA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AuxColumnA.FieldName = ResourceStringResolver.GetString(358724579)
        Me.AuxColumnA.Name = ResourceStringResolver.GetString(358724569)
        '
        'AuxColumnC
        '
        Me.AuxColumnC.Caption = ResourceStringResolver.GetString(358918044)
        Me.AuxColumnC.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AuxColumnC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AuxColumnC.FieldName = ResourceStringResolver.GetString(358730610)
        Me.AuxColumnC.Name = ResourceStringResolver.GetString(358730593)
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantityEdit.EnterMoveNextControl = True
        Me.QuantityEdit.Location = New System.Drawing.Point(494, 36)
        Me.QuantityEdit.Name = ResourceStringResolver.GetString(358796834)
        Me.QuantityEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantityEdit.Size = New System.Drawing.Size(252, 20)
        Me.QuantityEdit.StyleController = Me.MainLayout
        Me.QuantityEdit.TabIndex = 6
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.EnterMoveNextControl = True
        Me.DateEdit.Location = New System.Drawing.Point(135, 36)
        Me.DateEdit.Name = ResourceStringResolver.GetString(358833688)
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Size = New System.Drawing.Size(296, 20)
        Me.DateEdit.StyleController = Me.MainLayout
        Me.DateEdit.TabIndex = 5
        '
        'SearchEdit
        '
        Me.SearchEdit.EnterMoveNextControl = True
        Me.SearchEdit.Location = New System.Drawing.Point(135, 12)
        Me.SearchEdit.Name = ResourceStringResolver.GetString(358918132)
        Me.SearchEdit.Size = New System.Drawing.Size(611, 20)
        Me.SearchEdit.StyleController = Me.MainLayout
        Me.SearchEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.DateItem, Me.QuantityItem, Me.GridItem, Me.CancelItem, Me.OkItem, Me.ApplyItem, Me.IssueItem, Me.CustomizeItem, Me.SelectRowsItem, Me.TodayItem, Me.DeleteItem, Me.SettingsItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(908, 396)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEdit
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358918125)
        Me.SearchItem.Location = New System.Drawing.Point(64, 0)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358645100)
        Me.SearchItem.Size = New System.Drawing.Size(674, 24)
        Me.SearchItem.Text = ResourceStringResolver.GetString(358918125)
        Me.SearchItem.TextSize = New System.Drawing.Size(56, 13)
        '
        'DateItem
        '
        Me.DateItem.Control = Me.DateEdit
        Me.DateItem.CustomizationFormText = ResourceStringResolver.GetString(358683438)
        Me.DateItem.Location = New System.Drawing.Point(64, 24)
        Me.DateItem.Name = ResourceStringResolver.GetString(358645061)
        Me.DateItem.Size = New System.Drawing.Size(359, 36)
        Me.DateItem.Text = ResourceStringResolver.GetString(358683438)
        Me.DateItem.TextSize = New System.Drawing.Size(56, 13)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = ResourceStringResolver.GetString(358683413)
        Me.QuantityItem.Location = New System.Drawing.Point(423, 24)
        Me.QuantityItem.Name = ResourceStringResolver.GetString(358644922)
        Me.QuantityItem.Size = New System.Drawing.Size(315, 36)
        Me.QuantityItem.Text = ResourceStringResolver.GetString(358683413)
        Me.QuantityItem.TextSize = New System.Drawing.Size(56, 13)
        '
        'GridItem
        '
        Me.GridItem.Control = Me.RowsGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.GridItem.Location = New System.Drawing.Point(0, 60)
        Me.GridItem.Name = ResourceStringResolver.GetString(358644883)
        Me.GridItem.Size = New System.Drawing.Size(888, 274)
        Me.GridItem.Text = ResourceStringResolver.GetString(358644883)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.CancelItem.Location = New System.Drawing.Point(73, 334)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644872)
        Me.CancelItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.CancelItem.Size = New System.Drawing.Size(164, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644872)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.OkItem.Location = New System.Drawing.Point(716, 334)
        Me.OkItem.Name = ResourceStringResolver.GetString(358644961)
        Me.OkItem.Size = New System.Drawing.Size(172, 42)
        Me.OkItem.Text = ResourceStringResolver.GetString(358644961)
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'ApplyItem
        '
        Me.ApplyItem.Control = Me.ApplyButton
        Me.ApplyItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.ApplyItem.Location = New System.Drawing.Point(738, 0)
        Me.ApplyItem.Name = ResourceStringResolver.GetString(358644934)
        Me.ApplyItem.Size = New System.Drawing.Size(76, 60)
        Me.ApplyItem.Text = ResourceStringResolver.GetString(358644934)
        Me.ApplyItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ApplyItem.TextToControlDistance = 0
        Me.ApplyItem.TextVisible = False
        '
        'IssueItem
        '
        Me.IssueItem.Control = Me.IssueButton
        Me.IssueItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.IssueItem.Location = New System.Drawing.Point(237, 334)
        Me.IssueItem.Name = ResourceStringResolver.GetString(358644799)
        Me.IssueItem.Size = New System.Drawing.Size(159, 42)
        Me.IssueItem.Text = ResourceStringResolver.GetString(358644799)
        Me.IssueItem.TextSize = New System.Drawing.Size(0, 0)
        Me.IssueItem.TextToControlDistance = 0
        Me.IssueItem.TextVisible = False
        '
        'CustomizeItem
        '
        Me.CustomizeItem.Control = Me.CustomizeButton
        Me.CustomizeItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.CustomizeItem.Location = New System.Drawing.Point(0, 334)
        Me.CustomizeItem.Name = ResourceStringResolver.GetString(358644039)
        Me.CustomizeItem.Size = New System.Drawing.Size(73, 42)
        Me.CustomizeItem.Text = ResourceStringResolver.GetString(358644039)
        Me.CustomizeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeItem.TextToControlDistance = 0
        Me.CustomizeItem.TextVisible = False
        '
        'SelectRowsItem
        '
        Me.SelectRowsItem.Control = Me.SelectRowsButton
        Me.SelectRowsItem.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.SelectRowsItem.Location = New System.Drawing.Point(559, 334)
        Me.SelectRowsItem.Name = ResourceStringResolver.GetString(358643900)
        Me.SelectRowsItem.Size = New System.Drawing.Size(157, 42)
        Me.SelectRowsItem.Text = ResourceStringResolver.GetString(358643900)
        Me.SelectRowsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SelectRowsItem.TextToControlDistance = 0
        Me.SelectRowsItem.TextVisible = False
        '
        'TodayItem
        '
        Me.TodayItem.Control = Me.TodayButton
        Me.TodayItem.CustomizationFormText = ResourceStringResolver.GetString(358643852)
        Me.TodayItem.Location = New System.Drawing.Point(814, 0)
        Me.TodayItem.Name = ResourceStringResolver.GetString(358643852)
        Me.TodayItem.Size = New System.Drawing.Size(74, 60)
        Me.TodayItem.Text = ResourceStringResolver.GetString(358643852)
        Me.TodayItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TodayItem.TextToControlDistance = 0
        Me.TodayItem.TextVisible = False
        '
        'DeleteItem
        '
        Me.DeleteItem.Control = Me.DeleteButton
        Me.DeleteItem.CustomizationFormText = ResourceStringResolver.GetString(358644750)
        Me.DeleteItem.Location = New System.Drawing.Point(396, 334)
        Me.DeleteItem.Name = ResourceStringResolver.GetString(358644750)
        Me.DeleteItem.Size = New System.Drawing.Size(163, 42)
        Me.DeleteItem.Text = ResourceStringResolver.GetString(358644750)
        Me.DeleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteItem.TextToControlDistance = 0
        Me.DeleteItem.TextVisible = False
        '
        'SettingsItem
        '
        Me.SettingsItem.Control = Me.SettingsButton
        Me.SettingsItem.CustomizationFormText = ResourceStringResolver.GetString(358644826)
        Me.SettingsItem.Location = New System.Drawing.Point(0, 0)
        Me.SettingsItem.Name = ResourceStringResolver.GetString(358644826)
        Me.SettingsItem.Size = New System.Drawing.Size(64, 60)
        Me.SettingsItem.Text = ResourceStringResolver.GetString(358644826)
        Me.SettingsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SettingsItem.TextToControlDistance = 0
        Me.SettingsItem.TextVisible = False
        '
        'DocumentRowsForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 396)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.PopupContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = ResourceStringResolver.GetString(358918104)
        Me.Text = ResourceStringResolver.GetString(358917950)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.PopupContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainer.ResumeLayout(False)
        CType(Me.PopupLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupLayout.ResumeLayout(False)
        CType(Me.PopupRootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IssueItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectRowsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TodayItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RowsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RowsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Rows As DevExpress.Xpo.XPCollection
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AuxColumnB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalWithVatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IssueButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IssueItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AuxColumnA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AuxColumnC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SelectRowsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectRowsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TodayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TodayItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PopupContainer As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents PopupLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PopupRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SettingsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SettingsItem As DevExpress.XtraLayout.LayoutControlItem

End Class
