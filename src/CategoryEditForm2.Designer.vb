<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryEditForm2
    Inherits ToolbarForm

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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OrderSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CategoryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ImageEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.StockSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ParentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ParentCategories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SlugItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.OrderItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StockItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.MainTabGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PictureItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BrowseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ImageGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ImageItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlugItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Categories
        '
        Me.Categories.LoadingEnabled = False
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.categoriaWeb)
        Me.Categories.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.BrowseButton)
        Me.DataLayout.Controls.Add(Me.NotesEdit)
        Me.DataLayout.Controls.Add(Me.TitleEdit)
        Me.DataLayout.Controls.Add(Me.OrderSpin)
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.Controls.Add(Me.PriceSpin)
        Me.DataLayout.Controls.Add(Me.CategoryCombo)
        Me.DataLayout.Controls.Add(Me.ImageEdit)
        Me.DataLayout.Controls.Add(Me.StockSpin)
        Me.DataLayout.Controls.Add(Me.ParentLookup)
        Me.DataLayout.DataSource = Me.Categories
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "DataLayoutControl2"
        Me.DataLayout.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.DataLayout.OptionsView.HighlightFocusedItem = True
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 349)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "DataLayoutControl2"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.search_32x32
        Me.BrowseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BrowseButton.Location = New System.Drawing.Point(24, 118)
        Me.BrowseButton.Name = "Button1_selectImage"
        Me.BrowseButton.Size = New System.Drawing.Size(52, 38)
        Me.BrowseButton.StyleController = Me.DataLayout
        Me.BrowseButton.TabIndex = 4
        Me.BrowseButton.Text = "..."
        '
        'NotesEdit
        '
        Me.NotesEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "desEstesa", True))
        Me.NotesEdit.Location = New System.Drawing.Point(24, 118)
        Me.NotesEdit.MenuManager = Me.GetBarManager()
        Me.NotesEdit.Name = "MemoEdit_description"
        Me.NotesEdit.Size = New System.Drawing.Size(679, 92)
        Me.NotesEdit.StyleController = Me.DataLayout
        Me.NotesEdit.TabIndex = 5
        '
        'TitleEdit
        '
        Me.TitleEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "descrizione", True))
        Me.TitleEdit.Location = New System.Drawing.Point(119, 12)
        Me.TitleEdit.MenuManager = Me.GetBarManager()
        Me.TitleEdit.Name = "TextEdit_name"
        Me.TitleEdit.Size = New System.Drawing.Size(596, 20)
        Me.TitleEdit.StyleController = Me.DataLayout
        Me.TitleEdit.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "campo obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.TitleEdit, ConditionValidationRule1)
        '
        'OrderSpin
        '
        Me.OrderSpin.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "menu_order", True))
        Me.OrderSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.OrderSpin.Location = New System.Drawing.Point(131, 305)
        Me.OrderSpin.MenuManager = Me.GetBarManager()
        Me.OrderSpin.Name = "SpinEdit_ordine"
        Me.OrderSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OrderSpin.Properties.ReadOnly = True
        Me.OrderSpin.Size = New System.Drawing.Size(229, 20)
        Me.OrderSpin.StyleController = Me.DataLayout
        Me.OrderSpin.TabIndex = 8
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "slug", True))
        Me.CodeEdit.Location = New System.Drawing.Point(119, 226)
        Me.CodeEdit.MenuManager = Me.GetBarManager()
        Me.CodeEdit.Name = "TextEdit_slug"
        Me.CodeEdit.Size = New System.Drawing.Size(596, 20)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 7
        '
        'PriceSpin
        '
        Me.PriceSpin.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "visibile_in_menu", True))
        Me.PriceSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PriceSpin.Location = New System.Drawing.Point(471, 305)
        Me.PriceSpin.MenuManager = Me.GetBarManager()
        Me.PriceSpin.Name = "SpinEdit_visibile_in_menu"
        Me.PriceSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PriceSpin.Size = New System.Drawing.Size(232, 20)
        Me.PriceSpin.StyleController = Me.DataLayout
        Me.PriceSpin.TabIndex = 9
        '
        'CategoryCombo
        '
        Me.CategoryCombo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "visualizzazione", True))
        Me.CategoryCombo.Location = New System.Drawing.Point(131, 281)
        Me.CategoryCombo.MenuManager = Me.GetBarManager()
        Me.CategoryCombo.Name = "ComboBoxEdit_visualizzazione"
        Me.CategoryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryCombo.Properties.Items.AddRange(New Object() {"nessuna categoria", "categoria attiva", "categoria non attiva", "Non specificato"})
        Me.CategoryCombo.Size = New System.Drawing.Size(572, 20)
        Me.CategoryCombo.StyleController = Me.DataLayout
        Me.CategoryCombo.TabIndex = 6
        '
        'ImageEdit
        '
        Me.ImageEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "image", True))
        Me.ImageEdit.Location = New System.Drawing.Point(80, 118)
        Me.ImageEdit.MenuManager = Me.GetBarManager()
        Me.ImageEdit.Name = "PictureEdit_image"
        Me.ImageEdit.Properties.ShowMenu = False
        Me.ImageEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImageEdit.Size = New System.Drawing.Size(623, 92)
        Me.ImageEdit.StyleController = Me.DataLayout
        Me.ImageEdit.TabIndex = 9
        '
        'StockSpin
        '
        Me.StockSpin.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "parent", True))
        Me.StockSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.StockSpin.Location = New System.Drawing.Point(119, 60)
        Me.StockSpin.MenuManager = Me.GetBarManager()
        Me.StockSpin.Name = "SpinEdit_categoriaParent"
        Me.StockSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StockSpin.Size = New System.Drawing.Size(596, 20)
        Me.StockSpin.StyleController = Me.DataLayout
        Me.StockSpin.TabIndex = 2
        '
        'ParentLookup
        '
        Me.ParentLookup.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "reparto", True))
        Me.ParentLookup.Location = New System.Drawing.Point(119, 36)
        Me.ParentLookup.MenuManager = Me.GetBarManager()
        Me.ParentLookup.Name = "LookUpEdit_reparto"
        Me.ParentLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ParentLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("etichetta", "etichetta", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("categoria_parent", "categoria madre", 68, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.ParentLookup.Properties.DataSource = Me.ParentCategories
        Me.ParentLookup.Properties.DisplayMember = "descrizione"
        Me.ParentLookup.Properties.NullText = "tutti i reparti"
        Me.ParentLookup.Properties.ValueMember = "gid"
        Me.ParentLookup.Size = New System.Drawing.Size(596, 20)
        Me.ParentLookup.StyleController = Me.DataLayout
        Me.ParentLookup.TabIndex = 1
        '
        'ParentCategories
        '
        Me.ParentCategories.ObjectType = GetType(CALTEVEX.COM.dati.categoriaWeb)
        Me.ParentCategories.Session = Me.GetSession()
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup_root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 349)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "LayoutControlGroup_categoria"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.SlugItem, Me.OptionsGroup, Me.StockItem, Me.TabGroup, Me.CodeItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "LayoutControlGroup_categoria"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 329)
        Me.DetailsGroup.Text = "LayoutControlGroup_categoria"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.TitleEdit
        Me.NameItem.CustomizationFormText = "nome"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "LayoutControlItem_nome"
        Me.NameItem.Size = New System.Drawing.Size(707, 24)
        Me.NameItem.Text = "nome"
        Me.NameItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'SlugItem
        '
        Me.SlugItem.Control = Me.ParentLookup
        Me.SlugItem.CustomizationFormText = "reparto"
        Me.SlugItem.Location = New System.Drawing.Point(0, 24)
        Me.SlugItem.Name = "LayoutControlItem_newCategoria"
        Me.SlugItem.Size = New System.Drawing.Size(707, 24)
        Me.SlugItem.Text = "reparto"
        Me.SlugItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.CustomizationFormText = "LayoutControlGroup_immagine"
        Me.OptionsGroup.ExpandButtonVisible = True
        Me.OptionsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OrderItem, Me.PriceItem, Me.CategoryItem})
        Me.OptionsGroup.Location = New System.Drawing.Point(0, 238)
        Me.OptionsGroup.Name = "LayoutControlGroup_immagine"
        Me.OptionsGroup.Size = New System.Drawing.Size(707, 91)
        Me.OptionsGroup.Text = "LayoutControlGroup_immagine"
        Me.OptionsGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'OrderItem
        '
        Me.OrderItem.Control = Me.OrderSpin
        Me.OrderItem.CustomizationFormText = "ordine"
        Me.OrderItem.Location = New System.Drawing.Point(0, 24)
        Me.OrderItem.Name = "LayoutControlItem_ordine"
        Me.OrderItem.Size = New System.Drawing.Size(340, 24)
        Me.OrderItem.Text = "ordine"
        Me.OrderItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'PriceItem
        '
        Me.PriceItem.Control = Me.PriceSpin
        Me.PriceItem.CustomizationFormText = "visibile_in_menu"
        Me.PriceItem.Location = New System.Drawing.Point(340, 24)
        Me.PriceItem.Name = "LayoutControlItem_visibile_in_menu"
        Me.PriceItem.Size = New System.Drawing.Size(343, 24)
        Me.PriceItem.Text = "visibile_in_menu"
        Me.PriceItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'CategoryItem
        '
        Me.CategoryItem.Control = Me.CategoryCombo
        Me.CategoryItem.CustomizationFormText = "visualizzazione"
        Me.CategoryItem.Location = New System.Drawing.Point(0, 0)
        Me.CategoryItem.Name = "LayoutControlItem_visualizzazione"
        Me.CategoryItem.Size = New System.Drawing.Size(683, 24)
        Me.CategoryItem.Text = "visualizzazione"
        Me.CategoryItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'StockItem
        '
        Me.StockItem.Control = Me.StockSpin
        Me.StockItem.CustomizationFormText = "categoria_parent"
        Me.StockItem.Location = New System.Drawing.Point(0, 48)
        Me.StockItem.Name = "LayoutControlItem_categoriaPadre"
        Me.StockItem.Size = New System.Drawing.Size(707, 24)
        Me.StockItem.Text = "categoria madre"
        Me.StockItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = "tabs"
        Me.TabGroup.Location = New System.Drawing.Point(0, 72)
        Me.TabGroup.Name = "tabs"
        Me.TabGroup.SelectedTabPage = Me.MainTabGroup
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(707, 142)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MainTabGroup, Me.ImageGroup})
        Me.TabGroup.Text = "tabs"
        '
        'MainTabGroup
        '
        Me.MainTabGroup.CustomizationFormText = "modifica"
        Me.MainTabGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PictureItem, Me.BrowseItem, Me.SpaceItem})
        Me.MainTabGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainTabGroup.Name = "LayoutControlGroup_modifica"
        Me.MainTabGroup.Size = New System.Drawing.Size(683, 96)
        Me.MainTabGroup.Text = "modifica"
        '
        'PictureItem
        '
        Me.PictureItem.Control = Me.ImageEdit
        Me.PictureItem.CustomizationFormText = "image"
        Me.PictureItem.Location = New System.Drawing.Point(56, 0)
        Me.PictureItem.Name = "LayoutControlItem_immagine"
        Me.PictureItem.Size = New System.Drawing.Size(627, 96)
        Me.PictureItem.Text = "image"
        Me.PictureItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.PictureItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PictureItem.TextToControlDistance = 0
        Me.PictureItem.TextVisible = False
        '
        'BrowseItem
        '
        Me.BrowseItem.Control = Me.BrowseButton
        Me.BrowseItem.CustomizationFormText = "modifica immagine"
        Me.BrowseItem.Location = New System.Drawing.Point(0, 0)
        Me.BrowseItem.Name = "modifica immagine"
        Me.BrowseItem.Size = New System.Drawing.Size(56, 42)
        Me.BrowseItem.Text = "modifica immagine"
        Me.BrowseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BrowseItem.TextToControlDistance = 0
        Me.BrowseItem.TextVisible = False
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 42)
        Me.SpaceItem.Name = "EmptySpaceItem1"
        Me.SpaceItem.Size = New System.Drawing.Size(56, 54)
        Me.SpaceItem.Text = "EmptySpaceItem1"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImageGroup
        '
        Me.ImageGroup.CustomizationFormText = "ToDo"
        Me.ImageGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ImageItem})
        Me.ImageGroup.Location = New System.Drawing.Point(0, 0)
        Me.ImageGroup.Name = "LayoutControlGroup_azioniComuni"
        Me.ImageGroup.Size = New System.Drawing.Size(683, 96)
        Me.ImageGroup.Text = "ToDo"
        '
        'ImageItem
        '
        Me.ImageItem.Control = Me.NotesEdit
        Me.ImageItem.CustomizationFormText = "descrizione"
        Me.ImageItem.Location = New System.Drawing.Point(0, 0)
        Me.ImageItem.Name = "descrizione"
        Me.ImageItem.Size = New System.Drawing.Size(683, 96)
        Me.ImageItem.Text = "descrizione"
        Me.ImageItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImageItem.TextToControlDistance = 0
        Me.ImageItem.TextVisible = False
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "slug"
        Me.CodeItem.Location = New System.Drawing.Point(0, 214)
        Me.CodeItem.Name = "LayoutControlItem_slug"
        Me.CodeItem.Size = New System.Drawing.Size(707, 24)
        Me.CodeItem.Text = "percorso/url"
        Me.CodeItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'categoria
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 431)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "categoria"
        Me.Text = "modifica laCategoria"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlugItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CategoryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ImageEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents StockSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ParentLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CategoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SlugItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OptionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OrderItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StockItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ParentCategories As DevExpress.Xpo.XPCollection
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents ImageGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ImageItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MainTabGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PictureItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
