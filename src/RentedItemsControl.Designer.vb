<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RentedItemsControl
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailNotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.RentedItems = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainItemIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainSerialColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainHiddenKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainStartDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainEndDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainCustomerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainCategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainLocationColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainSupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainTitleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainStateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StateEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.MainLinkColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinkEditor = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.MainTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SearchControl = New DevExpress.XtraEditors.SearchControl()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemsGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DeleteButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EditButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ReleaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReleaseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RentedItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReleaseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailGridView
        '
        Me.DetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DetailIdColumn, Me.DetailDateColumn, Me.DetailNameColumn, Me.DetailDescriptionColumn, Me.DetailQuantityColumn, Me.DetailValueColumn, Me.DetailAmountColumn, Me.DetailNotesColumn})
        Me.DetailGridView.GridControl = Me.ItemsGrid
        Me.DetailGridView.Name = "_VistaTelefoniContratto"
        Me.DetailGridView.OptionsBehavior.Editable = False
        Me.DetailGridView.OptionsBehavior.[ReadOnly] = True
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        Me.DetailGridView.ViewCaption = "Telefoni del contratto selezionato"
        '
        'DetailIdColumn
        '
        Me.DetailIdColumn.Caption = ResourceStringResolver.GetString(358977438)
        Me.DetailIdColumn.FieldName = "idApp"
        Me.DetailIdColumn.Name = "_gcdtdca"
        Me.DetailIdColumn.Visible = True
        Me.DetailIdColumn.VisibleIndex = 0
        Me.DetailIdColumn.Width = 55
        '
        'DetailDateColumn
        '
        Me.DetailDateColumn.Caption = "Marca"
        Me.DetailDateColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358744573)
        Me.DetailDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DetailDateColumn.FieldName = "MarcaObj.nome"
        Me.DetailDateColumn.Name = "_gcdtMarca"
        Me.DetailDateColumn.Visible = True
        Me.DetailDateColumn.VisibleIndex = 1
        Me.DetailDateColumn.Width = 97
        '
        'DetailNameColumn
        '
        Me.DetailNameColumn.Caption = "Modello"
        Me.DetailNameColumn.FieldName = "ModelloObj.nome"
        Me.DetailNameColumn.Name = "_gcdtModello"
        Me.DetailNameColumn.Visible = True
        Me.DetailNameColumn.VisibleIndex = 2
        Me.DetailNameColumn.Width = 97
        '
        'DetailDescriptionColumn
        '
        Me.DetailDescriptionColumn.Caption = "note"
        Me.DetailDescriptionColumn.FieldName = "articolo_In_noleggio_note"
        Me.DetailDescriptionColumn.Name = "_gcdtnote"
        Me.DetailDescriptionColumn.Visible = True
        Me.DetailDescriptionColumn.VisibleIndex = 3
        Me.DetailDescriptionColumn.Width = 196
        '
        'DetailQuantityColumn
        '
        Me.DetailQuantityColumn.Caption = "numero"
        Me.DetailQuantityColumn.FieldName = "numero"
        Me.DetailQuantityColumn.Name = "_gcdtnumero"
        Me.DetailQuantityColumn.Visible = True
        Me.DetailQuantityColumn.VisibleIndex = 4
        Me.DetailQuantityColumn.Width = 72
        '
        'DetailValueColumn
        '
        Me.DetailValueColumn.Caption = "prezzo minimo"
        Me.DetailValueColumn.FieldName = "prezzoMin"
        Me.DetailValueColumn.Name = "_gcdtprezzoAglEuro"
        Me.DetailValueColumn.Visible = True
        Me.DetailValueColumn.VisibleIndex = 5
        Me.DetailValueColumn.Width = 72
        '
        'DetailAmountColumn
        '
        Me.DetailAmountColumn.Caption = "Prezzo acquisto"
        Me.DetailAmountColumn.DisplayFormat.FormatString = "c"
        Me.DetailAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailAmountColumn.FieldName = "prezzoAcquistoEuro"
        Me.DetailAmountColumn.Name = "_gcdtPrezzoAcquistoEuro"
        Me.DetailAmountColumn.Visible = True
        Me.DetailAmountColumn.VisibleIndex = 6
        Me.DetailAmountColumn.Width = 72
        '
        'DetailNotesColumn
        '
        Me.DetailNotesColumn.Caption = "Tipo"
        Me.DetailNotesColumn.FieldName = "TipoAppObj.nome"
        Me.DetailNotesColumn.Name = "_gcdttipoApp"
        Me.DetailNotesColumn.Visible = True
        Me.DetailNotesColumn.VisibleIndex = 7
        Me.DetailNotesColumn.Width = 77
        '
        'ItemsGrid
        '
        Me.ItemsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemsGrid.DataSource = Me.RentedItems
        GridLevelNode1.LevelTemplate = Me.DetailGridView
        GridLevelNode1.RelationName = "articoloInNoleggios"
        Me.ItemsGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.ItemsGrid.Location = New System.Drawing.Point(12, 54)
        Me.ItemsGrid.MainView = Me.MainGridView
        Me.ItemsGrid.Name = "_GridControl1"
        Me.ItemsGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StateEditor, Me.LinkEditor})
        Me.ItemsGrid.ShowOnlyPredefinedDetails = True
        Me.ItemsGrid.Size = New System.Drawing.Size(756, 296)
        Me.ItemsGrid.TabIndex = 5
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView, Me.DetailGridView})
        '
        'RentedItems
        '
        Me.RentedItems.ObjectType = GetType(CALTEVEX.COM.dati.articoloInNoleggio)
        Me.RentedItems.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'MainGridView
        '
        Me.MainGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MainItemIdColumn, Me.MainSerialColumn, Me.MainHiddenKeyColumn, Me.MainCodeColumn, Me.MainDescriptionColumn, Me.MainStartDateColumn, Me.MainEndDateColumn, Me.MainCustomerColumn, Me.MainCategoryColumn, Me.MainQuantityColumn, Me.MainLocationColumn, Me.MainSupplierColumn, Me.MainTypeColumn, Me.MainTitleColumn, Me.MainStateColumn, Me.MainLinkColumn, Me.MainTotalColumn})
        Me.MainGridView.GridControl = Me.ItemsGrid
        Me.MainGridView.Name = "_VistaSchedaTelefonoContratto"
        Me.MainGridView.OptionsBehavior.[ReadOnly] = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'MainItemIdColumn
        '
        Me.MainItemIdColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.MainItemIdColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'MainSerialColumn
        '
        Me.MainSerialColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.MainSerialColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'MainHiddenKeyColumn
        '
        Me.MainHiddenKeyColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.MainHiddenKeyColumn.Name = ResourceStringResolver.GetString(358725366)
        Me.MainHiddenKeyColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'MainCodeColumn
        '
        Me.MainCodeColumn.Caption = ResourceStringResolver.GetString(358735668)
        Me.MainCodeColumn.FieldName = ResourceStringResolver.GetString(358735803)
        Me.MainCodeColumn.Name = ResourceStringResolver.GetString(358735814)
        Me.MainCodeColumn.OptionsColumn.AllowEdit = False
        Me.MainCodeColumn.Visible = True
        Me.MainCodeColumn.VisibleIndex = 0
        '
        'MainDescriptionColumn
        '
        Me.MainDescriptionColumn.Caption = ResourceStringResolver.GetString(358618943)
        Me.MainDescriptionColumn.FieldName = ResourceStringResolver.GetString(358735845)
        Me.MainDescriptionColumn.Name = ResourceStringResolver.GetString(358760850)
        Me.MainDescriptionColumn.OptionsColumn.AllowEdit = False
        Me.MainDescriptionColumn.Visible = True
        Me.MainDescriptionColumn.VisibleIndex = 1
        '
        'MainStartDateColumn
        '
        Me.MainStartDateColumn.DisplayFormat.FormatString = "c"
        Me.MainStartDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MainStartDateColumn.FieldName = ResourceStringResolver.GetString(358940011)
        Me.MainStartDateColumn.Name = ResourceStringResolver.GetString(358988640)
        '
        'MainEndDateColumn
        '
        Me.MainEndDateColumn.DisplayFormat.FormatString = "c"
        Me.MainEndDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MainEndDateColumn.FieldName = ResourceStringResolver.GetString(358826206)
        Me.MainEndDateColumn.Name = ResourceStringResolver.GetString(358826188)
        Me.MainEndDateColumn.OptionsColumn.AllowEdit = False
        Me.MainEndDateColumn.Visible = True
        Me.MainEndDateColumn.VisibleIndex = 2
        '
        'MainCustomerColumn
        '
        Me.MainCustomerColumn.FieldName = ResourceStringResolver.GetString(358826041)
        Me.MainCustomerColumn.Name = ResourceStringResolver.GetString(358826027)
        Me.MainCustomerColumn.OptionsColumn.AllowEdit = False
        Me.MainCustomerColumn.Visible = True
        Me.MainCustomerColumn.VisibleIndex = 3
        '
        'MainCategoryColumn
        '
        Me.MainCategoryColumn.FieldName = ResourceStringResolver.GetString(358839816)
        Me.MainCategoryColumn.Name = ResourceStringResolver.GetString(358988624)
        '
        'MainQuantityColumn
        '
        Me.MainQuantityColumn.FieldName = ResourceStringResolver.GetString(358839916)
        Me.MainQuantityColumn.Name = ResourceStringResolver.GetString(358988613)
        '
        'MainLocationColumn
        '
        Me.MainLocationColumn.FieldName = ResourceStringResolver.GetString(358821765)
        Me.MainLocationColumn.Name = ResourceStringResolver.GetString(358821301)
        '
        'MainSupplierColumn
        '
        Me.MainSupplierColumn.FieldName = ResourceStringResolver.GetString(358839872)
        Me.MainSupplierColumn.Name = ResourceStringResolver.GetString(358988470)
        '
        'MainTypeColumn
        '
        Me.MainTypeColumn.FieldName = ResourceStringResolver.GetString(358799665)
        Me.MainTypeColumn.Name = ResourceStringResolver.GetString(358988472)
        '
        'MainTitleColumn
        '
        Me.MainTitleColumn.FieldName = "prezzoMin"
        Me.MainTitleColumn.Name = ResourceStringResolver.GetString(358826008)
        '
        'MainStateColumn
        '
        Me.MainStateColumn.ColumnEdit = Me.StateEditor
        Me.MainStateColumn.FieldName = ResourceStringResolver.GetString(358766753)
        Me.MainStateColumn.Name = ResourceStringResolver.GetString(358825994)
        Me.MainStateColumn.OptionsColumn.AllowEdit = False
        Me.MainStateColumn.Visible = True
        Me.MainStateColumn.VisibleIndex = 4
        '
        'StateEditor
        '
        Me.StateEditor.AutoHeight = False
        Me.StateEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StateEditor.Name = ResourceStringResolver.GetString(358988438)
        '
        'MainLinkColumn
        '
        Me.MainLinkColumn.Caption = "Telefoni del contratto selezionato"
        Me.MainLinkColumn.ColumnEdit = Me.LinkEditor
        Me.MainLinkColumn.FieldName = ResourceStringResolver.GetString(358988533)
        Me.MainLinkColumn.Name = ResourceStringResolver.GetString(358988527)
        Me.MainLinkColumn.Visible = True
        Me.MainLinkColumn.VisibleIndex = 5
        '
        'LinkEditor
        '
        Me.LinkEditor.AutoHeight = False
        Me.LinkEditor.Name = "_RepositoryItemHyperLinkEdit1"
        Me.LinkEditor.SingleClick = True
        '
        'MainTotalColumn
        '
        Me.MainTotalColumn.Caption = ResourceStringResolver.GetString(358988345)
        Me.MainTotalColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358744573)
        Me.MainTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MainTotalColumn.FieldName = ResourceStringResolver.GetString(358988316)
        Me.MainTotalColumn.Name = ResourceStringResolver.GetString(358988414)
        Me.MainTotalColumn.Visible = True
        Me.MainTotalColumn.VisibleIndex = 6
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ReleaseButton)
        Me.LayoutControl.Controls.Add(Me.SearchControl)
        Me.LayoutControl.Controls.Add(Me.EditButton)
        Me.LayoutControl.Controls.Add(Me.ItemsGrid)
        Me.LayoutControl.Controls.Add(Me.DeleteButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(756, 181, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(780, 362)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'SearchControl
        '
        Me.SearchControl.Client = Me.ItemsGrid
        Me.SearchControl.Location = New System.Drawing.Point(428, 12)
        Me.SearchControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchControl.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl.Name = "_SearchControl1"
        Me.SearchControl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchControl.Properties.Appearance.Options.UseFont = True
        Me.SearchControl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.zxs, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aafq, True, True)})
        Me.SearchControl.Properties.Client = Me.ItemsGrid
        Me.SearchControl.Properties.FindDelay = 1500
        Me.SearchControl.Properties.NullValuePrompt = "Cerca"
        Me.SearchControl.Size = New System.Drawing.Size(340, 38)
        Me.SearchControl.StyleController = Me.LayoutControl
        Me.SearchControl.TabIndex = 16
        '
        'EditButton
        '
        Me.EditButton.Image = ImageResources.aadv
        Me.EditButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EditButton.Location = New System.Drawing.Point(12, 12)
        Me.EditButton.Name = "_copia_scheda_generica"
        Me.EditButton.Size = New System.Drawing.Size(74, 38)
        Me.EditButton.StyleController = Me.LayoutControl
        Me.EditButton.TabIndex = 6
        Me.EditButton.Text = "Copia"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.aagw
        Me.DeleteButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DeleteButton.Location = New System.Drawing.Point(120, 12)
        Me.DeleteButton.Name = "_SimpleButton1"
        Me.DeleteButton.Size = New System.Drawing.Size(67, 38)
        Me.DeleteButton.StyleController = Me.LayoutControl
        Me.DeleteButton.TabIndex = 4
        Me.DeleteButton.Text = "Elimina"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemsGridItem, Me.ButtonsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(780, 362)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'ItemsGridItem
        '
        Me.ItemsGridItem.Control = Me.ItemsGrid
        Me.ItemsGridItem.CustomizationFormText = "Righe del contratto"
        Me.ItemsGridItem.Location = New System.Drawing.Point(0, 42)
        Me.ItemsGridItem.Name = "Righe del contratto"
        Me.ItemsGridItem.Size = New System.Drawing.Size(760, 300)
        Me.ItemsGridItem.Text = "Righe del contratto"
        Me.ItemsGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemsGridItem.TextToControlDistance = 0
        Me.ItemsGridItem.TextVisible = False
        '
        'ButtonsGroup
        '
        Me.ButtonsGroup.CustomizationFormText = "Barra superiore"
        Me.ButtonsGroup.GroupBordersVisible = False
        Me.ButtonsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DeleteButtonItem, Me.EditButtonItem, Me.LeftSpacerItem, Me.SearchItem, Me.SearchSpacerItem, Me.ReleaseButtonItem, Me.RightSpacerItem})
        Me.ButtonsGroup.Location = New System.Drawing.Point(0, 0)
        Me.ButtonsGroup.Name = "Barra superiore"
        Me.ButtonsGroup.Size = New System.Drawing.Size(760, 42)
        Me.ButtonsGroup.Text = "Barra superiore"
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Control = Me.DeleteButton
        Me.DeleteButtonItem.CustomizationFormText = "ModificaStatoNoleggio"
        Me.DeleteButtonItem.Location = New System.Drawing.Point(108, 0)
        Me.DeleteButtonItem.Name = "ModificaStatoNoleggio"
        Me.DeleteButtonItem.Size = New System.Drawing.Size(71, 42)
        Me.DeleteButtonItem.Text = "ModificaStatoNoleggio"
        Me.DeleteButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteButtonItem.TextToControlDistance = 0
        Me.DeleteButtonItem.TextVisible = False
        '
        'EditButtonItem
        '
        Me.EditButtonItem.Control = Me.EditButton
        Me.EditButtonItem.CustomizationFormText = "Stato vendita"
        Me.EditButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.EditButtonItem.Name = "Stato vendita"
        Me.EditButtonItem.Size = New System.Drawing.Size(78, 42)
        Me.EditButtonItem.Text = "Stato vendita"
        Me.EditButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EditButtonItem.TextToControlDistance = 0
        Me.EditButtonItem.TextVisible = False
        '
        'LeftSpacerItem
        '
        Me.LeftSpacerItem.AllowHotTrack = False
        Me.LeftSpacerItem.CustomizationFormText = "emptySpaceItem41"
        Me.LeftSpacerItem.Location = New System.Drawing.Point(78, 0)
        Me.LeftSpacerItem.Name = "emptySpaceItem41"
        Me.LeftSpacerItem.Size = New System.Drawing.Size(30, 42)
        Me.LeftSpacerItem.Text = "emptySpaceItem41"
        Me.LeftSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchControl
        Me.SearchItem.CustomizationFormText = "layoutControlItem5"
        Me.SearchItem.Location = New System.Drawing.Point(416, 0)
        Me.SearchItem.Name = "layoutControlItem5"
        Me.SearchItem.Size = New System.Drawing.Size(344, 42)
        Me.SearchItem.Text = "layoutControlItem5"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'SearchSpacerItem
        '
        Me.SearchSpacerItem.AllowHotTrack = False
        Me.SearchSpacerItem.CustomizationFormText = "EmptySpaceItem12"
        Me.SearchSpacerItem.Location = New System.Drawing.Point(179, 0)
        Me.SearchSpacerItem.Name = "EmptySpaceItem12"
        Me.SearchSpacerItem.Size = New System.Drawing.Size(98, 42)
        Me.SearchSpacerItem.Text = "EmptySpaceItem12"
        Me.SearchSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ReleaseButton
        '
        Me.ReleaseButton.Image = ImageResources.zzv
        Me.ReleaseButton.Location = New System.Drawing.Point(289, 12)
        Me.ReleaseButton.Name = "_SimpleButton3"
        Me.ReleaseButton.Size = New System.Drawing.Size(125, 38)
        Me.ReleaseButton.StyleController = Me.LayoutControl
        Me.ReleaseButton.TabIndex = 19
        Me.ReleaseButton.Text = "Ordina"
        '
        'ReleaseButtonItem
        '
        Me.ReleaseButtonItem.Control = Me.ReleaseButton
        Me.ReleaseButtonItem.CustomizationFormText = "nume piatto"
        Me.ReleaseButtonItem.Location = New System.Drawing.Point(277, 0)
        Me.ReleaseButtonItem.Name = "nume piatto"
        Me.ReleaseButtonItem.Size = New System.Drawing.Size(129, 42)
        Me.ReleaseButtonItem.Text = "nume piatto"
        Me.ReleaseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReleaseButtonItem.TextToControlDistance = 0
        Me.ReleaseButtonItem.TextVisible = False
        '
        'RightSpacerItem
        '
        Me.RightSpacerItem.AllowHotTrack = False
        Me.RightSpacerItem.CustomizationFormText = "EmptySpaceItem4"
        Me.RightSpacerItem.Location = New System.Drawing.Point(406, 0)
        Me.RightSpacerItem.Name = "EmptySpaceItem4"
        Me.RightSpacerItem.Size = New System.Drawing.Size(10, 42)
        Me.RightSpacerItem.Text = "EmptySpaceItem4"
        Me.RightSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'RentedItemsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "RentedItemsControl"
        Me.Size = New System.Drawing.Size(780, 362)
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RentedItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReleaseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemsGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DeleteButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents RentedItems As DevExpress.Xpo.XPCollection
    Friend WithEvents MainItemIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainSerialColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainHiddenKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainStartDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainEndDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainCustomerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainCategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainLocationColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainSupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainTitleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainStateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainLinkColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StateEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailNotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LinkEditor As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents LeftSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchControl As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MainTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReleaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReleaseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
