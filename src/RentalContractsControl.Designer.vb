<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RentalContractsControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ContractNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContractDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerLookupColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContractGrid = New DevExpress.XtraGrid.GridControl()
        Me.ContractsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.ItemsDetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemLookupColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CustomersCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ItemStatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EndDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DaysColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerView = New DevExpress.Xpo.XPView(Me.components)
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CloseContractButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NewContractButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchBox = New DevExpress.XtraEditors.SearchControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteContractButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditContractButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EditButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DeleteButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchBoxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NewButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReturnDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsDetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBoxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ContractNumberColumn, Me.CustomerColumn, Me.ContractDateColumn, Me.CustomerLookupColumn})
        Me.GridView1.GridControl = Me.ContractGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.ViewCaption = "Dettaglio"
        '
        'ContractNumberColumn
        '
        Me.ContractNumberColumn.Caption = "Fineart"
        Me.ContractNumberColumn.FieldName = "idArticolo.Fineart_gid"
        Me.ContractNumberColumn.Name = "GridColumn4"
        Me.ContractNumberColumn.Visible = True
        Me.ContractNumberColumn.VisibleIndex = 0
        '
        'CustomerColumn
        '
        Me.CustomerColumn.Caption = "RagioneSociale"
        Me.CustomerColumn.FieldName = "idArticolo.seriale"
        Me.CustomerColumn.Name = "GridColumn5"
        Me.CustomerColumn.Visible = True
        Me.CustomerColumn.VisibleIndex = 1
        '
        'ContractDateColumn
        '
        Me.ContractDateColumn.Caption = "Canone ref."
        Me.ContractDateColumn.DisplayFormat.FormatString = "c"
        Me.ContractDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ContractDateColumn.FieldName = "canone"
        Me.ContractDateColumn.Name = "GridColumn6"
        Me.ContractDateColumn.Visible = True
        Me.ContractDateColumn.VisibleIndex = 2
        '
        'CustomerLookupColumn
        '
        Me.CustomerLookupColumn.Caption = "Installato il"
        Me.CustomerLookupColumn.FieldName = "dataInstallazione"
        Me.CustomerLookupColumn.Name = "GridColumn7"
        Me.CustomerLookupColumn.Visible = True
        Me.CustomerLookupColumn.VisibleIndex = 3
        '
        'ContractGrid
        '
        Me.ContractGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContractGrid.DataSource = Me.ContractsCollection
        GridLevelNode1.LevelTemplate = Me.GridView1
        GridLevelNode1.RelationName = "articoloInNoleggios"
        Me.ContractGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.ContractGrid.Location = New System.Drawing.Point(12, 54)
        Me.ContractGrid.MainView = Me.ItemsDetailView
        Me.ContractGrid.Name = "GridControl1"
        Me.ContractGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CustomerLookUpEdit})
        Me.ContractGrid.ShowOnlyPredefinedDetails = True
        Me.ContractGrid.Size = New System.Drawing.Size(762, 290)
        Me.ContractGrid.TabIndex = 5
        Me.ContractGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsDetailView, Me.GridView1})
        '
        'ContractsCollection
        '
        Me.ContractsCollection.ObjectType = GetType(CALTEVEX.COM.dati.contratto)
        Me.ContractsCollection.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'ItemsDetailView
        '
        Me.ItemsDetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ItemCodeColumn, Me.ItemDescriptionColumn, Me.ItemLookupColumn, Me.ItemStatusColumn, Me.CustomerNameColumn, Me.EndDateColumn, Me.DaysColumn, Me.AmountColumn, Me.NoteColumn, Me.ReturnDateColumn})
        Me.ItemsDetailView.GridControl = Me.ContractGrid
        Me.ItemsDetailView.Name = "GridView2"
        Me.ItemsDetailView.OptionsBehavior.ReadOnly = True
        Me.ItemsDetailView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.ItemsDetailView.OptionsView.ShowGroupPanel = False
        '
        'ItemCodeColumn
        '
        Me.ItemCodeColumn.FieldName = "num"
        Me.ItemCodeColumn.Name = "GridColumn8"
        '
        'ItemDescriptionColumn
        '
        Me.ItemDescriptionColumn.FieldName = "dataStipula"
        Me.ItemDescriptionColumn.Name = "GridColumn9"
        '
        'ItemLookupColumn
        '
        Me.ItemLookupColumn.ColumnEdit = Me.CustomerLookUpEdit
        Me.ItemLookupColumn.FieldName = "idCliente"
        Me.ItemLookupColumn.Name = "GridColumn10"
        Me.ItemLookupColumn.OptionsColumn.AllowEdit = False
        Me.ItemLookupColumn.Visible = True
        Me.ItemLookupColumn.VisibleIndex = 1
        Me.ItemLookupColumn.Width = 96
        '
        'CustomerLookUpEdit
        '
        Me.CustomerLookUpEdit.AutoHeight = False
        Me.CustomerLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("num", "gid", 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RagioneSociale", "RagioneSociale", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Contatto", "Contatto", 69, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Affidabilita", "name2", 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CustomerLookUpEdit.DataSource = Me.CustomersCollection
        Me.CustomerLookUpEdit.DisplayMember = "RagioneSociale"
        Me.CustomerLookUpEdit.Name = "RepositoryItemLookUpEdit1"
        Me.CustomerLookUpEdit.ValueMember = "gid"
        '
        'CustomersCollection
        '
        Me.CustomersCollection.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.CustomersCollection.Session = Me.DataSession
        '
        'ItemStatusColumn
        '
        Me.ItemStatusColumn.Caption = "Note"
        Me.ItemStatusColumn.FieldName = "note"
        Me.ItemStatusColumn.Name = "GridColumn11"
        Me.ItemStatusColumn.Visible = True
        Me.ItemStatusColumn.VisibleIndex = 0
        Me.ItemStatusColumn.Width = 65
        '
        'CustomerNameColumn
        '
        Me.CustomerNameColumn.FieldName = "Cliente_AtSignVocabulary.DatiCliente.Cell"
        Me.CustomerNameColumn.Name = "GridColumn12"
        Me.CustomerNameColumn.Visible = True
        Me.CustomerNameColumn.VisibleIndex = 2
        Me.CustomerNameColumn.Width = 101
        '
        'EndDateColumn
        '
        Me.EndDateColumn.Caption = "Importo"
        Me.EndDateColumn.DisplayFormat.FormatString = "n2"
        Me.EndDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EndDateColumn.FieldName = "importo"
        Me.EndDateColumn.Name = "GridColumn13"
        Me.EndDateColumn.Visible = True
        Me.EndDateColumn.VisibleIndex = 3
        Me.EndDateColumn.Width = 101
        '
        'DaysColumn
        '
        Me.DaysColumn.FieldName = "gid_doc"
        Me.DaysColumn.Name = "GridColumn14"
        Me.DaysColumn.Visible = True
        Me.DaysColumn.VisibleIndex = 4
        Me.DaysColumn.Width = 71
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = "c"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "cauzione"
        Me.AmountColumn.Name = "GridColumn15"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 6
        Me.AmountColumn.Width = 111
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = "dataRientroEffettiva"
        Me.NoteColumn.Name = "GridColumn16"
        Me.NoteColumn.Visible = True
        Me.NoteColumn.VisibleIndex = 7
        Me.NoteColumn.Width = 124
        '
        'CustomerView
        '
        Me.CustomerView.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.CustomerView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("num", DevExpress.Xpo.SortDirection.None, "[<blank>]", False, True), New DevExpress.Xpo.ViewProperty("RagioneSociale", DevExpress.Xpo.SortDirection.None, "[num]", False, True), New DevExpress.Xpo.ViewProperty("Contatto", DevExpress.Xpo.SortDirection.None, "[<blank>]", False, True), New DevExpress.Xpo.ViewProperty("Affidabilita", DevExpress.Xpo.SortDirection.None, "[<blank>]", False, True), New DevExpress.Xpo.ViewProperty("Indirizzo", DevExpress.Xpo.SortDirection.None, "[<blank>]", False, True), New DevExpress.Xpo.ViewProperty("Citta", DevExpress.Xpo.SortDirection.None, "[<blank>]", False, True), New DevExpress.Xpo.ViewProperty("gid", DevExpress.Xpo.SortDirection.None, "[RagioneSociale]", False, True)})
        Me.CustomerView.Session = Me.DataSession
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.CloseContractButton)
        Me.MainLayout.Controls.Add(Me.NewContractButton)
        Me.MainLayout.Controls.Add(Me.SearchBox)
        Me.MainLayout.Controls.Add(Me.RefreshButton)
        Me.MainLayout.Controls.Add(Me.DeleteContractButton)
        Me.MainLayout.Controls.Add(Me.ContractGrid)
        Me.MainLayout.Controls.Add(Me.EditContractButton)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(762, 175, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(786, 356)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'CloseContractButton
        '
        Me.CloseContractButton.Image = ImageResources.Business_Contacts_Toolbar_s
        Me.CloseContractButton.Location = New System.Drawing.Point(306, 12)
        Me.CloseContractButton.Name = "SimpleButton5"
        Me.CloseContractButton.Size = New System.Drawing.Size(125, 38)
        Me.CloseContractButton.StyleController = Me.MainLayout
        Me.CloseContractButton.TabIndex = 18
        Me.CloseContractButton.Text = "Nuovo +"
        '
        'NewContractButton
        '
        Me.NewContractButton.Image = ImageResources.Delete_32x32
        Me.NewContractButton.Location = New System.Drawing.Point(12, 12)
        Me.NewContractButton.Name = "SimpleButton2"
        Me.NewContractButton.Size = New System.Drawing.Size(87, 38)
        Me.NewContractButton.StyleController = Me.MainLayout
        Me.NewContractButton.TabIndex = 17
        Me.NewContractButton.Text = " Elimina"
        '
        'SearchBox
        '
        Me.SearchBox.Client = Me.ContractGrid
        Me.SearchBox.Location = New System.Drawing.Point(567, 12)
        Me.SearchBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchBox.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchBox.Name = "SearchControl1"
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        Me.SearchBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.gafas, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.Business_Contacts_2_32x32, True, True)})
        Me.SearchBox.Properties.Client = Me.ContractGrid
        Me.SearchBox.Properties.FindDelay = 1500
        Me.SearchBox.Properties.NullValuePrompt = "Cerca in noleggio qui..."
        Me.SearchBox.Size = New System.Drawing.Size(207, 27)
        Me.SearchBox.StyleController = Me.MainLayout
        Me.SearchBox.TabIndex = 16
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.log_off_32x32
        Me.RefreshButton.Location = New System.Drawing.Point(103, 12)
        Me.RefreshButton.Name = "SimpleButton1"
        Me.RefreshButton.Size = New System.Drawing.Size(97, 38)
        Me.RefreshButton.StyleController = Me.MainLayout
        Me.RefreshButton.TabIndex = 7
        Me.RefreshButton.Text = " N.Rientro"
        '
        'DeleteContractButton
        '
        Me.DeleteContractButton.Image = ImageResources.Business_Contacts_iPhone_32x32
        Me.DeleteContractButton.Location = New System.Drawing.Point(448, 12)
        Me.DeleteContractButton.Name = "SimpleButton4"
        Me.DeleteContractButton.Size = New System.Drawing.Size(89, 38)
        Me.DeleteContractButton.StyleController = Me.MainLayout
        Me.DeleteContractButton.TabIndex = 6
        Me.DeleteContractButton.Text = "Vendi"
        '
        'EditContractButton
        '
        Me.EditContractButton.Image = ImageResources.Business_Contacts_Personal_Details_32x32
        Me.EditContractButton.Location = New System.Drawing.Point(204, 12)
        Me.EditContractButton.Name = "SimpleButton3"
        Me.EditContractButton.Size = New System.Drawing.Size(98, 38)
        Me.EditContractButton.StyleController = Me.MainLayout
        Me.EditContractButton.TabIndex = 4
        Me.EditContractButton.Text = " Documenti"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup, Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(786, 356)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.CustomizationFormText = "Barra"
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EditButtonItem, Me.SpacerItem, Me.DeleteButtonItem, Me.RefreshButtonItem, Me.SearchBoxItem, Me.NewButtonItem, Me.CloseButtonItem})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Name = "Barra"
        Me.ContentGroup.Size = New System.Drawing.Size(766, 42)
        Me.ContentGroup.Text = "Barra"
        '
        'EditButtonItem
        '
        Me.EditButtonItem.Control = Me.EditContractButton
        Me.EditButtonItem.CustomizationFormText = "LayoutControlItem4"
        Me.EditButtonItem.Location = New System.Drawing.Point(192, 0)
        Me.EditButtonItem.Name = "LayoutControlItem4"
        Me.EditButtonItem.Size = New System.Drawing.Size(102, 42)
        Me.EditButtonItem.Text = "LayoutControlItem4"
        Me.EditButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EditButtonItem.TextToControlDistance = 0
        Me.EditButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpacerItem.Location = New System.Drawing.Point(529, 0)
        Me.SpacerItem.Name = "EmptySpaceItem2"
        Me.SpacerItem.Size = New System.Drawing.Size(26, 42)
        Me.SpacerItem.Text = "EmptySpaceItem2"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Control = Me.DeleteContractButton
        Me.DeleteButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.DeleteButtonItem.Location = New System.Drawing.Point(423, 0)
        Me.DeleteButtonItem.Name = "LayoutControlItem1"
        Me.DeleteButtonItem.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 2, 2, 2)
        Me.DeleteButtonItem.Size = New System.Drawing.Size(106, 42)
        Me.DeleteButtonItem.Text = "LayoutControlItem1"
        Me.DeleteButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteButtonItem.TextToControlDistance = 0
        Me.DeleteButtonItem.TextVisible = False
        '
        'RefreshButtonItem
        '
        Me.RefreshButtonItem.Control = Me.RefreshButton
        Me.RefreshButtonItem.CustomizationFormText = "LayoutControlItem6"
        Me.RefreshButtonItem.Location = New System.Drawing.Point(91, 0)
        Me.RefreshButtonItem.Name = "LayoutControlItem6"
        Me.RefreshButtonItem.Size = New System.Drawing.Size(101, 42)
        Me.RefreshButtonItem.Text = "LayoutControlItem6"
        Me.RefreshButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshButtonItem.TextToControlDistance = 0
        Me.RefreshButtonItem.TextVisible = False
        '
        'SearchBoxItem
        '
        Me.SearchBoxItem.Control = Me.SearchBox
        Me.SearchBoxItem.CustomizationFormText = "LayoutControlItem7"
        Me.SearchBoxItem.Location = New System.Drawing.Point(555, 0)
        Me.SearchBoxItem.Name = "LayoutControlItem7"
        Me.SearchBoxItem.Size = New System.Drawing.Size(211, 42)
        Me.SearchBoxItem.Text = "LayoutControlItem7"
        Me.SearchBoxItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchBoxItem.TextToControlDistance = 0
        Me.SearchBoxItem.TextVisible = False
        '
        'NewButtonItem
        '
        Me.NewButtonItem.Control = Me.NewContractButton
        Me.NewButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.NewButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.NewButtonItem.Name = "LayoutControlItem5"
        Me.NewButtonItem.Size = New System.Drawing.Size(91, 42)
        Me.NewButtonItem.Text = "LayoutControlItem5"
        Me.NewButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NewButtonItem.TextToControlDistance = 0
        Me.NewButtonItem.TextVisible = False
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseContractButton
        Me.CloseButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.CloseButtonItem.Location = New System.Drawing.Point(294, 0)
        Me.CloseButtonItem.Name = "LayoutControlItem3"
        Me.CloseButtonItem.Size = New System.Drawing.Size(129, 42)
        Me.CloseButtonItem.Text = "LayoutControlItem3"
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ContractGrid
        Me.GridItem.CustomizationFormText = "LayoutControlItem2"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "LayoutControlItem2"
        Me.GridItem.Size = New System.Drawing.Size(766, 294)
        Me.GridItem.Text = "LayoutControlItem2"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ReturnDateColumn
        '
        Me.ReturnDateColumn.Caption = "Mesi"
        Me.ReturnDateColumn.DisplayFormat.FormatString = "n2"
        Me.ReturnDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ReturnDateColumn.FieldName = "nrMesi"
        Me.ReturnDateColumn.Name = "GridColumn17"
        Me.ReturnDateColumn.Visible = True
        Me.ReturnDateColumn.VisibleIndex = 5
        '
        'dwnleggio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "dwnleggio"
        Me.Size = New System.Drawing.Size(786, 356)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsDetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBoxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContractGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsDetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EditContractButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EditButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContractsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents ContractNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ContractDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerLookupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemLookupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerView As DevExpress.Xpo.XPView
    Friend WithEvents CustomerLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ItemStatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DaysColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeleteContractButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DeleteButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchBoxItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchBox As DevExpress.XtraEditors.SearchControl
    Friend WithEvents RefreshButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NewContractButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseContractButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReturnDateColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
