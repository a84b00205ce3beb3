<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticlePriceForm
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ManualValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ModeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.DepartmentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.DepartmentView = New DevExpress.Xpo.XPView(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.VatCodeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.VatCodeView = New DevExpress.Xpo.XPView(Me.components)
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VatModeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SearchBox = New DevExpress.XtraEditors.SearchControl()
        Me.ArticleGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArticleDataSource = New ForwardingBindingList()
        Me.ArticleSource = New DevExpress.Xpo.XPView(Me.components)
        Me.ArticleGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ManufacturerView = New DevExpress.Xpo.XPView(Me.components)
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CategoryView = New DevExpress.Xpo.XPView(Me.components)
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SizeView = New DevExpress.Xpo.XPView(Me.components)
        Me.SeasonColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeasonLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SeasonView = New DevExpress.Xpo.XPView(Me.components)
        Me.GenderColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GenderLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GenderView = New DevExpress.Xpo.XPView(Me.components)
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ColorView = New DevExpress.Xpo.XPView(Me.components)
        Me.CupColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CupLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CupView = New DevExpress.Xpo.XPView(Me.components)
        Me.PercentSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ApplyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.PercentPage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PercentSpinItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatModeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ManualValuePage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ManualValueItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SearchGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LookupGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.VatCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DepartmentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ModeGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ModeRadioItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceSourceCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PriceSourceItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ManualValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatModeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeasonLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeasonView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CupLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CupView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentSpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatModeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManualValuePage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManualValueItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeRadioItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceSourceCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceSourceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.PriceSourceCombo)
        Me.MainLayout.Controls.Add(Me.ManualValueEdit)
        Me.MainLayout.Controls.Add(Me.ModeRadio)
        Me.MainLayout.Controls.Add(Me.DepartmentLookup)
        Me.MainLayout.Controls.Add(Me.VatCodeLookup)
        Me.MainLayout.Controls.Add(Me.FilterButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.ApplyButton)
        Me.MainLayout.Controls.Add(Me.VatModeCombo)
        Me.MainLayout.Controls.Add(Me.SearchBox)
        Me.MainLayout.Controls.Add(Me.ArticleGrid)
        Me.MainLayout.Controls.Add(Me.PercentSpin)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(474, 359, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(1157, 503)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'ManualValueEdit
        '
        Me.ManualValueEdit.Location = New System.Drawing.Point(210, 56)
        Me.ManualValueEdit.Name = ResourceStringResolver.GetString(358805684)
        Me.ManualValueEdit.Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ManualValueEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ManualValueEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.ManualValueEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ManualValueEdit.Size = New System.Drawing.Size(226, 20)
        Me.ManualValueEdit.StyleController = Me.MainLayout
        Me.ManualValueEdit.TabIndex = 15
        '
        'ModeRadio
        '
        Me.ModeRadio.EditValue = ""
        Me.ModeRadio.Location = New System.Drawing.Point(24, 43)
        Me.ModeRadio.Name = ResourceStringResolver.GetString(358889581)
        Me.ModeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {
            New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358889572), ResourceStringResolver.GetString(358889565)),
            New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358885310), ResourceStringResolver.GetString(358885287))})
        Me.ModeRadio.Size = New System.Drawing.Size(164, 76)
        Me.ModeRadio.StyleController = Me.MainLayout
        Me.ModeRadio.TabIndex = 14
        '
        'DepartmentLookup
        '
        Me.DepartmentLookup.Location = New System.Drawing.Point(480, 99)
        Me.DepartmentLookup.Name = ResourceStringResolver.GetString(358885275)
        Me.DepartmentLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618881), ResourceStringResolver.GetString(358885363), 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DepartmentLookup.Properties.DataSource = Me.DepartmentView
        Me.DepartmentLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.DepartmentLookup.Properties.NullText = ResourceStringResolver.GetString(358885359)
        Me.DepartmentLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.DepartmentLookup.Size = New System.Drawing.Size(233, 20)
        Me.DepartmentLookup.StyleController = Me.MainLayout
        Me.DepartmentLookup.TabIndex = 13
        '
        'DepartmentView
        '
        Me.DepartmentView.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.DepartmentView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618881), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729039), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.DepartmentView.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'VatCodeLookup
        '
        Me.VatCodeLookup.Location = New System.Drawing.Point(480, 59)
        Me.VatCodeLookup.Name = ResourceStringResolver.GetString(358885327)
        Me.VatCodeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VatCodeLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), ResourceStringResolver.GetString(358725081), 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358686377), ResourceStringResolver.GetString(358686377), 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.VatCodeLookup.Properties.DataSource = Me.VatCodeView
        Me.VatCodeLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.VatCodeLookup.Properties.NullText = ResourceStringResolver.GetString(358885182)
        Me.VatCodeLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.VatCodeLookup.Size = New System.Drawing.Size(233, 20)
        Me.VatCodeLookup.StyleController = Me.MainLayout
        Me.VatCodeLookup.TabIndex = 12
        '
        'VatCodeView
        '
        Me.VatCodeView.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.VatCodeView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358725077), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358840728), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358686377), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358840714), False, True)})
        Me.VatCodeView.Session = Me.DataSession
        '
        'FilterButton
        '
        Me.FilterButton.Image = ImageResources.FilterIcon
        Me.FilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.FilterButton.Location = New System.Drawing.Point(776, 43)
        Me.FilterButton.Name = ResourceStringResolver.GetString(358885136)
        Me.FilterButton.Size = New System.Drawing.Size(42, 45)
        Me.FilterButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358825979)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.FilterButton.SuperTip = SuperToolTip1
        Me.FilterButton.TabIndex = 11
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 453)
        Me.CancelButton.Name = ResourceStringResolver.GetString(358885120)
        Me.CancelButton.Size = New System.Drawing.Size(565, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 10
        Me.CancelButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.OkIcon
        Me.ApplyButton.Location = New System.Drawing.Point(581, 453)
        Me.ApplyButton.Name = ResourceStringResolver.GetString(358800094)
        Me.ApplyButton.Size = New System.Drawing.Size(564, 38)
        Me.ApplyButton.StyleController = Me.MainLayout
        Me.ApplyButton.TabIndex = 9
        Me.ApplyButton.Text = ResourceStringResolver.GetString(358810362)
        '
        'VatModeCombo
        '
        Me.VatModeCombo.EditValue = ResourceStringResolver.GetString(358761188)
        Me.VatModeCombo.Location = New System.Drawing.Point(210, 98)
        Me.VatModeCombo.Name = ResourceStringResolver.GetString(358761100)
        Me.VatModeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VatModeCombo.Properties.Items.AddRange(New Object() {
            ResourceStringResolver.GetString(358761188),
            ResourceStringResolver.GetString(358761176),
            ResourceStringResolver.GetString(358761016),
            ResourceStringResolver.GetString(358760987)})
        Me.VatModeCombo.Size = New System.Drawing.Size(226, 20)
        Me.VatModeCombo.StyleController = Me.MainLayout
        Me.VatModeCombo.TabIndex = 7
        '
        'SearchBox
        '
        Me.SearchBox.Client = Me.ArticleGrid
        Me.SearchBox.Location = New System.Drawing.Point(822, 45)
        Me.SearchBox.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchBox.MinimumSize = New System.Drawing.Size(0, 40)
        Me.SearchBox.Name = ResourceStringResolver.GetString(358634409)
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 10.0!)
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        Me.SearchBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {
            New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.TopCenter, ImageResources.ClearSearchIcon, True, True),
            New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.TopCenter, ImageResources.SearchIcon, True, True)})
        Me.SearchBox.Properties.Client = Me.ArticleGrid
        Me.SearchBox.Properties.FindDelay = 1500
        Me.SearchBox.Size = New System.Drawing.Size(311, 40)
        Me.SearchBox.StyleController = Me.MainLayout
        Me.SearchBox.TabIndex = 5
        '
        'ArticleGrid
        '
        Me.ArticleGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticleGrid.DataSource = Me.ArticleDataSource
        Me.ArticleGrid.Location = New System.Drawing.Point(12, 135)
        Me.ArticleGrid.MainView = Me.ArticleGridView
        Me.ArticleGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.ArticleGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ManufacturerLookup, Me.CategoryLookup, Me.SizeLookup, Me.SeasonLookup, Me.GenderLookup, Me.ColorLookup, Me.CupLookup})
        Me.ArticleGrid.Size = New System.Drawing.Size(1133, 314)
        Me.ArticleGrid.TabIndex = 4
        Me.ArticleGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticleGridView})
        '
        'ArticleDataSource
        '
        Me.ArticleDataSource.SetInnerList(Me.ArticleSource)
        '
        'ArticleSource
        '
        Me.ArticleSource.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleSource.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619109), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729160), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358704922), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885244), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358711935), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885206), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632942), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728968), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358729061), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729043), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618881), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729039), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632907), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728870), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724842), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728849), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724632), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728840), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724685), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728940), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724579), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885197), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358885025), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358885115), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885082), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632968), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884923), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632958), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884883), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358641064), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884865), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884964), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884948), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358633047), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884930), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358633058), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884789), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884772), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884759), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884740), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884855), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632862), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884836), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358633048), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884823), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358641025), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884825), False, True)})
        Me.ArticleSource.Session = Me.DataSession
        '
        'ArticleGridView
        '
        Me.ArticleGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.DescriptionColumn, Me.PriceColumn, Me.ManufacturerColumn, Me.CategoryColumn, Me.AmountColumn, Me.SizeColumn, Me.SeasonColumn, Me.GenderColumn, Me.ColorColumn, Me.CupColumn})
        Me.ArticleGridView.GridControl = Me.ArticleGrid
        Me.ArticleGridView.Name = ResourceStringResolver.GetString(358725451)
        Me.ArticleGridView.OptionsSelection.MultiSelect = True
        Me.ArticleGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.ArticleGridView.OptionsView.ShowGroupPanel = False
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358619109)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358725371)
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 1
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 2
        '
        'PriceColumn
        '
        Me.PriceColumn.Caption = ResourceStringResolver.GetString(358802348)
        Me.PriceColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = ResourceStringResolver.GetString(358724632)
        Me.PriceColumn.Name = ResourceStringResolver.GetString(358724734)
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 10
        '
        'ManufacturerColumn
        '
        Me.ManufacturerColumn.ColumnEdit = Me.ManufacturerLookup
        Me.ManufacturerColumn.FieldName = ResourceStringResolver.GetString(358632942)
        Me.ManufacturerColumn.Name = ResourceStringResolver.GetString(358755214)
        Me.ManufacturerColumn.Visible = True
        Me.ManufacturerColumn.VisibleIndex = 7
        '
        'ManufacturerLookup
        '
        Me.ManufacturerLookup.AutoHeight = False
        Me.ManufacturerLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManufacturerLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ManufacturerLookup.DataSource = Me.ManufacturerView
        Me.ManufacturerLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ManufacturerLookup.Name = ResourceStringResolver.GetString(358725045)
        Me.ManufacturerLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ManufacturerView
        '
        Me.ManufacturerView.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.ManufacturerView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632942), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728968), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358725206), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884671), False, True)})
        Me.ManufacturerView.Session = Me.DataSession
        '
        'CategoryColumn
        '
        Me.CategoryColumn.ColumnEdit = Me.CategoryLookup
        Me.CategoryColumn.FieldName = ResourceStringResolver.GetString(358632907)
        Me.CategoryColumn.Name = ResourceStringResolver.GetString(358755932)
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 8
        '
        'CategoryLookup
        '
        Me.CategoryLookup.AutoHeight = False
        Me.CategoryLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.DataSource = Me.CategoryView
        Me.CategoryLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryLookup.Name = ResourceStringResolver.GetString(358724748)
        Me.CategoryLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CategoryView
        '
        Me.CategoryView.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.CategoryView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632907), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728870), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.CategoryView.Session = Me.DataSession
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = ResourceStringResolver.GetString(358853939)
        Me.AmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358724579)
        Me.AmountColumn.Name = ResourceStringResolver.GetString(358724569)
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 9
        '
        'SizeColumn
        '
        Me.SizeColumn.ColumnEdit = Me.SizeLookup
        Me.SizeColumn.FieldName = ResourceStringResolver.GetString(358633047)
        Me.SizeColumn.Name = ResourceStringResolver.GetString(358730158)
        Me.SizeColumn.Visible = True
        Me.SizeColumn.VisibleIndex = 3
        '
        'SizeLookup
        '
        Me.SizeLookup.AutoHeight = False
        Me.SizeLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SizeLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 76, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358884650), ResourceStringResolver.GetString(358884650), 46, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SizeLookup.DataSource = Me.SizeView
        Me.SizeLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SizeLookup.Name = ResourceStringResolver.GetString(358727608)
        Me.SizeLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SizeView
        '
        Me.SizeView.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.SizeView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884650), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884636), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358723692), DevExpress.Xpo.SortDirection.Ascending, ResourceStringResolver.GetString(358874827), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True)})
        Me.SizeView.Session = Me.DataSession
        '
        'SeasonColumn
        '
        Me.SeasonColumn.ColumnEdit = Me.SeasonLookup
        Me.SeasonColumn.FieldName = ResourceStringResolver.GetString(358884740)
        Me.SeasonColumn.Name = ResourceStringResolver.GetString(358884620)
        '
        'SeasonLookup
        '
        Me.SeasonLookup.AutoHeight = False
        Me.SeasonLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeasonLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727541), ResourceStringResolver.GetString(358727541), 34, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.SeasonLookup.DataSource = Me.SeasonView
        Me.SeasonLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SeasonLookup.Name = ResourceStringResolver.GetString(358806448)
        Me.SeasonLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SeasonView
        '
        Me.SeasonView.ObjectType = GetType(CALTEVEX.COM.dati.stagione)
        Me.SeasonView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727541), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884730), False, True)})
        Me.SeasonView.Session = Me.DataSession
        '
        'GenderColumn
        '
        Me.GenderColumn.ColumnEdit = Me.GenderLookup
        Me.GenderColumn.FieldName = ResourceStringResolver.GetString(358632862)
        Me.GenderColumn.Name = ResourceStringResolver.GetString(358884719)
        Me.GenderColumn.Visible = True
        Me.GenderColumn.VisibleIndex = 5
        '
        'GenderLookup
        '
        Me.GenderLookup.AutoHeight = False
        Me.GenderLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GenderLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GenderLookup.DataSource = Me.GenderView
        Me.GenderLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GenderLookup.Name = ResourceStringResolver.GetString(358727329)
        Me.GenderLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'GenderView
        '
        Me.GenderView.ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.GenderView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.GenderView.Session = Me.DataSession
        '
        'ColorColumn
        '
        Me.ColorColumn.ColumnEdit = Me.ColorLookup
        Me.ColorColumn.FieldName = ResourceStringResolver.GetString(358633058)
        Me.ColorColumn.Name = ResourceStringResolver.GetString(358730174)
        Me.ColorColumn.Visible = True
        Me.ColorColumn.VisibleIndex = 4
        '
        'ColorLookup
        '
        Me.ColorLookup.AutoHeight = False
        Me.ColorLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ColorLookup.DataSource = Me.ColorView
        Me.ColorLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ColorLookup.Name = ResourceStringResolver.GetString(358727480)
        Me.ColorLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ColorView
        '
        Me.ColorView.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.ColorView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.ColorView.Session = Me.DataSession
        '
        'CupColumn
        '
        Me.CupColumn.ColumnEdit = Me.CupLookup
        Me.CupColumn.FieldName = ResourceStringResolver.GetString(358633048)
        Me.CupColumn.Name = ResourceStringResolver.GetString(358730217)
        Me.CupColumn.Visible = True
        Me.CupColumn.VisibleIndex = 6
        '
        'CupLookup
        '
        Me.CupLookup.AutoHeight = False
        Me.CupLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CupLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CupLookup.DataSource = Me.CupView
        Me.CupLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CupLookup.Name = ResourceStringResolver.GetString(358727408)
        Me.CupLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CupView
        '
        Me.CupView.ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.CupView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.CupView.Session = Me.DataSession
        '
        'PercentSpin
        '
        Me.PercentSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PercentSpin.Location = New System.Drawing.Point(210, 58)
        Me.PercentSpin.Name = ResourceStringResolver.GetString(358890152)
        Me.PercentSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PercentSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.PercentSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.PercentSpin.Size = New System.Drawing.Size(93, 20)
        Me.PercentSpin.StyleController = Me.MainLayout
        Me.PercentSpin.TabIndex = 8
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.ApplyItem, Me.CancelItem, Me.LeftSpacerItem, Me.TabGroup, Me.BottomSpacerItem, Me.SpacerItem, Me.SearchGroup, Me.LookupGroup, Me.ModeGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(1157, 503)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ArticleGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 123)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(1137, 318)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ApplyItem
        '
        Me.ApplyItem.Control = Me.ApplyButton
        Me.ApplyItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.ApplyItem.Location = New System.Drawing.Point(569, 441)
        Me.ApplyItem.Name = ResourceStringResolver.GetString(358644961)
        Me.ApplyItem.Size = New System.Drawing.Size(568, 42)
        Me.ApplyItem.Text = ResourceStringResolver.GetString(358644961)
        Me.ApplyItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ApplyItem.TextToControlDistance = 0
        Me.ApplyItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.CancelItem.Location = New System.Drawing.Point(0, 441)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644934)
        Me.CancelItem.Size = New System.Drawing.Size(569, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644934)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'LeftSpacerItem
        '
        Me.LeftSpacerItem.AllowHotTrack = False
        Me.LeftSpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.LeftSpacerItem.Location = New System.Drawing.Point(434, 0)
        Me.LeftSpacerItem.Name = ResourceStringResolver.GetString(358643858)
        Me.LeftSpacerItem.Size = New System.Drawing.Size(22, 123)
        Me.LeftSpacerItem.Text = ResourceStringResolver.GetString(358643858)
        Me.LeftSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = ResourceStringResolver.GetString(358809292)
        Me.TabGroup.Location = New System.Drawing.Point(192, 0)
        Me.TabGroup.Name = ResourceStringResolver.GetString(358809292)
        Me.TabGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.TabGroup.SelectedTabPage = Me.PercentPage
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(242, 123)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PercentPage, Me.ManualValuePage})
        Me.TabGroup.Text = ResourceStringResolver.GetString(358809292)
        '
        'PercentPage
        '
        Me.PercentPage.CustomizationFormText = ResourceStringResolver.GetString(358884703)
        Me.PercentPage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PercentSpinItem, Me.VatModeItem, Me.PriceSourceItem})
        Me.PercentPage.Location = New System.Drawing.Point(0, 0)
        Me.PercentPage.Name = ResourceStringResolver.GetString(358884682)
        Me.PercentPage.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.PercentPage.Size = New System.Drawing.Size(230, 89)
        Me.PercentPage.Text = ResourceStringResolver.GetString(358884703)
        '
        'PercentSpinItem
        '
        Me.PercentSpinItem.Control = Me.PercentSpin
        Me.PercentSpinItem.CustomizationFormText = ResourceStringResolver.GetString(358884703)
        Me.PercentSpinItem.Location = New System.Drawing.Point(0, 0)
        Me.PercentSpinItem.Name = ResourceStringResolver.GetString(358644872)
        Me.PercentSpinItem.Size = New System.Drawing.Size(97, 42)
        Me.PercentSpinItem.Text = ResourceStringResolver.GetString(358884703)
        Me.PercentSpinItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PercentSpinItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PercentSpinItem.TextSize = New System.Drawing.Size(63, 13)
        Me.PercentSpinItem.TextToControlDistance = 5
        '
        'VatModeItem
        '
        Me.VatModeItem.Control = Me.VatModeCombo
        Me.VatModeItem.CustomizationFormText = ResourceStringResolver.GetString(358760635)
        Me.VatModeItem.Location = New System.Drawing.Point(0, 42)
        Me.VatModeItem.Name = ResourceStringResolver.GetString(358644883)
        Me.VatModeItem.Size = New System.Drawing.Size(230, 47)
        Me.VatModeItem.Text = ResourceStringResolver.GetString(358760635)
        Me.VatModeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.VatModeItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'ManualValuePage
        '
        Me.ManualValuePage.CustomizationFormText = ResourceStringResolver.GetString(358884525)
        Me.ManualValuePage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ManualValueItem})
        Me.ManualValuePage.Location = New System.Drawing.Point(0, 0)
        Me.ManualValuePage.Name = ResourceStringResolver.GetString(358884505)
        Me.ManualValuePage.Size = New System.Drawing.Size(230, 89)
        Me.ManualValuePage.Text = ResourceStringResolver.GetString(358884525)
        '
        'ManualValueItem
        '
        Me.ManualValueItem.Control = Me.ManualValueEdit
        Me.ManualValueItem.CustomizationFormText = ResourceStringResolver.GetString(358730822)
        Me.ManualValueItem.Location = New System.Drawing.Point(0, 0)
        Me.ManualValueItem.Name = ResourceStringResolver.GetString(358643900)
        Me.ManualValueItem.Size = New System.Drawing.Size(230, 89)
        Me.ManualValueItem.Text = ResourceStringResolver.GetString(358730822)
        Me.ManualValueItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ManualValueItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'BottomSpacerItem
        '
        Me.BottomSpacerItem.AllowHotTrack = False
        Me.BottomSpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.BottomSpacerItem.Location = New System.Drawing.Point(752, 92)
        Me.BottomSpacerItem.Name = ResourceStringResolver.GetString(358639172)
        Me.BottomSpacerItem.Size = New System.Drawing.Size(385, 31)
        Me.BottomSpacerItem.Text = ResourceStringResolver.GetString(358639172)
        Me.BottomSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(717, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(35, 123)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchGroup
        '
        Me.SearchGroup.CustomizationFormText = ResourceStringResolver.GetString(358884595)
        Me.SearchGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.FilterItem})
        Me.SearchGroup.Location = New System.Drawing.Point(752, 0)
        Me.SearchGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.SearchGroup.Size = New System.Drawing.Size(385, 92)
        Me.SearchGroup.Text = ResourceStringResolver.GetString(358884595)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchBox
        Me.SearchItem.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.SearchItem.FillControlToClientArea = False
        Me.SearchItem.Location = New System.Drawing.Point(46, 0)
        Me.SearchItem.MinSize = New System.Drawing.Size(250, 44)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.Size = New System.Drawing.Size(315, 49)
        Me.SearchItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SearchItem.Text = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterButton
        Me.FilterItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.FilterItem.Location = New System.Drawing.Point(0, 0)
        Me.FilterItem.MinSize = New System.Drawing.Size(46, 42)
        Me.FilterItem.Name = ResourceStringResolver.GetString(358644799)
        Me.FilterItem.Size = New System.Drawing.Size(46, 49)
        Me.FilterItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FilterItem.Text = ResourceStringResolver.GetString(358644799)
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'LookupGroup
        '
        Me.LookupGroup.CustomizationFormText = ResourceStringResolver.GetString(358884570)
        Me.LookupGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.VatCodeItem, Me.DepartmentItem})
        Me.LookupGroup.Location = New System.Drawing.Point(456, 0)
        Me.LookupGroup.Name = ResourceStringResolver.GetString(358639155)
        Me.LookupGroup.Size = New System.Drawing.Size(261, 123)
        Me.LookupGroup.Text = ResourceStringResolver.GetString(358884570)
        '
        'VatCodeItem
        '
        Me.VatCodeItem.Control = Me.VatCodeLookup
        Me.VatCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358725017)
        Me.VatCodeItem.Location = New System.Drawing.Point(0, 0)
        Me.VatCodeItem.Name = ResourceStringResolver.GetString(358645061)
        Me.VatCodeItem.Size = New System.Drawing.Size(237, 40)
        Me.VatCodeItem.Text = ResourceStringResolver.GetString(358725017)
        Me.VatCodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.VatCodeItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'DepartmentItem
        '
        Me.DepartmentItem.Control = Me.DepartmentLookup
        Me.DepartmentItem.CustomizationFormText = ResourceStringResolver.GetString(358884405)
        Me.DepartmentItem.Location = New System.Drawing.Point(0, 40)
        Me.DepartmentItem.Name = ResourceStringResolver.GetString(358644922)
        Me.DepartmentItem.Size = New System.Drawing.Size(237, 40)
        Me.DepartmentItem.Text = ResourceStringResolver.GetString(358884405)
        Me.DepartmentItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.DepartmentItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'ModeGroup
        '
        Me.ModeGroup.CustomizationFormText = ResourceStringResolver.GetString(358884385)
        Me.ModeGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ModeRadioItem})
        Me.ModeGroup.Location = New System.Drawing.Point(0, 0)
        Me.ModeGroup.Name = ResourceStringResolver.GetString(358631585)
        Me.ModeGroup.Size = New System.Drawing.Size(192, 123)
        Me.ModeGroup.Text = ResourceStringResolver.GetString(358884385)
        '
        'ModeRadioItem
        '
        Me.ModeRadioItem.Control = Me.ModeRadio
        Me.ModeRadioItem.CustomizationFormText = ResourceStringResolver.GetString(358884377)
        Me.ModeRadioItem.Location = New System.Drawing.Point(0, 0)
        Me.ModeRadioItem.Name = ResourceStringResolver.GetString(358644039)
        Me.ModeRadioItem.Size = New System.Drawing.Size(168, 80)
        Me.ModeRadioItem.Text = ResourceStringResolver.GetString(358884377)
        Me.ModeRadioItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ModeRadioItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ModeRadioItem.TextToControlDistance = 0
        Me.ModeRadioItem.TextVisible = False
        '
        'PriceSourceCombo
        '
        Me.PriceSourceCombo.EditValue = ResourceStringResolver.GetString(358702163)
        Me.PriceSourceCombo.Location = New System.Drawing.Point(307, 56)
        Me.PriceSourceCombo.Name = ResourceStringResolver.GetString(358639603)
        Me.PriceSourceCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PriceSourceCombo.Properties.Items.AddRange(New Object() {
            ResourceStringResolver.GetString(358702163),
            ResourceStringResolver.GetString(358884465)})
        Me.PriceSourceCombo.Size = New System.Drawing.Size(129, 20)
        Me.PriceSourceCombo.StyleController = Me.MainLayout
        Me.PriceSourceCombo.TabIndex = 16
        '
        'PriceSourceItem
        '
        Me.PriceSourceItem.Control = Me.PriceSourceCombo
        Me.PriceSourceItem.CustomizationFormText = ResourceStringResolver.GetString(358624670)
        Me.PriceSourceItem.Location = New System.Drawing.Point(97, 0)
        Me.PriceSourceItem.Name = ResourceStringResolver.GetString(358643852)
        Me.PriceSourceItem.Size = New System.Drawing.Size(133, 42)
        Me.PriceSourceItem.Text = ResourceStringResolver.GetString(358624670)
        Me.PriceSourceItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PriceSourceItem.TextSize = New System.Drawing.Size(79, 13)
        '
        'ArticlePriceForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1157, 503)
        Me.Controls.Add(Me.MainLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = ResourceStringResolver.GetString(358884448)
        Me.Text = ResourceStringResolver.GetString(358884430)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ManualValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatModeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeasonLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeasonView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenderLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenderView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CupLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CupView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentSpinItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatModeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManualValuePage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManualValueItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeRadioItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceSourceCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceSourceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SearchBox As DevExpress.XtraEditors.SearchControl
    Friend WithEvents ArticleGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticleGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VatModeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ApplyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleSource As DevExpress.Xpo.XPView
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ManufacturerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SizeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeasonColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GenderColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleDataSource As ForwardingBindingList
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SizeView As DevExpress.Xpo.XPView
    Friend WithEvents ColorView As DevExpress.Xpo.XPView
    Friend WithEvents GenderView As DevExpress.Xpo.XPView
    Friend WithEvents SeasonView As DevExpress.Xpo.XPView
    Friend WithEvents CupView As DevExpress.Xpo.XPView
    Friend WithEvents ManufacturerLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ManufacturerView As DevExpress.Xpo.XPView
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CategoryView As DevExpress.Xpo.XPView
    Friend WithEvents SizeLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SeasonLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GenderLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColorLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CupLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DepartmentLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VatCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PercentSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents VatCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DepartmentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatCodeView As DevExpress.Xpo.XPView
    Friend WithEvents DepartmentView As DevExpress.Xpo.XPView
    Friend WithEvents ModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LeftSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ModeRadioItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ManualValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents PercentPage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PercentSpinItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatModeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ManualValuePage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ManualValueItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SearchGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookupGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ModeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PriceSourceCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PriceSourceItem As DevExpress.XtraLayout.LayoutControlItem
End Class
