<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractArticlesForm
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.NotesEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TermEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SignDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ContractNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EditArticleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ArticlesGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArticlesCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ArticlesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SerialColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExitDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AddArticleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FiscalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityLineEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CustomerGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CustomerNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityLineItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FiscalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AddArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArticlesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EditArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContractNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SignDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TermItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NotesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TermEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticlesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticlesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticlesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityLineEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityLineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticlesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TermItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.EndDateEdit)
        Me.LayoutControl.Controls.Add(Me.NotesEdit)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.TermEdit)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.SignDateEdit)
        Me.LayoutControl.Controls.Add(Me.ContractNumberEdit)
        Me.LayoutControl.Controls.Add(Me.EditArticleButton)
        Me.LayoutControl.Controls.Add(Me.ArticlesGrid)
        Me.LayoutControl.Controls.Add(Me.AddArticleButton)
        Me.LayoutControl.Controls.Add(Me.FiscalCodeEdit)
        Me.LayoutControl.Controls.Add(Me.CustomerNameEdit)
        Me.LayoutControl.Controls.Add(Me.VatNumberEdit)
        Me.LayoutControl.Controls.Add(Me.CityLineEdit)
        Me.LayoutControl.Controls.Add(Me.ArticleLookup)
        Me.LayoutControl.Controls.Add(Me.AddressEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        '
        '
        '
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(787, 347, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(743, 521)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'NotesEdit
        '
        Me.NotesEdit.Location = New System.Drawing.Point(12, 418)
        Me.NotesEdit.Name = ResourceStringResolver.GetString(358730932)
        Me.NotesEdit.Size = New System.Drawing.Size(719, 49)
        Me.NotesEdit.StyleController = Me.LayoutControl
        Me.NotesEdit.TabIndex = 31
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 471)
        Me.CancelButton.Name = ResourceStringResolver.GetString(358826173)
        Me.CancelButton.Size = New System.Drawing.Size(357, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 30
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(373, 471)
        Me.OkButton.Name = ResourceStringResolver.GetString(358826153)
        Me.OkButton.Size = New System.Drawing.Size(358, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 29
        Me.OkButton.Text = ResourceStringResolver.GetString(358740820)
        '
        'TermEdit
        '
        Me.TermEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TermEdit.Location = New System.Drawing.Point(325, 63)
        Me.TermEdit.Name = ResourceStringResolver.GetString(358826136)
        Me.TermEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TermEdit.Size = New System.Drawing.Size(144, 20)
        Me.TermEdit.StyleController = Me.LayoutControl
        Me.TermEdit.TabIndex = 28
        '
        'AmountEdit
        '
        Me.AmountEdit.Location = New System.Drawing.Point(110, 63)
        Me.AmountEdit.Name = ResourceStringResolver.GetString(358827191)
        Me.AmountEdit.Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.AmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(121, 20)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 27
        '
        'SignDateEdit
        '
        Me.SignDateEdit.EditValue = Nothing
        Me.SignDateEdit.Location = New System.Drawing.Point(325, 39)
        Me.SignDateEdit.Name = ResourceStringResolver.GetString(358827172)
        Me.SignDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SignDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SignDateEdit.Size = New System.Drawing.Size(144, 20)
        Me.SignDateEdit.StyleController = Me.LayoutControl
        Me.SignDateEdit.TabIndex = 26
        '
        'ContractNumberEdit
        '
        Me.ContractNumberEdit.Location = New System.Drawing.Point(110, 39)
        Me.ContractNumberEdit.Name = ResourceStringResolver.GetString(358826121)
        Me.ContractNumberEdit.Size = New System.Drawing.Size(121, 20)
        Me.ContractNumberEdit.StyleController = Me.LayoutControl
        Me.ContractNumberEdit.TabIndex = 25
        '
        'EditArticleButton
        '
        Me.EditArticleButton.Image = ImageResources.EditIcon
        Me.EditArticleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EditArticleButton.Location = New System.Drawing.Point(80, 277)
        Me.EditArticleButton.Name = ResourceStringResolver.GetString(358826222)
        Me.EditArticleButton.Size = New System.Drawing.Size(59, 38)
        Me.EditArticleButton.StyleController = Me.LayoutControl
        Me.EditArticleButton.TabIndex = 24
        Me.EditArticleButton.Text = ResourceStringResolver.GetString(358757637)
        '
        'ArticlesGrid
        '
        Me.ArticlesGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticlesGrid.DataSource = Me.ArticlesCollection
        Me.ArticlesGrid.Location = New System.Drawing.Point(20, 319)
        Me.ArticlesGrid.MainView = Me.ArticlesView
        Me.ArticlesGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.ArticlesGrid.Size = New System.Drawing.Size(703, 71)
        Me.ArticlesGrid.TabIndex = 23
        Me.ArticlesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticlesView})
        '
        'ArticlesCollection
        '
        Me.ArticlesCollection.LoadingEnabled = False
        Me.ArticlesCollection.ObjectType = GetType(CALTEVEX.COM.dati.articoloInNoleggio)
        Me.ArticlesCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'ArticlesView
        '
        Me.ArticlesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleCodeColumn, Me.DescriptionColumn, Me.ValueColumn, Me.SerialColumn, Me.HiddenKeyColumn, Me.ExitDateColumn})
        Me.ArticlesView.GridControl = Me.ArticlesGrid
        Me.ArticlesView.Name = ResourceStringResolver.GetString(358725451)
        Me.ArticlesView.OptionsBehavior.ReadOnly = True
        Me.ArticlesView.OptionsDetail.EnableMasterViewMode = False
        Me.ArticlesView.OptionsView.ShowGroupPanel = False
        '
        'ArticleCodeColumn
        '
        Me.ArticleCodeColumn.Caption = ResourceStringResolver.GetString(358619109)
        Me.ArticleCodeColumn.FieldName = ResourceStringResolver.GetString(358735803)
        Me.ArticleCodeColumn.Name = ResourceStringResolver.GetString(358735814)
        Me.ArticleCodeColumn.Visible = True
        Me.ArticleCodeColumn.VisibleIndex = 0
        Me.ArticleCodeColumn.Width = 92
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = ResourceStringResolver.GetString(358682754)
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358735845)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358760850)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 333
        '
        'ValueColumn
        '
        Me.ValueColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ValueColumn.FieldName = ResourceStringResolver.GetString(358826206)
        Me.ValueColumn.Name = ResourceStringResolver.GetString(358826188)
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 3
        Me.ValueColumn.Width = 125
        '
        'SerialColumn
        '
        Me.SerialColumn.FieldName = ResourceStringResolver.GetString(358826041)
        Me.SerialColumn.Name = ResourceStringResolver.GetString(358826027)
        Me.SerialColumn.Visible = True
        Me.SerialColumn.VisibleIndex = 2
        Me.SerialColumn.Width = 127
        '
        'HiddenKeyColumn
        '
        Me.HiddenKeyColumn.FieldName = ResourceStringResolver.GetString(358821374)
        Me.HiddenKeyColumn.Name = ResourceStringResolver.GetString(358826008)
        '
        'ExitDateColumn
        '
        Me.ExitDateColumn.FieldName = ResourceStringResolver.GetString(358766753)
        Me.ExitDateColumn.Name = ResourceStringResolver.GetString(358825994)
        '
        'AddArticleButton
        '
        Me.AddArticleButton.Image = ImageResources.AddIcon
        Me.AddArticleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddArticleButton.Location = New System.Drawing.Point(20, 277)
        Me.AddArticleButton.Name = ResourceStringResolver.GetString(358818536)
        Me.AddArticleButton.Size = New System.Drawing.Size(56, 38)
        Me.AddArticleButton.StyleController = Me.LayoutControl
        Me.AddArticleButton.TabIndex = 22
        '
        'FiscalCodeEdit
        '
        Me.FiscalCodeEdit.Location = New System.Drawing.Point(463, 218)
        Me.FiscalCodeEdit.Name = ResourceStringResolver.GetString(358827040)
        Me.FiscalCodeEdit.Properties.ReadOnly = True
        Me.FiscalCodeEdit.Size = New System.Drawing.Size(260, 20)
        Me.FiscalCodeEdit.StyleController = Me.LayoutControl
        Me.FiscalCodeEdit.TabIndex = 21
        '
        'CustomerNameEdit
        '
        Me.CustomerNameEdit.Location = New System.Drawing.Point(110, 122)
        Me.CustomerNameEdit.Name = ResourceStringResolver.GetString(358827014)
        Me.CustomerNameEdit.Properties.ReadOnly = True
        Me.CustomerNameEdit.Size = New System.Drawing.Size(613, 20)
        Me.CustomerNameEdit.StyleController = Me.LayoutControl
        Me.CustomerNameEdit.TabIndex = 16
        '
        'VatNumberEdit
        '
        Me.VatNumberEdit.Location = New System.Drawing.Point(110, 218)
        Me.VatNumberEdit.Name = ResourceStringResolver.GetString(358827028)
        Me.VatNumberEdit.Properties.ReadOnly = True
        Me.VatNumberEdit.Size = New System.Drawing.Size(259, 20)
        Me.VatNumberEdit.StyleController = Me.LayoutControl
        Me.VatNumberEdit.TabIndex = 19
        '
        'CityLineEdit
        '
        Me.CityLineEdit.Location = New System.Drawing.Point(110, 170)
        Me.CityLineEdit.Name = ResourceStringResolver.GetString(358827134)
        Me.CityLineEdit.Properties.ReadOnly = True
        Me.CityLineEdit.Size = New System.Drawing.Size(613, 20)
        Me.CityLineEdit.StyleController = Me.LayoutControl
        Me.CityLineEdit.TabIndex = 18
        '
        'ArticleLookup
        '
        Me.ArticleLookup.Enabled = False
        Me.ArticleLookup.Location = New System.Drawing.Point(110, 194)
        Me.ArticleLookup.Name = ResourceStringResolver.GetString(358821053)
        Me.ArticleLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ArticleLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ArticleLookup.Properties.NullText = ""
        Me.ArticleLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.ArticleLookup.Size = New System.Drawing.Size(613, 20)
        Me.ArticleLookup.StyleController = Me.LayoutControl
        Me.ArticleLookup.TabIndex = 20
        '
        'AddressEdit
        '
        Me.AddressEdit.Location = New System.Drawing.Point(110, 146)
        Me.AddressEdit.Name = ResourceStringResolver.GetString(358827107)
        Me.AddressEdit.Properties.ReadOnly = True
        Me.AddressEdit.Size = New System.Drawing.Size(613, 20)
        Me.AddressEdit.StyleController = Me.LayoutControl
        Me.AddressEdit.TabIndex = 17
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CustomerGroup, Me.ButtonGroup, Me.DetailsGroup, Me.OkItem, Me.CancelItem, Me.NotesItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(743, 521)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'CustomerGroup
        '
        Me.CustomerGroup.CustomizationFormText = ResourceStringResolver.GetString(358710736)
        Me.CustomerGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CustomerNameItem, Me.AddressItem, Me.CityLineItem, Me.ArticleItem, Me.VatItem, Me.FiscalCodeItem})
        Me.CustomerGroup.Location = New System.Drawing.Point(0, 83)
        Me.CustomerGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.CustomerGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.CustomerGroup.Size = New System.Drawing.Size(723, 155)
        Me.CustomerGroup.Text = ResourceStringResolver.GetString(358710736)
        '
        'CustomerNameItem
        '
        Me.CustomerNameItem.Control = Me.CustomerNameEdit
        Me.CustomerNameItem.CustomizationFormText = ResourceStringResolver.GetString(358833352)
        Me.CustomerNameItem.Location = New System.Drawing.Point(0, 0)
        Me.CustomerNameItem.Name = ResourceStringResolver.GetString(358645100)
        Me.CustomerNameItem.Size = New System.Drawing.Size(707, 24)
        Me.CustomerNameItem.Text = ResourceStringResolver.GetString(358833352)
        Me.CustomerNameItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = ResourceStringResolver.GetString(358682648)
        Me.AddressItem.Location = New System.Drawing.Point(0, 24)
        Me.AddressItem.Name = ResourceStringResolver.GetString(358645061)
        Me.AddressItem.Size = New System.Drawing.Size(707, 24)
        Me.AddressItem.Text = ResourceStringResolver.GetString(358682648)
        Me.AddressItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'CityLineItem
        '
        Me.CityLineItem.Control = Me.CityLineEdit
        Me.CityLineItem.CustomizationFormText = ResourceStringResolver.GetString(358827102)
        Me.CityLineItem.Location = New System.Drawing.Point(0, 48)
        Me.CityLineItem.Name = ResourceStringResolver.GetString(358644922)
        Me.CityLineItem.Size = New System.Drawing.Size(707, 24)
        Me.CityLineItem.Text = ResourceStringResolver.GetString(358827102)
        Me.CityLineItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'ArticleItem
        '
        Me.ArticleItem.Control = Me.ArticleLookup
        Me.ArticleItem.CustomizationFormText = ResourceStringResolver.GetString(358682703)
        Me.ArticleItem.Location = New System.Drawing.Point(0, 72)
        Me.ArticleItem.Name = ResourceStringResolver.GetString(358644883)
        Me.ArticleItem.Size = New System.Drawing.Size(707, 24)
        Me.ArticleItem.Text = ResourceStringResolver.GetString(358682703)
        Me.ArticleItem.TextSize = New System.Drawing.Size(87, 13)
        Me.ArticleItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'VatItem
        '
        Me.VatItem.Control = Me.VatNumberEdit
        Me.VatItem.CustomizationFormText = ResourceStringResolver.GetString(358826109)
        Me.VatItem.Location = New System.Drawing.Point(0, 96)
        Me.VatItem.Name = ResourceStringResolver.GetString(358644872)
        Me.VatItem.Size = New System.Drawing.Size(353, 24)
        Me.VatItem.Text = ResourceStringResolver.GetString(358826109)
        Me.VatItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'FiscalCodeItem
        '
        Me.FiscalCodeItem.Control = Me.FiscalCodeEdit
        Me.FiscalCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358826941)
        Me.FiscalCodeItem.Location = New System.Drawing.Point(353, 96)
        Me.FiscalCodeItem.Name = ResourceStringResolver.GetString(358644961)
        Me.FiscalCodeItem.Size = New System.Drawing.Size(354, 24)
        Me.FiscalCodeItem.Text = ResourceStringResolver.GetString(358826941)
        Me.FiscalCodeItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'ButtonGroup
        '
        Me.ButtonGroup.CustomizationFormText = ResourceStringResolver.GetString(358617094)
        Me.ButtonGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AddArticleItem, Me.ArticlesItem, Me.ButtonSpaceItem, Me.EditArticleItem})
        Me.ButtonGroup.Location = New System.Drawing.Point(0, 238)
        Me.ButtonGroup.Name = ResourceStringResolver.GetString(358639155)
        Me.ButtonGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.ButtonGroup.Size = New System.Drawing.Size(723, 152)
        Me.ButtonGroup.Text = ResourceStringResolver.GetString(358617094)
        '
        'AddArticleItem
        '
        Me.AddArticleItem.Control = Me.AddArticleButton
        Me.AddArticleItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.AddArticleItem.Location = New System.Drawing.Point(0, 0)
        Me.AddArticleItem.Name = ResourceStringResolver.GetString(358644934)
        Me.AddArticleItem.Size = New System.Drawing.Size(60, 42)
        Me.AddArticleItem.Text = ResourceStringResolver.GetString(358644934)
        Me.AddArticleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddArticleItem.TextToControlDistance = 0
        Me.AddArticleItem.TextVisible = False
        '
        'ArticlesItem
        '
        Me.ArticlesItem.Control = Me.ArticlesGrid
        Me.ArticlesItem.CustomizationFormText = ResourceStringResolver.GetString(358617094)
        Me.ArticlesItem.Location = New System.Drawing.Point(0, 42)
        Me.ArticlesItem.Name = ResourceStringResolver.GetString(358644799)
        Me.ArticlesItem.Size = New System.Drawing.Size(707, 75)
        Me.ArticlesItem.Text = ResourceStringResolver.GetString(358644799)
        Me.ArticlesItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ArticlesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ArticlesItem.TextToControlDistance = 0
        Me.ArticlesItem.TextVisible = False
        '
        'ButtonSpaceItem
        '
        Me.ButtonSpaceItem.AllowHotTrack = False
        Me.ButtonSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.ButtonSpaceItem.Location = New System.Drawing.Point(123, 0)
        Me.ButtonSpaceItem.Name = ResourceStringResolver.GetString(358644756)
        Me.ButtonSpaceItem.Size = New System.Drawing.Size(584, 42)
        Me.ButtonSpaceItem.Text = ResourceStringResolver.GetString(358644756)
        Me.ButtonSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditArticleItem
        '
        Me.EditArticleItem.Control = Me.EditArticleButton
        Me.EditArticleItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.EditArticleItem.Location = New System.Drawing.Point(60, 0)
        Me.EditArticleItem.Name = ResourceStringResolver.GetString(358644039)
        Me.EditArticleItem.Size = New System.Drawing.Size(63, 42)
        Me.EditArticleItem.Text = ResourceStringResolver.GetString(358644039)
        Me.EditArticleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EditArticleItem.TextToControlDistance = 0
        Me.EditArticleItem.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358826913)
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContractNumberItem, Me.SignDateItem, Me.AmountItem, Me.TermItem, Me.EndDateItem, Me.EndSpaceItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = ResourceStringResolver.GetString(358631585)
        Me.DetailsGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.DetailsGroup.Size = New System.Drawing.Size(723, 83)
        Me.DetailsGroup.Text = ResourceStringResolver.GetString(358826913)
        '
        'ContractNumberItem
        '
        Me.ContractNumberItem.Control = Me.ContractNumberEdit
        Me.ContractNumberItem.CustomizationFormText = ResourceStringResolver.GetString(358826906)
        Me.ContractNumberItem.Location = New System.Drawing.Point(0, 0)
        Me.ContractNumberItem.Name = ResourceStringResolver.GetString(358643900)
        Me.ContractNumberItem.Size = New System.Drawing.Size(215, 24)
        Me.ContractNumberItem.Text = ResourceStringResolver.GetString(358826906)
        Me.ContractNumberItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'SignDateItem
        '
        Me.SignDateItem.Control = Me.SignDateEdit
        Me.SignDateItem.CustomizationFormText = ResourceStringResolver.GetString(358683438)
        Me.SignDateItem.Location = New System.Drawing.Point(215, 0)
        Me.SignDateItem.Name = ResourceStringResolver.GetString(358643852)
        Me.SignDateItem.Size = New System.Drawing.Size(238, 24)
        Me.SignDateItem.Text = ResourceStringResolver.GetString(358683438)
        Me.SignDateItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = ResourceStringResolver.GetString(358746687)
        Me.AmountItem.Location = New System.Drawing.Point(0, 24)
        Me.AmountItem.Name = ResourceStringResolver.GetString(358765228)
        Me.AmountItem.Size = New System.Drawing.Size(215, 24)
        Me.AmountItem.Text = ResourceStringResolver.GetString(358746687)
        Me.AmountItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'TermItem
        '
        Me.TermItem.Control = Me.TermEdit
        Me.TermItem.CustomizationFormText = ResourceStringResolver.GetString(358826081)
        Me.TermItem.Location = New System.Drawing.Point(215, 24)
        Me.TermItem.Name = ResourceStringResolver.GetString(358644750)
        Me.TermItem.Size = New System.Drawing.Size(238, 24)
        Me.TermItem.Text = ResourceStringResolver.GetString(358826081)
        Me.TermItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = ResourceStringResolver.GetString(358644836)
        Me.OkItem.Location = New System.Drawing.Point(361, 459)
        Me.OkItem.Name = ResourceStringResolver.GetString(358644836)
        Me.OkItem.Size = New System.Drawing.Size(362, 42)
        Me.OkItem.Text = ResourceStringResolver.GetString(358644836)
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644826)
        Me.CancelItem.Location = New System.Drawing.Point(0, 459)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644826)
        Me.CancelItem.Size = New System.Drawing.Size(361, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644826)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'NotesItem
        '
        Me.NotesItem.Control = Me.NotesEdit
        Me.NotesItem.CustomizationFormText = ResourceStringResolver.GetString(358799703)
        Me.NotesItem.Location = New System.Drawing.Point(0, 390)
        Me.NotesItem.Name = ResourceStringResolver.GetString(358644656)
        Me.NotesItem.Size = New System.Drawing.Size(723, 69)
        Me.NotesItem.Text = ResourceStringResolver.GetString(358799703)
        Me.NotesItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NotesItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(559, 39)
        Me.EndDateEdit.Name = ResourceStringResolver.GetString(358826811)
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(164, 20)
        Me.EndDateEdit.StyleController = Me.LayoutControl
        Me.EndDateEdit.TabIndex = 32
        '
        'EndDateItem
        '
        Me.EndDateItem.Control = Me.EndDateEdit
        Me.EndDateItem.CustomizationFormText = ResourceStringResolver.GetString(358826797)
        Me.EndDateItem.Location = New System.Drawing.Point(453, 0)
        Me.EndDateItem.Name = ResourceStringResolver.GetString(358643938)
        Me.EndDateItem.Size = New System.Drawing.Size(254, 24)
        Me.EndDateItem.Text = ResourceStringResolver.GetString(358826797)
        Me.EndDateItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EndDateItem.TextSize = New System.Drawing.Size(81, 13)
        Me.EndDateItem.TextToControlDistance = 5
        '
        'EndSpaceItem
        '
        Me.EndSpaceItem.AllowHotTrack = False
        Me.EndSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.EndSpaceItem.Location = New System.Drawing.Point(453, 24)
        Me.EndSpaceItem.Name = ResourceStringResolver.GetString(358643858)
        Me.EndSpaceItem.Size = New System.Drawing.Size(254, 24)
        Me.EndSpaceItem.Text = ResourceStringResolver.GetString(358643858)
        Me.EndSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ContractArticlesForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(743, 521)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358826067)
        Me.Text = ResourceStringResolver.GetString(358826058)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TermEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticlesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticlesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticlesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityLineEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityLineItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticlesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TermItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FiscalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityLineEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArticleLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CityLineItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FiscalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CustomerNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ArticlesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticlesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AddArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AddArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticlesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents ArticlesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticleCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SerialColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExitDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EditArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContractNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SignDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SignDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TermEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TermItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NotesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
