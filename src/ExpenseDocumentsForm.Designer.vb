<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseDocumentsForm
    Inherits PageHostControl

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Nota: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SummaryNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryVatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentGrid = New DevExpress.XtraGrid.GridControl()
        Me.DocumentsData = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LineNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineUnitPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineVatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DocumentIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SuppliersData = New DevExpress.Xpo.XPCollection(Me.components)
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusImageComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IssueDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TaxColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NetAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExportFlagColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AttachmentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AttachmentButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RemarkColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PreviewButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PreviewColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuppliersData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusImageComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttachmentButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.GetTopPanel.Size = New System.Drawing.Size(850, 59)
        '
        'SummaryView
        '
        Me.SummaryView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.SummaryNameColumn, Me.SummaryCodeColumn, Me.SummaryDateColumn, Me.SummaryAmountColumn, Me.SummaryVatColumn})
        Me.SummaryView.GridControl = Me.DocumentGrid
        Me.SummaryView.Name = "GridView1"
        Me.SummaryView.OptionsBehavior.Editable = False
        Me.SummaryView.OptionsBehavior.ReadOnly = True
        Me.SummaryView.OptionsView.ShowGroupPanel = False
        '
        'SummaryNameColumn
        '
        Me.SummaryNameColumn.Caption = "Num"
        Me.SummaryNameColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.SummaryNameColumn.Name = "grcIdInterno"
        Me.SummaryNameColumn.Visible = True
        Me.SummaryNameColumn.VisibleIndex = 0
        '
        'SummaryCodeColumn
        '
        Me.SummaryCodeColumn.Caption = "RagioneSociale"
        Me.SummaryCodeColumn.FieldName = "FK_fornitore.denominazione"
        Me.SummaryCodeColumn.Name = "grcRagioneSociale"
        Me.SummaryCodeColumn.Visible = True
        Me.SummaryCodeColumn.VisibleIndex = 1
        '
        'SummaryDateColumn
        '
        Me.SummaryDateColumn.Caption = "Emissione"
        Me.SummaryDateColumn.FieldName = "emissione"
        Me.SummaryDateColumn.Name = "grcEmissione"
        Me.SummaryDateColumn.Visible = True
        Me.SummaryDateColumn.VisibleIndex = 2
        '
        'SummaryAmountColumn
        '
        Me.SummaryAmountColumn.Caption = "Totale"
        Me.SummaryAmountColumn.DisplayFormat.FormatString = "c2"
        Me.SummaryAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SummaryAmountColumn.FieldName = "totale"
        Me.SummaryAmountColumn.Name = "grcTotale"
        Me.SummaryAmountColumn.Visible = True
        Me.SummaryAmountColumn.VisibleIndex = 3
        '
        'SummaryVatColumn
        '
        Me.SummaryVatColumn.Caption = "Pagato"
        Me.SummaryVatColumn.DisplayFormat.FormatString = "c2"
        Me.SummaryVatColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SummaryVatColumn.FieldName = ResourceStringResolver.GetString(358793703)
        Me.SummaryVatColumn.Name = "grcPagato"
        Me.SummaryVatColumn.Visible = True
        Me.SummaryVatColumn.VisibleIndex = 4
        '
        'DocumentGrid
        '
        Me.DocumentGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DocumentGrid.DataSource = Me.DocumentsData
        GridLevelNode1.LevelTemplate = Me.SummaryView
        GridLevelNode1.RelationName = "righe"
        GridLevelNode2.LevelTemplate = Me.LinesView
        GridLevelNode2.RelationName = "scadenze"
        Me.DocumentGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.DocumentGrid.Location = New System.Drawing.Point(12, 12)
        Me.DocumentGrid.MainView = Me.DocumentsView
        Me.DocumentGrid.Name = "GridControl1"
        Me.DocumentGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusImageComboBox, Me.SupplierLookup, Me.AttachmentButtonEdit, Me.PreviewButtonEdit})
        Me.DocumentGrid.ShowOnlyPredefinedDetails = True
        Me.DocumentGrid.Size = New System.Drawing.Size(826, 350)
        Me.DocumentGrid.TabIndex = 1
        Me.DocumentGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LinesView, Me.DocumentsView, Me.SummaryView})
        '
        'DocumentsData
        '
        Me.DocumentsData.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Tes)
        Me.DocumentsData.Session = Me.GetDataSession
        '
        'LinesView
        '
        Me.LinesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LineNumberColumn, Me.LineCodeColumn, Me.LineDescriptionColumn, Me.LineQuantityColumn, Me.LineUnitPriceColumn, Me.LineVatColumn})
        Me.LinesView.GridControl = Me.DocumentGrid
        Me.LinesView.Name = "GridView3"
        '
        'LineNumberColumn
        '
        Me.LineNumberColumn.Caption = "Nome"
        Me.LineNumberColumn.FieldName = "idExternal"
        Me.LineNumberColumn.Name = "grcIdExternal"
        Me.LineNumberColumn.Visible = True
        Me.LineNumberColumn.VisibleIndex = 0
        '
        'LineCodeColumn
        '
        Me.LineCodeColumn.Caption = "Cognome"
        Me.LineCodeColumn.FieldName = "cognome"
        Me.LineCodeColumn.Name = "grcDataCreazione"
        Me.LineCodeColumn.Visible = True
        Me.LineCodeColumn.VisibleIndex = 1
        '
        'LineDescriptionColumn
        '
        Me.LineDescriptionColumn.Caption = "Indirizzo"
        Me.LineDescriptionColumn.DisplayFormat.FormatString = "c2"
        Me.LineDescriptionColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LineDescriptionColumn.FieldName = ResourceStringResolver.GetString(358793703)
        Me.LineDescriptionColumn.Name = "grcDataUltimaModifica"
        Me.LineDescriptionColumn.Visible = True
        Me.LineDescriptionColumn.VisibleIndex = 2
        '
        'LineQuantityColumn
        '
        Me.LineQuantityColumn.Caption = "Prezzo"
        Me.LineQuantityColumn.FieldName = "prezzoNetto"
        Me.LineQuantityColumn.Name = "grcDimensione"
        Me.LineQuantityColumn.Visible = True
        Me.LineQuantityColumn.VisibleIndex = 3
        '
        'LineUnitPriceColumn
        '
        Me.LineUnitPriceColumn.Caption = ResourceStringResolver.GetString(358825574)
        Me.LineUnitPriceColumn.FieldName = "aliquota"
        Me.LineUnitPriceColumn.Name = "grcRighe"
        Me.LineUnitPriceColumn.Visible = True
        Me.LineUnitPriceColumn.VisibleIndex = 4
        '
        'LineVatColumn
        '
        Me.LineVatColumn.Caption = ResourceStringResolver.GetString(358821374)
        Me.LineVatColumn.FieldName = ResourceStringResolver.GetString(358821374)
        Me.LineVatColumn.Name = "grcNome"
        Me.LineVatColumn.Visible = True
        Me.LineVatColumn.VisibleIndex = 5
        '
        'DocumentsView
        '
        Me.DocumentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DocumentIdColumn, Me.DocumentKeyColumn, Me.DocumentNumberColumn, Me.SupplierColumn, Me.StatusColumn, Me.ReferenceColumn, Me.NoteColumn, Me.IssueDateColumn, Me.TaxColumn, Me.PaymentColumn, Me.TotalAmountColumn, Me.NetAmountColumn, Me.ExportFlagColumn, Me.AttachmentColumn, Me.RemarkColumn, Me.PreviewColumn})
        Me.DocumentsView.GridControl = Me.DocumentGrid
        Me.DocumentsView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "totale", Nothing, ResourceStringResolver.GetString(359002343)), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358793703), Nothing, ResourceStringResolver.GetString(359002334))})
        Me.DocumentsView.Name = "GridView2"
        Me.DocumentsView.OptionsView.ShowFooter = True
        Me.DocumentsView.OptionsView.ShowGroupPanel = False
        '
        'DocumentIdColumn
        '
        Me.DocumentIdColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.DocumentIdColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'DocumentKeyColumn
        '
        Me.DocumentKeyColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.DocumentKeyColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'DocumentNumberColumn
        '
        Me.DocumentNumberColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.DocumentNumberColumn.Name = ResourceStringResolver.GetString(358725366)
        Me.DocumentNumberColumn.Visible = True
        Me.DocumentNumberColumn.VisibleIndex = 0
        '
        'SupplierColumn
        '
        Me.SupplierColumn.ColumnEdit = Me.SupplierLookup
        Me.SupplierColumn.FieldName = "idFornitore"
        Me.SupplierColumn.Name = "grcFK_tipoConto"
        Me.SupplierColumn.Visible = True
        Me.SupplierColumn.VisibleIndex = 1
        '
        'SupplierLookup
        '
        Me.SupplierLookup.AutoHeight = False
        Me.SupplierLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632925), ResourceStringResolver.GetString(358724301), 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierLookup.DataSource = Me.SuppliersData
        Me.SupplierLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SupplierLookup.Name = "grcFornitore"
        Me.SupplierLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SuppliersData
        '
        Me.SuppliersData.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.SuppliersData.Session = Me.GetDataSession
        '
        'StatusColumn
        '
        Me.StatusColumn.ColumnEdit = Me.StatusImageComboBox
        Me.StatusColumn.FieldName = "categoria"
        Me.StatusColumn.Name = "grcCategoria"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 2
        '
        'StatusImageComboBox
        '
        Me.StatusImageComboBox.AutoHeight = False
        Me.StatusImageComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusImageComboBox.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Manuale", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Importa fatture", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Carica file", CType(2, Short), -1)})
        Me.StatusImageComboBox.Name = "RepositoryItemImageComboBox1"
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.FieldName = "documentoFE"
        Me.ReferenceColumn.Name = "grcTipoDocumentoFE"
        Me.ReferenceColumn.Visible = True
        Me.ReferenceColumn.VisibleIndex = 3
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = "descrizione"
        Me.NoteColumn.Name = "grcDescrizione"
        Me.NoteColumn.Visible = True
        Me.NoteColumn.VisibleIndex = 4
        '
        'IssueDateColumn
        '
        Me.IssueDateColumn.FieldName = "totBrutto"
        Me.IssueDateColumn.Name = "grcTotBrutto"
        Me.IssueDateColumn.Visible = True
        Me.IssueDateColumn.VisibleIndex = 5
        '
        'TaxColumn
        '
        Me.TaxColumn.FieldName = "dataDocumento"
        Me.TaxColumn.Name = "grcDataDocumento"
        Me.TaxColumn.Visible = True
        Me.TaxColumn.VisibleIndex = 6
        '
        'PaymentColumn
        '
        Me.PaymentColumn.FieldName = "numero"
        Me.PaymentColumn.Name = "grcNumero"
        Me.PaymentColumn.Visible = True
        Me.PaymentColumn.VisibleIndex = 7
        '
        'TotalAmountColumn
        '
        Me.TotalAmountColumn.DisplayFormat.FormatString = "c2"
        Me.TotalAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalAmountColumn.FieldName = "totale"
        Me.TotalAmountColumn.Name = "grcTotDocumento"
        Me.TotalAmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "totale", "Totale {0:c2}")})
        Me.TotalAmountColumn.Visible = True
        Me.TotalAmountColumn.VisibleIndex = 8
        '
        'NetAmountColumn
        '
        Me.NetAmountColumn.DisplayFormat.FormatString = "c2"
        Me.NetAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetAmountColumn.FieldName = ResourceStringResolver.GetString(358793703)
        Me.NetAmountColumn.Name = ResourceStringResolver.GetString(358840881)
        Me.NetAmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358793703), "Totale {0:c2}")})
        Me.NetAmountColumn.Visible = True
        Me.NetAmountColumn.VisibleIndex = 9
        '
        'ExportFlagColumn
        '
        Me.ExportFlagColumn.FieldName = ResourceStringResolver.GetString(358821374)
        Me.ExportFlagColumn.Name = ResourceStringResolver.GetString(358826008)
        '
        'AttachmentColumn
        '
        Me.AttachmentColumn.Caption = "Allegato"
        Me.AttachmentColumn.ColumnEdit = Me.AttachmentButtonEdit
        Me.AttachmentColumn.Name = "grcTesto"
        Me.AttachmentColumn.Visible = True
        Me.AttachmentColumn.VisibleIndex = 10
        '
        'AttachmentButtonEdit
        '
        Me.AttachmentButtonEdit.AutoHeight = False
        Me.AttachmentButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(ImageResources._172_pdf, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.AttachmentButtonEdit.Name = "RepositoryItemButtonEdit1"
        Me.AttachmentButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RemarkColumn
        '
        Me.RemarkColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358686706)
        Me.RemarkColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RemarkColumn.FieldName = ResourceStringResolver.GetString(359006174)
        Me.RemarkColumn.Name = ResourceStringResolver.GetString(359006156)
        Me.RemarkColumn.Visible = True
        Me.RemarkColumn.VisibleIndex = 11
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.DocumentGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 59)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(742, 196, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(850, 374)
        Me.MainLayout.TabIndex = 2
        Me.MainLayout.Text = "LayoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(850, 374)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.DocumentGrid
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(830, 354)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'PreviewButtonEdit
        '
        Me.PreviewButtonEdit.AutoHeight = False
        Me.PreviewButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(ImageResources._10_082, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.PreviewButtonEdit.Name = "RepositoryItemButtonEdit2"
        Me.PreviewButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'PreviewColumn
        '
        Me.PreviewColumn.Caption = "Visualizza"
        Me.PreviewColumn.ColumnEdit = Me.PreviewButtonEdit
        Me.PreviewColumn.Name = "grcScarica"
        Me.PreviewColumn.ToolTip = "Visualizza contenuto della fattura"
        Me.PreviewColumn.Visible = True
        Me.PreviewColumn.VisibleIndex = 12
        '
        'ExpenseDocumentsForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ExpenseDocumentsForm"
        Me.Size = New System.Drawing.Size(850, 433)
        Me.Controls.SetChildIndex(Me.GetTopPanel, 0)
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuppliersData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusImageComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttachmentButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DocumentGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DocumentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DocumentsData As DevExpress.Xpo.XPCollection
    Friend WithEvents DocumentIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IssueDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NetAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExportFlagColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SuppliersData As DevExpress.Xpo.XPCollection
    Friend WithEvents SummaryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusImageComboBox As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents SummaryNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SummaryVatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SupplierLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents AttachmentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AttachmentButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RemarkColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LinesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LineNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineUnitPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LineVatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PreviewColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PreviewButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

End Class
