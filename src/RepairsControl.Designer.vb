Imports CALTEVEX.COM.dati

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepairsControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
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
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.Repairs = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpoSession = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.FilterToggle = New DevExpress.XtraEditors.CheckButton()
        Me.TotalsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseFlyoutButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReadOnlyToggle = New DevExpress.XtraEditors.CheckButton()
        Me.SearchControl = New DevExpress.XtraEditors.SearchControl()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RepairGrid = New DevExpress.XtraGrid.GridControl()
        Me.RepairView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnIdentifier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ColumnManufacturer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Manufacturers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ColumnArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnRefNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnInternalKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Statuses = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ColumnReceivedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDeliveredDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnVatTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnActions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActionButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ColumnSentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnShortCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnVatAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnQuantityTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnNetTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnMiscellaneous = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EditButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReadOnlyToggleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseFlyoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TotalsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FilterToggleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActionFlyout = New DevExpress.Utils.FlyoutPanel()
        Me.ActionFlyoutControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.ActionListControl = New ImageButtonPanel()
        Me.MenuFlyout = New DevExpress.Utils.FlyoutPanel()
        Me.MenuFlyoutControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.MenuPanel = New SelectionPanel()
        CType(Me.Repairs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepairGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepairView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manufacturers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Statuses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReadOnlyToggleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseFlyoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterToggleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionFlyout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionFlyout.SuspendLayout()
        CType(Me.ActionFlyoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionFlyoutControl.SuspendLayout()
        CType(Me.MenuFlyout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuFlyout.SuspendLayout()
        CType(Me.MenuFlyoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuFlyoutControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Repairs
        '
        Me.Repairs.ObjectType = GetType(riparazione)
        Me.Repairs.Session = Me.XpoSession
        '
        'XpoSession
        '
        Me.XpoSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.XpoSession.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.FilterToggle)
        Me.LayoutControl.Controls.Add(Me.TotalsButton)
        Me.LayoutControl.Controls.Add(Me.CloseFlyoutButton)
        Me.LayoutControl.Controls.Add(Me.ReadOnlyToggle)
        Me.LayoutControl.Controls.Add(Me.SearchControl)
        Me.LayoutControl.Controls.Add(Me.AddButton)
        Me.LayoutControl.Controls.Add(Me.EditButton)
        Me.LayoutControl.Controls.Add(Me.DeleteButton)
        Me.LayoutControl.Controls.Add(Me.RepairGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(981, 218, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(998, 423)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'FilterToggle
        '
        Me.FilterToggle.Checked = True
        Me.FilterToggle.Image = ImageResources.aacx
        Me.FilterToggle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FilterToggle.Location = New System.Drawing.Point(693, 12)
        Me.FilterToggle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterToggle.MaximumSize = New System.Drawing.Size(49, 0)
        Me.FilterToggle.Name = ResourceStringResolver.GetString(359024311)
        Me.FilterToggle.Size = New System.Drawing.Size(49, 38)
        Me.FilterToggle.StyleController = Me.LayoutControl
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(359024291)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(359024280)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.FilterToggle.SuperTip = SuperToolTip1
        Me.FilterToggle.TabIndex = 20
        '
        'TotalsButton
        '
        Me.TotalsButton.Image = ImageResources.aahm
        Me.TotalsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TotalsButton.Location = New System.Drawing.Point(504, 12)
        Me.TotalsButton.Name = ResourceStringResolver.GetString(359030023)
        Me.TotalsButton.Size = New System.Drawing.Size(79, 38)
        Me.TotalsButton.StyleController = Me.LayoutControl
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(359030140)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ResourceStringResolver.GetString(359030103)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TotalsButton.SuperTip = SuperToolTip2
        Me.TotalsButton.TabIndex = 19
        Me.TotalsButton.Text = ResourceStringResolver.GetString(359030140)
        '
        'CloseFlyoutButton
        '
        Me.CloseFlyoutButton.Image = ImageResources.aade
        Me.CloseFlyoutButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CloseFlyoutButton.Location = New System.Drawing.Point(647, 12)
        Me.CloseFlyoutButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CloseFlyoutButton.Name = ResourceStringResolver.GetString(359012518)
        Me.CloseFlyoutButton.Size = New System.Drawing.Size(42, 38)
        Me.CloseFlyoutButton.StyleController = Me.LayoutControl
        Me.CloseFlyoutButton.TabIndex = 18
        '
        'ReadOnlyToggle
        '
        Me.ReadOnlyToggle.Checked = True
        Me.ReadOnlyToggle.Image = ImageResources.aact
        Me.ReadOnlyToggle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ReadOnlyToggle.Location = New System.Drawing.Point(746, 12)
        Me.ReadOnlyToggle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReadOnlyToggle.MaximumSize = New System.Drawing.Size(49, 0)
        Me.ReadOnlyToggle.Name = ResourceStringResolver.GetString(358746193)
        Me.ReadOnlyToggle.Size = New System.Drawing.Size(49, 38)
        Me.ReadOnlyToggle.StyleController = Me.LayoutControl
        ToolTipTitleItem3.Text = ResourceStringResolver.GetString(358983290)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ResourceStringResolver.GetString(358983248)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ReadOnlyToggle.SuperTip = SuperToolTip3
        Me.ReadOnlyToggle.TabIndex = 17
        '
        'SearchControl
        '
        Me.SearchControl.Location = New System.Drawing.Point(799, 12)
        Me.SearchControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchControl.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl.Name = ResourceStringResolver.GetString(358634409)
        Me.SearchControl.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 10.0!)
        Me.SearchControl.Properties.Appearance.Options.UseFont = True
        Me.SearchControl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.zxs, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.aafq, True, True)})
        Me.SearchControl.Properties.FindDelay = 1500
        Me.SearchControl.Properties.NullValuePrompt = ResourceStringResolver.GetString(358891877)
        Me.SearchControl.Size = New System.Drawing.Size(187, 27)
        Me.SearchControl.StyleController = Me.LayoutControl
        Me.SearchControl.TabIndex = 16
        '
        'AddButton
        '
        Me.AddButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.Image = ImageResources.aaec
        Me.AddButton.Location = New System.Drawing.Point(12, 12)
        Me.AddButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.AddButton.Name = ResourceStringResolver.GetString(358982131)
        Me.AddButton.Size = New System.Drawing.Size(120, 38)
        Me.AddButton.StyleController = Me.LayoutControl
        ToolTipTitleItem4.Text = ResourceStringResolver.GetString(359024361)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ResourceStringResolver.GetString(359024324)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.AddButton.SuperTip = SuperToolTip4
        Me.AddButton.TabIndex = 15
        Me.AddButton.Text = ResourceStringResolver.GetString(358982082)
        '
        'EditButton
        '
        Me.EditButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.EditButton.Appearance.Options.UseFont = True
        Me.EditButton.Image = ImageResources.aadv
        Me.EditButton.Location = New System.Drawing.Point(136, 12)
        Me.EditButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.EditButton.Name = ResourceStringResolver.GetString(358988371)
        Me.EditButton.Size = New System.Drawing.Size(159, 38)
        Me.EditButton.StyleController = Me.LayoutControl
        ToolTipTitleItem5.Text = ResourceStringResolver.GetString(359024164)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = ResourceStringResolver.GetString(359024158)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.EditButton.SuperTip = SuperToolTip5
        Me.EditButton.TabIndex = 16
        Me.EditButton.Text = ResourceStringResolver.GetString(358758363)
        '
        'DeleteButton
        '
        Me.DeleteButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.DeleteButton.Appearance.Options.UseFont = True
        Me.DeleteButton.Image = ImageResources.aagw
        Me.DeleteButton.Location = New System.Drawing.Point(299, 12)
        Me.DeleteButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DeleteButton.Name = ResourceStringResolver.GetString(358826222)
        Me.DeleteButton.Size = New System.Drawing.Size(155, 38)
        Me.DeleteButton.StyleController = Me.LayoutControl
        ToolTipTitleItem6.Text = ResourceStringResolver.GetString(359024251)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = ResourceStringResolver.GetString(359024212)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.DeleteButton.SuperTip = SuperToolTip6
        Me.DeleteButton.TabIndex = 17
        Me.DeleteButton.Text = ResourceStringResolver.GetString(358757637)
        '
        'RepairGrid
        '
        Me.RepairGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.RepairGrid.DataSource = Me.Repairs
        Me.RepairGrid.Location = New System.Drawing.Point(12, 54)
        Me.RepairGrid.MainView = Me.RepairView
        Me.RepairGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.RepairGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusLookup, Me.ActionButtonEdit, Me.CategoryLookup, Me.ManufacturerLookup})
        Me.RepairGrid.Size = New System.Drawing.Size(974, 357)
        Me.RepairGrid.TabIndex = 4
        Me.RepairGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RepairView})
        '
        'RepairView
        '
        Me.RepairView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnIdentifier, Me.ColumnCode, Me.ColumnCreated, Me.ColumnSerialNo, Me.ColumnCategory, Me.ColumnManufacturer, Me.ColumnArticle, Me.ColumnQuantity, Me.ColumnPrice, Me.ColumnDescription, Me.ColumnRefNumber, Me.ColumnNote, Me.ColumnInternalKey, Me.ColumnStatus, Me.ColumnReceivedDate, Me.ColumnDeliveredDate, Me.ColumnTotal, Me.ColumnVatTotal, Me.ColumnActions, Me.ColumnSentDate, Me.ColumnShortCode, Me.ColumnNotes, Me.ColumnVatAmount, Me.ColumnQuantityTotal, Me.ColumnNetTotal, Me.ColumnBalance, Me.ColumnMiscellaneous})
        Me.RepairView.CustomizationFormBounds = New System.Drawing.Rectangle(1109, 378, 216, 190)
        Me.RepairView.GridControl = Me.RepairGrid
        Me.RepairView.Name = ResourceStringResolver.GetString(358725451)
        Me.RepairView.OptionsView.ShowGroupPanel = False
        '
        'ColumnIdentifier
        '
        Me.ColumnIdentifier.FieldName = ResourceStringResolver.GetString(358976263)
        Me.ColumnIdentifier.Name = ResourceStringResolver.GetString(359024048)
        Me.ColumnIdentifier.OptionsColumn.ReadOnly = True
        Me.ColumnIdentifier.Visible = True
        Me.ColumnIdentifier.VisibleIndex = 0
        '
        'ColumnCode
        '
        Me.ColumnCode.FieldName = ResourceStringResolver.GetString(358704922)
        Me.ColumnCode.Name = ResourceStringResolver.GetString(358725307)
        '
        'ColumnCreated
        '
        Me.ColumnCreated.FieldName = ResourceStringResolver.GetString(358711935)
        Me.ColumnCreated.Name = ResourceStringResolver.GetString(358725266)
        '
        'ColumnSerialNo
        '
        Me.ColumnSerialNo.FieldName = ResourceStringResolver.GetString(358618943)
        Me.ColumnSerialNo.Name = ResourceStringResolver.GetString(358725335)
        Me.ColumnSerialNo.Visible = True
        Me.ColumnSerialNo.VisibleIndex = 1
        '
        'ColumnCategory
        '
        Me.ColumnCategory.ColumnEdit = Me.CategoryLookup
        Me.ColumnCategory.FieldName = ResourceStringResolver.GetString(358919536)
        Me.ColumnCategory.Name = ResourceStringResolver.GetString(358920463)
        Me.ColumnCategory.Visible = True
        Me.ColumnCategory.VisibleIndex = 2
        '
        'CategoryLookup
        '
        Me.CategoryLookup.AutoHeight = False
        Me.CategoryLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 83, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.DataSource = Me.Categories
        Me.CategoryLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryLookup.Name = ResourceStringResolver.GetString(358724748)
        Me.CategoryLookup.NullText = ResourceStringResolver.GetString(358806616)
        Me.CategoryLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(Merceologiche)
        Me.Categories.Session = Me.XpoSession
        '
        'ColumnManufacturer
        '
        Me.ColumnManufacturer.ColumnEdit = Me.ManufacturerLookup
        Me.ColumnManufacturer.FieldName = ResourceStringResolver.GetString(358919531)
        Me.ColumnManufacturer.Name = ResourceStringResolver.GetString(359024032)
        Me.ColumnManufacturer.Visible = True
        Me.ColumnManufacturer.VisibleIndex = 3
        '
        'ManufacturerLookup
        '
        Me.ManufacturerLookup.AutoHeight = False
        Me.ManufacturerLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManufacturerLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 73, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 62, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ManufacturerLookup.DataSource = Me.Manufacturers
        Me.ManufacturerLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ManufacturerLookup.Name = ResourceStringResolver.GetString(358983131)
        Me.ManufacturerLookup.NullText = ResourceStringResolver.GetString(358806616)
        Me.ManufacturerLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Manufacturers
        '
        Me.Manufacturers.ObjectType = GetType(produttori)
        Me.Manufacturers.Session = Me.XpoSession
        '
        'ColumnArticle
        '
        Me.ColumnArticle.FieldName = ResourceStringResolver.GetString(358744682)
        Me.ColumnArticle.Name = ResourceStringResolver.GetString(358827259)
        '
        'ColumnQuantity
        '
        Me.ColumnQuantity.FieldName = ResourceStringResolver.GetString(358919345)
        Me.ColumnQuantity.Name = ResourceStringResolver.GetString(359024019)
        '
        'ColumnPrice
        '
        Me.ColumnPrice.FieldName = ResourceStringResolver.GetString(358919315)
        Me.ColumnPrice.Name = ResourceStringResolver.GetString(359024005)
        '
        'ColumnDescription
        '
        Me.ColumnDescription.FieldName = ResourceStringResolver.GetString(358919419)
        Me.ColumnDescription.Name = ResourceStringResolver.GetString(359024112)
        '
        'ColumnRefNumber
        '
        Me.ColumnRefNumber.FieldName = ResourceStringResolver.GetString(358919067)
        Me.ColumnRefNumber.Name = ResourceStringResolver.GetString(359024086)
        '
        'ColumnNote
        '
        Me.ColumnNote.FieldName = ResourceStringResolver.GetString(358919221)
        Me.ColumnNote.Name = ResourceStringResolver.GetString(358928449)
        '
        'ColumnInternalKey
        '
        Me.ColumnInternalKey.FieldName = ResourceStringResolver.GetString(359024065)
        Me.ColumnInternalKey.Name = ResourceStringResolver.GetString(358793629)
        Me.ColumnInternalKey.OptionsColumn.ShowInCustomizationForm = False
        '
        'ColumnStatus
        '
        Me.ColumnStatus.Caption = ResourceStringResolver.GetString(358747936)
        Me.ColumnStatus.ColumnEdit = Me.StatusLookup
        Me.ColumnStatus.FieldName = ResourceStringResolver.GetString(359023930)
        Me.ColumnStatus.Name = ResourceStringResolver.GetString(358747908)
        Me.ColumnStatus.Visible = True
        Me.ColumnStatus.VisibleIndex = 7
        '
        'StatusLookup
        '
        Me.StatusLookup.AutoHeight = False
        Me.StatusLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358747936), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.StatusLookup.DataSource = Me.Statuses
        Me.StatusLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.StatusLookup.Name = ResourceStringResolver.GetString(359023892)
        Me.StatusLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Statuses
        '
        Me.Statuses.ObjectType = GetType(riparazioneStato)
        Me.Statuses.Session = Me.XpoSession
        '
        'ColumnReceivedDate
        '
        Me.ColumnReceivedDate.Caption = ResourceStringResolver.GetString(358710736)
        Me.ColumnReceivedDate.FieldName = ResourceStringResolver.GetString(358974167)
        Me.ColumnReceivedDate.Name = ResourceStringResolver.GetString(358735814)
        Me.ColumnReceivedDate.Visible = True
        Me.ColumnReceivedDate.VisibleIndex = 4
        '
        'ColumnDeliveredDate
        '
        Me.ColumnDeliveredDate.Caption = ResourceStringResolver.GetString(359023879)
        Me.ColumnDeliveredDate.FieldName = ResourceStringResolver.GetString(358976012)
        Me.ColumnDeliveredDate.Name = ResourceStringResolver.GetString(358799811)
        '
        'ColumnTotal
        '
        Me.ColumnTotal.Caption = ResourceStringResolver.GetString(359023998)
        Me.ColumnTotal.FieldName = ResourceStringResolver.GetString(358976019)
        Me.ColumnTotal.Name = ResourceStringResolver.GetString(358799648)
        Me.ColumnTotal.Visible = True
        Me.ColumnTotal.VisibleIndex = 5
        '
        'ColumnVatTotal
        '
        Me.ColumnVatTotal.Caption = ResourceStringResolver.GetString(359023958)
        Me.ColumnVatTotal.FieldName = ResourceStringResolver.GetString(359023938)
        Me.ColumnVatTotal.Name = ResourceStringResolver.GetString(358793682)
        '
        'ColumnActions
        '
        Me.ColumnActions.Caption = ResourceStringResolver.GetString(358819878)
        Me.ColumnActions.ColumnEdit = Me.ActionButtonEdit
        Me.ColumnActions.Name = ResourceStringResolver.GetString(359023806)
        Me.ColumnActions.Visible = True
        Me.ColumnActions.VisibleIndex = 14
        '
        'ActionButtonEdit
        '
        Me.ActionButtonEdit.AutoHeight = False
        Me.ActionButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, String.Empty, -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.aaen, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.ActionButtonEdit.Name = ResourceStringResolver.GetString(359023788)
        Me.ActionButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ColumnSentDate
        '
        Me.ColumnSentDate.FieldName = ResourceStringResolver.GetString(358919674)
        Me.ColumnSentDate.Name = ResourceStringResolver.GetString(359023770)
        Me.ColumnSentDate.Visible = True
        Me.ColumnSentDate.VisibleIndex = 9
        '
        'ColumnShortCode
        '
        Me.ColumnShortCode.FieldName = ResourceStringResolver.GetString(358919602)
        Me.ColumnShortCode.Name = ResourceStringResolver.GetString(359023860)
        '
        'ColumnNotes
        '
        Me.ColumnNotes.Caption = ResourceStringResolver.GetString(359023852)
        Me.ColumnNotes.FieldName = ResourceStringResolver.GetString(358919579)
        Me.ColumnNotes.Name = ResourceStringResolver.GetString(359023832)
        Me.ColumnNotes.Visible = True
        Me.ColumnNotes.VisibleIndex = 10
        '
        'ColumnVatAmount
        '
        Me.ColumnVatAmount.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ColumnVatAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnVatAmount.FieldName = ResourceStringResolver.GetString(358793703)
        Me.ColumnVatAmount.Name = ResourceStringResolver.GetString(358840881)
        Me.ColumnVatAmount.OptionsColumn.ReadOnly = True
        Me.ColumnVatAmount.Visible = True
        Me.ColumnVatAmount.VisibleIndex = 11
        '
        'ColumnQuantityTotal
        '
        Me.ColumnQuantityTotal.FieldName = ResourceStringResolver.GetString(359023817)
        Me.ColumnQuantityTotal.Name = ResourceStringResolver.GetString(359023654)
        Me.ColumnQuantityTotal.Visible = True
        Me.ColumnQuantityTotal.VisibleIndex = 6
        '
        'ColumnNetTotal
        '
        Me.ColumnNetTotal.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ColumnNetTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnNetTotal.FieldName = ResourceStringResolver.GetString(359023634)
        Me.ColumnNetTotal.Name = ResourceStringResolver.GetString(359023631)
        Me.ColumnNetTotal.Visible = True
        Me.ColumnNetTotal.VisibleIndex = 12
        '
        'ColumnBalance
        '
        Me.ColumnBalance.Caption = ResourceStringResolver.GetString(358899979)
        Me.ColumnBalance.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ColumnBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnBalance.FieldName = ResourceStringResolver.GetString(359023719)
        Me.ColumnBalance.Name = ResourceStringResolver.GetString(359023719)
        Me.ColumnBalance.UnboundExpression = ResourceStringResolver.GetString(359023698)
        Me.ColumnBalance.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.ColumnBalance.Visible = True
        Me.ColumnBalance.VisibleIndex = 13
        '
        'ColumnMiscellaneous
        '
        Me.ColumnMiscellaneous.Caption = ResourceStringResolver.GetString(359023499)
        Me.ColumnMiscellaneous.FieldName = ResourceStringResolver.GetString(359023611)
        Me.ColumnMiscellaneous.Name = ResourceStringResolver.GetString(359023597)
        Me.ColumnMiscellaneous.Visible = True
        Me.ColumnMiscellaneous.VisibleIndex = 8
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.AddButtonItem, Me.DeleteButtonItem, Me.EditButtonItem, Me.SpacerItem, Me.SearchItem, Me.ReadOnlyToggleItem, Me.CloseFlyoutItem, Me.TotalsItem, Me.SecondSpacerItem, Me.FilterToggleItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(998, 423)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.RepairGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(978, 361)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'AddButtonItem
        '
        Me.AddButtonItem.Control = Me.AddButton
        Me.AddButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.AddButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.AddButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.AddButtonItem.Size = New System.Drawing.Size(124, 42)
        Me.AddButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.AddButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddButtonItem.TextToControlDistance = 0
        Me.AddButtonItem.TextVisible = False
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Control = Me.DeleteButton
        Me.DeleteButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.DeleteButtonItem.Location = New System.Drawing.Point(287, 0)
        Me.DeleteButtonItem.Name = ResourceStringResolver.GetString(358644922)
        Me.DeleteButtonItem.Size = New System.Drawing.Size(159, 42)
        Me.DeleteButtonItem.Text = ResourceStringResolver.GetString(358644922)
        Me.DeleteButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteButtonItem.TextToControlDistance = 0
        Me.DeleteButtonItem.TextVisible = False
        '
        'EditButtonItem
        '
        Me.EditButtonItem.Control = Me.EditButton
        Me.EditButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.EditButtonItem.Location = New System.Drawing.Point(124, 0)
        Me.EditButtonItem.Name = ResourceStringResolver.GetString(358644883)
        Me.EditButtonItem.Size = New System.Drawing.Size(163, 42)
        Me.EditButtonItem.Text = ResourceStringResolver.GetString(358644883)
        Me.EditButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EditButtonItem.TextToControlDistance = 0
        Me.EditButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(575, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(60, 42)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchControl
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.SearchItem.Location = New System.Drawing.Point(787, 0)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358644872)
        Me.SearchItem.Size = New System.Drawing.Size(191, 42)
        Me.SearchItem.Text = ResourceStringResolver.GetString(358644872)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'ReadOnlyToggleItem
        '
        Me.ReadOnlyToggleItem.Control = Me.ReadOnlyToggle
        Me.ReadOnlyToggleItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.ReadOnlyToggleItem.Location = New System.Drawing.Point(734, 0)
        Me.ReadOnlyToggleItem.Name = ResourceStringResolver.GetString(358644961)
        Me.ReadOnlyToggleItem.Size = New System.Drawing.Size(53, 42)
        Me.ReadOnlyToggleItem.Text = ResourceStringResolver.GetString(358644961)
        Me.ReadOnlyToggleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReadOnlyToggleItem.TextToControlDistance = 0
        Me.ReadOnlyToggleItem.TextVisible = False
        '
        'CloseFlyoutItem
        '
        Me.CloseFlyoutItem.Control = Me.CloseFlyoutButton
        Me.CloseFlyoutItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.CloseFlyoutItem.Location = New System.Drawing.Point(635, 0)
        Me.CloseFlyoutItem.Name = ResourceStringResolver.GetString(358644934)
        Me.CloseFlyoutItem.Size = New System.Drawing.Size(46, 42)
        Me.CloseFlyoutItem.Text = ResourceStringResolver.GetString(358644934)
        Me.CloseFlyoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseFlyoutItem.TextToControlDistance = 0
        Me.CloseFlyoutItem.TextVisible = False
        '
        'TotalsItem
        '
        Me.TotalsItem.Control = Me.TotalsButton
        Me.TotalsItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.TotalsItem.Location = New System.Drawing.Point(492, 0)
        Me.TotalsItem.MinSize = New System.Drawing.Size(83, 26)
        Me.TotalsItem.Name = ResourceStringResolver.GetString(358644799)
        Me.TotalsItem.Size = New System.Drawing.Size(83, 42)
        Me.TotalsItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TotalsItem.Text = ResourceStringResolver.GetString(358644799)
        Me.TotalsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TotalsItem.TextToControlDistance = 0
        Me.TotalsItem.TextVisible = False
        '
        'SecondSpacerItem
        '
        Me.SecondSpacerItem.AllowHotTrack = False
        Me.SecondSpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.SecondSpacerItem.Location = New System.Drawing.Point(446, 0)
        Me.SecondSpacerItem.Name = ResourceStringResolver.GetString(358643858)
        Me.SecondSpacerItem.Size = New System.Drawing.Size(46, 42)
        Me.SecondSpacerItem.Text = ResourceStringResolver.GetString(358643858)
        Me.SecondSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'FilterToggleItem
        '
        Me.FilterToggleItem.Control = Me.FilterToggle
        Me.FilterToggleItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.FilterToggleItem.Location = New System.Drawing.Point(681, 0)
        Me.FilterToggleItem.Name = ResourceStringResolver.GetString(358644039)
        Me.FilterToggleItem.Size = New System.Drawing.Size(53, 42)
        Me.FilterToggleItem.Text = ResourceStringResolver.GetString(358644039)
        Me.FilterToggleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterToggleItem.TextToControlDistance = 0
        Me.FilterToggleItem.TextVisible = False
        '
        'ActionFlyout
        '
        Me.ActionFlyout.Controls.Add(Me.ActionFlyoutControl)
        Me.ActionFlyout.Location = New System.Drawing.Point(406, 160)
        Me.ActionFlyout.Name = ResourceStringResolver.GetString(358740824)
        Me.ActionFlyout.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ActionFlyout.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton()})
        Me.ActionFlyout.OwnerControl = Me.CloseFlyoutButton
        Me.ActionFlyout.Size = New System.Drawing.Size(93, 142)
        Me.ActionFlyout.TabIndex = 14
        '
        'ActionFlyoutControl
        '
        Me.ActionFlyoutControl.Controls.Add(Me.ActionListControl)
        Me.ActionFlyoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActionFlyoutControl.FlyoutPanel = Me.ActionFlyout
        Me.ActionFlyoutControl.Location = New System.Drawing.Point(0, 0)
        Me.ActionFlyoutControl.Name = ResourceStringResolver.GetString(358740663)
        Me.ActionFlyoutControl.Size = New System.Drawing.Size(93, 142)
        Me.ActionFlyoutControl.TabIndex = 0
        '
        'ActionListControl
        '
        Me.ActionListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActionListControl.Location = New System.Drawing.Point(2, 2)
        Me.ActionListControl.Name = ResourceStringResolver.GetString(358998426)
        Me.ActionListControl.Size = New System.Drawing.Size(89, 138)
        Me.ActionListControl.TabIndex = 0
        '
        'MenuFlyout
        '
        Me.MenuFlyout.AutoSize = True
        Me.MenuFlyout.Controls.Add(Me.MenuFlyoutControl)
        Me.MenuFlyout.Location = New System.Drawing.Point(50, 100)
        Me.MenuFlyout.Name = ResourceStringResolver.GetString(359023578)
        Me.MenuFlyout.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Center
        Me.MenuFlyout.Options.CloseOnOuterClick = True
        Me.MenuFlyout.Size = New System.Drawing.Size(419, 268)
        Me.MenuFlyout.TabIndex = 19
        '
        'MenuFlyoutControl
        '
        Me.MenuFlyoutControl.Controls.Add(Me.MenuPanel)
        Me.MenuFlyoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuFlyoutControl.FlyoutPanel = Me.MenuFlyout
        Me.MenuFlyoutControl.Location = New System.Drawing.Point(0, 0)
        Me.MenuFlyoutControl.Name = ResourceStringResolver.GetString(358740720)
        Me.MenuFlyoutControl.Size = New System.Drawing.Size(419, 268)
        Me.MenuFlyoutControl.TabIndex = 0
        '
        'MenuPanel
        '
        Me.MenuPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuPanel.Location = New System.Drawing.Point(2, 2)
        Me.MenuPanel.Name = ResourceStringResolver.GetString(358916227)
        Me.MenuPanel.Size = New System.Drawing.Size(415, 264)
        Me.MenuPanel.TabIndex = 0
        '
        'RepairsControl
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MenuFlyout)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.ActionFlyout)
        Me.Name = ResourceStringResolver.GetString(358623701)
        Me.Size = New System.Drawing.Size(998, 423)
        CType(Me.Repairs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepairGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepairView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Manufacturers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Statuses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReadOnlyToggleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseFlyoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterToggleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionFlyout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionFlyout.ResumeLayout(False)
        CType(Me.ActionFlyoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionFlyoutControl.ResumeLayout(False)
        CType(Me.MenuFlyout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuFlyout.ResumeLayout(False)
        CType(Me.MenuFlyoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuFlyoutControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Repairs As DevExpress.Xpo.XPCollection
    Friend WithEvents XpoSession As DevExpress.Xpo.Session
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RepairGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepairView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColumnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSerialNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnManufacturer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnArticle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnRefNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnInternalKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EditButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Public WithEvents SearchControl As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReadOnlyToggle As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ReadOnlyToggleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColumnIdentifier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Statuses As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnReceivedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDeliveredDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnVatTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CloseFlyoutButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseFlyoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionFlyout As DevExpress.Utils.FlyoutPanel
    Friend WithEvents ActionFlyoutControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents ActionListControl As ImageButtonPanel
    Friend WithEvents ColumnActions As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActionButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents MenuFlyout As DevExpress.Utils.FlyoutPanel
    Friend WithEvents MenuFlyoutControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Manufacturers As DevExpress.Xpo.XPCollection
    Friend WithEvents ManufacturerLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColumnSentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnShortCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnVatAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnQuantityTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ColumnNetTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FilterToggle As DevExpress.XtraEditors.CheckButton
    Friend WithEvents FilterToggleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColumnMiscellaneous As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MenuPanel As SelectionPanel

End Class
