Partial NotInheritable Class ExpenseDocumentForm
    Inherits ToolbarForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.Records = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.DeleteRowButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddRowButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PaymentMethods = New DevExpress.Xpo.XPCollection(Me._components)
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddLineButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveLineButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinesGrid = New DevExpress.XtraGrid.GridControl()
        Me.LinesCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LinesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LineIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineProductColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinePriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineDiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineNoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineTaxColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineUnitColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentRepositoryEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PaymentView = New DevExpress.Xpo.XPView(Me._components)
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchEditor = New DevExpress.XtraEditors.ButtonEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.StatusView = New DevExpress.Xpo.XPView(Me._components)
        Me.OwnerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OwnerRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.OwnerView = New DevExpress.Xpo.XPView(Me._components)
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpEditor = New DevExpress.XtraEditors.LookUpEdit()
        Me.AccountingAccounts = New DevExpress.Xpo.XPCollection(Me._components)
        Me.StartDateEditor = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEditor = New DevExpress.XtraEditors.DateEdit()
        Me.NotesEditor = New DevExpress.XtraEditors.MemoEdit()
        Me.TypeEditor = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.TitleEditor = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEditor = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEditor = New DevExpress.XtraEditors.SpinEdit()
        Me.ProtocolNumberEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.InternalIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RemarkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MainTabs = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.AdvancedGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemOne = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GeneralGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TotalItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LinesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemTwo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LinesGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DueDatesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OwnerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RowsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProtocolItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.VatCodes = New DevExpress.Xpo.XPCollection(Me._components)
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentMethods, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentRepositoryEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountingAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtocolNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InternalIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemarkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDatesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtocolItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Records
        '
        Me.Records.LoadingEnabled = False
        Me.Records.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Tes)
        Me.Records.Session = Me.GetSession()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DeleteRowButton)
        Me.LayoutControl.Controls.Add(Me.AddRowButton)
        Me.LayoutControl.Controls.Add(Me.NoteEdit)
        Me.LayoutControl.Controls.Add(Me.PaymentLookUp)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.AddLineButton)
        Me.LayoutControl.Controls.Add(Me.RemoveLineButton)
        Me.LayoutControl.Controls.Add(Me.LinesGrid)
        Me.LayoutControl.Controls.Add(Me.SearchButton)
        Me.LayoutControl.Controls.Add(Me.SearchEditor)
        Me.LayoutControl.Controls.Add(Me.SaveButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.ItemsGrid)
        Me.LayoutControl.Controls.Add(Me.LookUpEditor)
        Me.LayoutControl.Controls.Add(Me.StartDateEditor)
        Me.LayoutControl.Controls.Add(Me.EndDateEditor)
        Me.LayoutControl.Controls.Add(Me.NotesEditor)
        Me.LayoutControl.Controls.Add(Me.TypeEditor)
        Me.LayoutControl.Controls.Add(Me.TitleEditor)
        Me.LayoutControl.Controls.Add(Me.CodeEditor)
        Me.LayoutControl.Controls.Add(Me.QuantityEditor)
        Me.LayoutControl.Controls.Add(Me.ProtocolNumberEdit)
        Me.LayoutControl.Controls.Add(Me.InternalIdEdit)
        Me.LayoutControl.DataSource = Me.Records
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "DataLayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(60, 402, 477, 496)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(835, 379)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "DataLayoutControl1"
        '
        'DeleteRowButton
        '
        Me.DeleteRowButton.Image = ImageResources.Cancel_16x16
        Me.DeleteRowButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DeleteRowButton.Location = New System.Drawing.Point(566, 86)
        Me.DeleteRowButton.Name = "bCancel"
        Me.DeleteRowButton.Size = New System.Drawing.Size(66, 22)
        Me.DeleteRowButton.StyleController = Me.LayoutControl
        ToolTipTitleItem1.Text = "Annulla"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Annulla tutte le modifiche fatte"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DeleteRowButton.SuperTip = SuperToolTip1
        Me.DeleteRowButton.TabIndex = 26
        Me.DeleteRowButton.Text = "Annulla"
        '
        'AddRowButton
        '
        Me.AddRowButton.Image = ImageResources.Ok_16x16
        Me.AddRowButton.Location = New System.Drawing.Point(703, 86)
        Me.AddRowButton.Name = "bOk"
        Me.AddRowButton.Size = New System.Drawing.Size(120, 22)
        Me.AddRowButton.StyleController = Me.LayoutControl
        Me.AddRowButton.TabIndex = 25
        Me.AddRowButton.Text = "Salva Preventivo"
        '
        'NoteEdit
        '
        Me.NoteEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, "codice", True))
        Me.NoteEdit.Location = New System.Drawing.Point(286, 86)
        Me.NoteEdit.MenuManager = Me.GetBarManager()
        Me.NoteEdit.Name = "codice_TextEdit"
        Me.NoteEdit.Size = New System.Drawing.Size(74, 20)
        Me.NoteEdit.StyleController = Me.LayoutControl
        Me.NoteEdit.TabIndex = 24
        '
        'PaymentLookUp
        '
        Me.PaymentLookUp.EnterMoveNextControl = True
        Me.PaymentLookUp.Location = New System.Drawing.Point(494, 36)
        Me.PaymentLookUp.MenuManager = Me.GetBarManager()
        Me.PaymentLookUp.Name = "fornitore_LookUpEdit"
        Me.PaymentLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PaymentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione_piv", "PIVA", 42, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.PaymentLookUp.Properties.DataSource = Me.PaymentMethods
        Me.PaymentLookUp.Properties.DisplayMember = "descrizione"
        Me.PaymentLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.PaymentLookUp.Properties.ValueMember = "id"
        Me.PaymentLookUp.Size = New System.Drawing.Size(329, 20)
        Me.PaymentLookUp.StyleController = Me.LayoutControl
        Me.PaymentLookUp.TabIndex = 23
        '
        'PaymentMethods
        '
        Me.PaymentMethods.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.PaymentMethods.Session = Me.GetSession()
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.Copy_16x16
        Me.PrintButton.Location = New System.Drawing.Point(322, 201)
        Me.PrintButton.Name = "bCopyFromFattura"
        Me.PrintButton.Size = New System.Drawing.Size(95, 22)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 22
        Me.PrintButton.Text = "Copia Fattura"
        '
        'AddLineButton
        '
        Me.AddLineButton.Image = ImageResources.Currency_16x162
        Me.AddLineButton.Location = New System.Drawing.Point(421, 201)
        Me.AddLineButton.Name = "bConfirm"
        Me.AddLineButton.Size = New System.Drawing.Size(92, 22)
        Me.AddLineButton.StyleController = Me.LayoutControl
        Me.AddLineButton.TabIndex = 21
        Me.AddLineButton.Text = "Codifica"
        '
        'RemoveLineButton
        '
        Me.RemoveLineButton.Image = ImageResources.Previous_16x16
        Me.RemoveLineButton.Location = New System.Drawing.Point(220, 201)
        Me.RemoveLineButton.Name = "bBack"
        Me.RemoveLineButton.Size = New System.Drawing.Size(98, 22)
        Me.RemoveLineButton.StyleController = Me.LayoutControl
        Me.RemoveLineButton.TabIndex = 20
        Me.RemoveLineButton.Text = "Codifica"
        '
        'LinesGrid
        '
        Me.LinesGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.LinesGrid.DataSource = Me.LinesCollection
        Me.LinesGrid.Location = New System.Drawing.Point(24, 227)
        Me.LinesGrid.MainView = Me.LinesGridView
        Me.LinesGrid.MenuManager = Me.GetBarManager()
        Me.LinesGrid.Name = "grigliaScadenza"
        Me.LinesGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PaymentRepositoryEdit})
        Me.LinesGrid.Size = New System.Drawing.Size(787, 128)
        Me.LinesGrid.TabIndex = 19
        Me.LinesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LinesGridView})
        '
        'LinesCollection
        '
        Me.LinesCollection.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Scadenza)
        Me.LinesCollection.Session = Me.GetSession()
        '
        'LinesGridView
        '
        Me.LinesGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LineIdColumn, Me.LineProductColumn, Me.LineQuantityColumn, Me.LinePriceColumn, Me.LineDiscountColumn, Me.LineTotalColumn, Me.LineNoteColumn, Me.LineTaxColumn, Me.LineUnitColumn, Me.LineDateColumn, Me.PaymentColumn})
        Me.LinesGridView.GridControl = Me.LinesGrid
        Me.LinesGridView.Name = "ScadenzeView"
        Me.LinesGridView.OptionsBehavior.Editable = False
        Me.LinesGridView.OptionsBehavior.ReadOnly = True
        Me.LinesGridView.OptionsDetail.EnableMasterViewMode = False
        Me.LinesGridView.OptionsView.ShowGroupPanel = False
        '
        'LineIdColumn
        '
        Me.LineIdColumn.FieldName = "idDocumentoDiSpesa_Testata"
        Me.LineIdColumn.Name = "GridColumn_idDocumentoDiSpesa_Scadenza_Testata"
        '
        'LineProductColumn
        '
        Me.LineProductColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.LineProductColumn.Name = "GridColumn_data_scadenza"
        '
        'LineQuantityColumn
        '
        Me.LineQuantityColumn.FieldName = "id"
        Me.LineQuantityColumn.Name = "GridColumn_pagato"
        '
        'LinePriceColumn
        '
        Me.LinePriceColumn.FieldName = "idPagamento_r"
        Me.LinePriceColumn.Name = "GridColumn2"
        '
        'LineDiscountColumn
        '
        Me.LineDiscountColumn.FieldName = "pagato"
        Me.LineDiscountColumn.Name = "pagato_chk"
        '
        'LineTotalColumn
        '
        Me.LineTotalColumn.FieldName = ResourceStringResolver.GetString(358841712)
        Me.LineTotalColumn.Name = "GridColumn_importo"
        Me.LineTotalColumn.Visible = True
        Me.LineTotalColumn.VisibleIndex = 0
        Me.LineTotalColumn.Width = 90
        '
        'LineNoteColumn
        '
        Me.LineNoteColumn.FieldName = "idPagamento_r"
        Me.LineNoteColumn.Name = "pagamento_GridColumn4"
        Me.LineNoteColumn.Visible = True
        Me.LineNoteColumn.VisibleIndex = 1
        Me.LineNoteColumn.Width = 135
        '
        'LineTaxColumn
        '
        Me.LineTaxColumn.DisplayFormat.FormatString = "{0:c4}"
        Me.LineTaxColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LineTaxColumn.FieldName = ResourceStringResolver.GetString(358793703)
        Me.LineTaxColumn.Name = "note_fattura"
        Me.LineTaxColumn.Visible = True
        Me.LineTaxColumn.VisibleIndex = 3
        Me.LineTaxColumn.Width = 135
        '
        'LineUnitColumn
        '
        Me.LineUnitColumn.FieldName = "numero_documento"
        Me.LineUnitColumn.Name = "data"
        Me.LineUnitColumn.Visible = True
        Me.LineUnitColumn.VisibleIndex = 4
        Me.LineUnitColumn.Width = 135
        '
        'LineDateColumn
        '
        Me.LineDateColumn.FieldName = ResourceStringResolver.GetString(358821374)
        Me.LineDateColumn.Name = "GridColumn1"
        Me.LineDateColumn.Visible = True
        Me.LineDateColumn.VisibleIndex = 5
        Me.LineDateColumn.Width = 135
        '
        'PaymentColumn
        '
        Me.PaymentColumn.Caption = "Conto Riga"
        Me.PaymentColumn.ColumnEdit = Me.PaymentRepositoryEdit
        Me.PaymentColumn.FieldName = "descrizione_conto_anagrafica"
        Me.PaymentColumn.Name = "descrizione_conto_anagrafica_ritenuta_GridColumn18"
        Me.PaymentColumn.Visible = True
        Me.PaymentColumn.VisibleIndex = 2
        Me.PaymentColumn.Width = 139
        '
        'PaymentRepositoryEdit
        '
        Me.PaymentRepositoryEdit.AutoHeight = False
        Me.PaymentRepositoryEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentRepositoryEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PaymentRepositoryEdit.DataSource = Me.PaymentView
        Me.PaymentRepositoryEdit.DisplayMember = "descrizione"
        Me.PaymentRepositoryEdit.Name = "conto_riga_GridRepository"
        Me.PaymentRepositoryEdit.ValueMember = "id"
        '
        'PaymentView
        '
        Me.PaymentView.ObjectType = GetType(CALTEVEX.COM.dati.tipoPagamento)
        Me.PaymentView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("id", DevExpress.Xpo.SortDirection.None, "id", False, True), New DevExpress.Xpo.ViewProperty("descrizione", DevExpress.Xpo.SortDirection.None, "nome_tabella", False, True)})
        Me.PaymentView.Session = Me.GetSession()
        '
        'SearchButton
        '
        Me.SearchButton.Image = ImageResources.SearchButtonImage
        Me.SearchButton.Location = New System.Drawing.Point(729, 60)
        Me.SearchButton.Name = ResourceStringResolver.GetString(358841175)
        Me.SearchButton.Size = New System.Drawing.Size(94, 22)
        Me.SearchButton.StyleController = Me.LayoutControl
        Me.SearchButton.TabIndex = 17
        Me.SearchButton.Text = ResourceStringResolver.GetString(358841157)
        '
        'SearchEditor
        '
        Me.SearchEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, "numero_fatturaCliente", True))
        Me.SearchEditor.EnterMoveNextControl = True
        Me.SearchEditor.Location = New System.Drawing.Point(453, 60)
        Me.SearchEditor.MenuManager = Me.GetBarManager()
        Me.SearchEditor.Name = "numero_fatturaClienteEdit"
        Me.SearchEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Modifica Scadenza Selezionata", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.SearchEditorGlyph, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.SearchEditor.Size = New System.Drawing.Size(272, 22)
        Me.SearchEditor.StyleController = Me.LayoutControl
        Me.SearchEditor.TabIndex = 16
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.ChangePassword_16x16
        Me.SaveButton.Location = New System.Drawing.Point(146, 201)
        Me.SaveButton.Name = "bEditScadenza"
        Me.SaveButton.Size = New System.Drawing.Size(140, 38)
        Me.SaveButton.StyleController = Me.LayoutControl
        Me.SaveButton.TabIndex = 15
        Me.SaveButton.Text = "Modifica Scadenza Selezionata"
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.Up_16x16
        Me.CancelButton.Location = New System.Drawing.Point(24, 201)
        Me.CancelButton.Name = "bDeleteScadenza"
        Me.CancelButton.Size = New System.Drawing.Size(118, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 14
        Me.CancelButton.Text = "Elimina Scadenza Selezionata"
        '
        'ItemsGrid
        '
        Me.ItemsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemsGrid.DataSource = Me.ItemsCollection
        Me.ItemsGrid.Location = New System.Drawing.Point(24, 243)
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.ItemsGrid.MenuManager = Me.GetBarManager()
        Me.ItemsGrid.Name = "grigliaOggetto"
        Me.ItemsGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusRepository, Me.OwnerRepository})
        Me.ItemsGrid.Size = New System.Drawing.Size(787, 112)
        Me.ItemsGrid.TabIndex = 13
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsGridView})
        '
        'ItemsCollection
        '
        Me.ItemsCollection.LoadingEnabled = False
        Me.ItemsCollection.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Rig)
        Me.ItemsCollection.Session = Me.GetSession()
        '
        'ItemsGridView
        '
        Me.ItemsGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NameColumn, Me.CodeColumn, Me.DescriptionColumn, Me.AmountColumn, Me.DateColumn, Me.StatusColumn, Me.OwnerColumn, Me.CategoryColumn, Me.TotalColumn})
        Me.ItemsGridView.GridControl = Me.ItemsGrid
        Me.ItemsGridView.Name = "OggettoView"
        Me.ItemsGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ItemsGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ItemsGridView.OptionsBehavior.Editable = False
        Me.ItemsGridView.OptionsDetail.EnableMasterViewMode = False
        Me.ItemsGridView.OptionsView.ShowGroupPanel = False
        Me.ItemsGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.TotalColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "idDocumentoDiSpesa_Testata"
        Me.NameColumn.Name = "GridColumn_idDocumentoDiSpesa_Rig"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.CodeColumn.Name = "GridColumn_idOggetto_r"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "id"
        Me.DescriptionColumn.Name = "GridColumn_progressivo"
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = "{0:c4}"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358793646)
        Me.AmountColumn.Name = "tag_data_scadenza"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 3
        Me.AmountColumn.Width = 153
        '
        'DateColumn
        '
        Me.DateColumn.DisplayFormat.FormatString = "{0:c4}"
        Me.DateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DateColumn.FieldName = ResourceStringResolver.GetString(358793703)
        Me.DateColumn.Name = "GridColumn_quantita"
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 4
        Me.DateColumn.Width = 158
        '
        'StatusColumn
        '
        Me.StatusColumn.Caption = "Conto Acquisto"
        Me.StatusColumn.ColumnEdit = Me.StatusRepository
        Me.StatusColumn.FieldName = "idcontoAcquisto"
        Me.StatusColumn.Name = "caricato_in_magazzino"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 1
        Me.StatusColumn.Width = 140
        '
        'StatusRepository
        '
        Me.StatusRepository.AutoHeight = False
        Me.StatusRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusRepository.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", ResourceStringResolver.GetString(358840956), 76, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.StatusRepository.DataSource = Me.StatusView
        Me.StatusRepository.DisplayMember = "descrizione"
        Me.StatusRepository.Name = "idcontoAcquisto_GridRepository"
        Me.StatusRepository.ValueMember = "id"
        '
        'StatusView
        '
        Me.StatusView.ObjectType = GetType(CALTEVEX.COM.dati.contoAcquisto)
        Me.StatusView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("descrizione", DevExpress.Xpo.SortDirection.None, "nome_tabella", False, True), New DevExpress.Xpo.ViewProperty("id", DevExpress.Xpo.SortDirection.None, "id", False, True)})
        Me.StatusView.Session = Me.GetSession()
        '
        'OwnerColumn
        '
        Me.OwnerColumn.Caption = ResourceStringResolver.GetString(358840896)
        Me.OwnerColumn.ColumnEdit = Me.OwnerRepository
        Me.OwnerColumn.FieldName = ResourceStringResolver.GetString(358840757)
        Me.OwnerColumn.Name = ResourceStringResolver.GetString(358840742)
        Me.OwnerColumn.Visible = True
        Me.OwnerColumn.VisibleIndex = 2
        Me.OwnerColumn.Width = 113
        '
        'OwnerRepository
        '
        Me.OwnerRepository.AutoHeight = False
        Me.OwnerRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerRepository.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), ResourceStringResolver.GetString(358725081), 52, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358686377), ResourceStringResolver.GetString(358686377), 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.OwnerRepository.DataSource = Me.OwnerView
        Me.OwnerRepository.DisplayMember = "descrizione"
        Me.OwnerRepository.Name = ResourceStringResolver.GetString(358840745)
        Me.OwnerRepository.ValueMember = "id"
        '
        'OwnerView
        '
        Me.OwnerView.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.OwnerView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358725077), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358840728), False, True), New DevExpress.Xpo.ViewProperty("descrizione", DevExpress.Xpo.SortDirection.None, "nome_tabella", False, True), New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358686377), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358840714), False, True), New DevExpress.Xpo.ViewProperty("id", DevExpress.Xpo.SortDirection.None, "id", False, True)})
        Me.OwnerView.Session = Me.GetSession()
        '
        'CategoryColumn
        '
        Me.CategoryColumn.FieldName = "descrizione"
        Me.CategoryColumn.Name = "descrizione_GridColumn1"
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 0
        Me.CategoryColumn.Width = 205
        '
        'LookUpEditor
        '
        Me.LookUpEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, ResourceStringResolver.GetString(358840806), True))
        Me.LookUpEditor.EnterMoveNextControl = True
        Me.LookUpEditor.Location = New System.Drawing.Point(105, 36)
        Me.LookUpEditor.MenuManager = Me.GetBarManager()
        Me.LookUpEditor.Name = ResourceStringResolver.GetString(358634370)
        Me.LookUpEditor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.LookUpEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632925), ResourceStringResolver.GetString(358724301), 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358821765), ResourceStringResolver.GetString(358681013), 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358840784), ResourceStringResolver.GetString(358840772), 37, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditor.Properties.DataSource = Me.AccountingAccounts
        Me.LookUpEditor.Properties.DisplayMember = "descrizione"
        Me.LookUpEditor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEditor.Properties.ValueMember = "id"
        Me.LookUpEditor.Size = New System.Drawing.Size(292, 20)
        Me.LookUpEditor.StyleController = Me.LayoutControl
        Me.LookUpEditor.TabIndex = 4
        '
        'AccountingAccounts
        '
        Me.AccountingAccounts.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.AccountingAccounts.Session = Me.GetSession()
        '
        'StartDateEditor
        '
        Me.StartDateEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, ResourceStringResolver.GetString(358840777), True))
        Me.StartDateEditor.EditValue = Nothing
        Me.StartDateEditor.EnterMoveNextControl = True
        Me.StartDateEditor.Location = New System.Drawing.Point(593, 12)
        Me.StartDateEditor.MenuManager = Me.GetBarManager()
        Me.StartDateEditor.Name = ResourceStringResolver.GetString(358840613)
        Me.StartDateEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEditor.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEditor.Size = New System.Drawing.Size(230, 20)
        Me.StartDateEditor.StyleController = Me.LayoutControl
        Me.StartDateEditor.TabIndex = 6
        '
        'EndDateEditor
        '
        Me.EndDateEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, ResourceStringResolver.GetString(358840601), True))
        Me.EndDateEditor.EditValue = Nothing
        Me.EndDateEditor.EnterMoveNextControl = True
        Me.EndDateEditor.Location = New System.Drawing.Point(105, 86)
        Me.EndDateEditor.MenuManager = Me.GetBarManager()
        Me.EndDateEditor.Name = ResourceStringResolver.GetString(358840689)
        Me.EndDateEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEditor.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEditor.Size = New System.Drawing.Size(127, 20)
        Me.EndDateEditor.StyleController = Me.LayoutControl
        Me.EndDateEditor.TabIndex = 8
        '
        'NotesEditor
        '
        Me.NotesEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, ResourceStringResolver.GetString(358821374), True))
        Me.NotesEditor.EnterMoveNextControl = True
        Me.NotesEditor.Location = New System.Drawing.Point(105, 112)
        Me.NotesEditor.MenuManager = Me.GetBarManager()
        Me.NotesEditor.Name = "noteEdit"
        Me.NotesEditor.Size = New System.Drawing.Size(718, 51)
        Me.NotesEditor.StyleController = Me.LayoutControl
        Me.NotesEditor.TabIndex = 12
        '
        'TypeEditor
        '
        Me.TypeEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, "tipo_spesa", True))
        Me.TypeEditor.EnterMoveNextControl = True
        Me.TypeEditor.Location = New System.Drawing.Point(105, 12)
        Me.TypeEditor.MenuManager = Me.GetBarManager()
        Me.TypeEditor.Name = "tipo_spesaComboBoxEdit"
        Me.TypeEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeEditor.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Fattura", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ricevuta", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Giustificativo", CType(2, Short), -1)})
        Me.TypeEditor.Size = New System.Drawing.Size(192, 20)
        Me.TypeEditor.StyleController = Me.LayoutControl
        Me.TypeEditor.TabIndex = 5
        '
        'TitleEditor
        '
        Me.TitleEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, ResourceStringResolver.GetString(358793646), True))
        Me.TitleEditor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TitleEditor.Location = New System.Drawing.Point(105, 60)
        Me.TitleEditor.MenuManager = Me.GetBarManager()
        Me.TitleEditor.Name = "numero_documentoEdit"
        Me.TitleEditor.Properties.DisplayFormat.FormatString = "{0:c4}"
        Me.TitleEditor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TitleEditor.Properties.EditFormat.FormatString = "{0:c4}"
        Me.TitleEditor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TitleEditor.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.TitleEditor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TitleEditor.Properties.ReadOnly = True
        Me.TitleEditor.Size = New System.Drawing.Size(84, 20)
        Me.TitleEditor.StyleController = Me.LayoutControl
        Me.TitleEditor.TabIndex = 10
        Me.TitleEditor.TabStop = False
        '
        'CodeEditor
        '
        Me.CodeEditor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, ResourceStringResolver.GetString(358793703), True))
        Me.CodeEditor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CodeEditor.Location = New System.Drawing.Point(286, 60)
        Me.CodeEditor.MenuManager = Me.GetBarManager()
        Me.CodeEditor.Name = "progressivoEdit"
        Me.CodeEditor.Properties.DisplayFormat.FormatString = "{0:c4}"
        Me.CodeEditor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CodeEditor.Properties.EditFormat.FormatString = "{0:c4}"
        Me.CodeEditor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CodeEditor.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.CodeEditor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeEditor.Properties.ReadOnly = True
        Me.CodeEditor.Size = New System.Drawing.Size(70, 20)
        Me.CodeEditor.StyleController = Me.LayoutControl
        Me.CodeEditor.TabIndex = 11
        Me.CodeEditor.TabStop = False
        '
        'QuantityEditor
        '
        Me.QuantityEditor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantityEditor.EnterMoveNextControl = True
        Me.QuantityEditor.Location = New System.Drawing.Point(117, 201)
        Me.QuantityEditor.MenuManager = Me.GetBarManager()
        Me.QuantityEditor.Name = "ivaIncludedSpinEdit"
        Me.QuantityEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantityEditor.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.QuantityEditor.Properties.IsFloatValue = False
        Me.QuantityEditor.Properties.Mask.EditMask = "n0"
        Me.QuantityEditor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.QuantityEditor.Properties.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.QuantityEditor.Size = New System.Drawing.Size(99, 20)
        Me.QuantityEditor.StyleController = Me.LayoutControl
        Me.QuantityEditor.TabIndex = 18
        '
        'ProtocolNumberEdit
        '
        Me.ProtocolNumberEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, "spostamento_iva", True))
        Me.ProtocolNumberEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ProtocolNumberEdit.Location = New System.Drawing.Point(457, 86)
        Me.ProtocolNumberEdit.MenuManager = Me.GetBarManager()
        Me.ProtocolNumberEdit.Name = "spostamentoIvaSpinEdit"
        Me.ProtocolNumberEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ProtocolNumberEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProtocolNumberEdit.Size = New System.Drawing.Size(105, 20)
        Me.ProtocolNumberEdit.StyleController = Me.LayoutControl
        Me.ProtocolNumberEdit.TabIndex = 9
        '
        'InternalIdEdit
        '
        Me.InternalIdEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Records, "fuoriScadenza", True))
        Me.InternalIdEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.InternalIdEdit.Location = New System.Drawing.Point(394, 12)
        Me.InternalIdEdit.MenuManager = Me.GetBarManager()
        Me.InternalIdEdit.Name = "imponibile"
        Me.InternalIdEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.InternalIdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.InternalIdEdit.Size = New System.Drawing.Size(102, 20)
        Me.InternalIdEdit.StyleController = Me.LayoutControl
        Me.InternalIdEdit.TabIndex = 7
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(835, 379)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "GLayout_testata"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.DateItem, Me.SearchGroup, Me.MainTabs, Me.DueDatesItem, Me.CodeItem, Me.OwnerItem, Me.StatusItem, Me.DescriptionItem, Me.CategoryItem, Me.RowsItem, Me.ProtocolItem, Me.NoteItem, Me.SpacerItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "GLayout_testata"
        Me.DetailsGroup.Size = New System.Drawing.Size(815, 359)
        Me.DetailsGroup.Text = "GLayout_testata"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.LookUpEditor
        Me.NameItem.CustomizationFormText = ResourceStringResolver.GetString(358724340)
        Me.NameItem.Location = New System.Drawing.Point(0, 24)
        Me.NameItem.Name = ResourceStringResolver.GetString(358840405)
        Me.NameItem.Size = New System.Drawing.Size(389, 24)
        Me.NameItem.Text = ResourceStringResolver.GetString(358724340)
        Me.NameItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'DateItem
        '
        Me.DateItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DateItem.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.DateItem.Control = Me.NotesEditor
        Me.DateItem.CustomizationFormText = ResourceStringResolver.GetString(358821374)
        Me.DateItem.Location = New System.Drawing.Point(0, 100)
        Me.DateItem.Name = "LayoutControlItem16"
        Me.DateItem.Size = New System.Drawing.Size(815, 55)
        Me.DateItem.Text = ResourceStringResolver.GetString(358821374)
        Me.DateItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'SearchGroup
        '
        Me.SearchGroup.CustomizationFormText = "GLayout_datiDocumento"
        Me.SearchGroup.GroupBordersVisible = False
        Me.SearchGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AmountItem, Me.RemarkItem, Me.SearchItem, Me.SearchButtonItem})
        Me.SearchGroup.Location = New System.Drawing.Point(0, 48)
        Me.SearchGroup.Name = "GLayout_datiDocumento"
        Me.SearchGroup.Size = New System.Drawing.Size(815, 26)
        Me.SearchGroup.Text = "GLayout_datiDocumento"
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.TitleEditor
        Me.AmountItem.CustomizationFormText = "Numero Documento"
        Me.AmountItem.Location = New System.Drawing.Point(0, 0)
        Me.AmountItem.Name = "LayoutControlItem1"
        Me.AmountItem.Size = New System.Drawing.Size(181, 26)
        Me.AmountItem.Text = "Numero Documento"
        Me.AmountItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'RemarkItem
        '
        Me.RemarkItem.Control = Me.CodeEditor
        Me.RemarkItem.CustomizationFormText = "Progressivo"
        Me.RemarkItem.Location = New System.Drawing.Point(181, 0)
        Me.RemarkItem.Name = "LayoutControlItem2"
        Me.RemarkItem.Size = New System.Drawing.Size(167, 26)
        Me.RemarkItem.Text = "Progressivo"
        Me.RemarkItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEditor
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.SearchItem.Location = New System.Drawing.Point(348, 0)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358644872)
        Me.SearchItem.Size = New System.Drawing.Size(369, 26)
        Me.SearchItem.Text = ResourceStringResolver.GetString(358836184)
        Me.SearchItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'SearchButtonItem
        '
        Me.SearchButtonItem.Control = Me.SearchButton
        Me.SearchButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.SearchButtonItem.Location = New System.Drawing.Point(717, 0)
        Me.SearchButtonItem.Name = ResourceStringResolver.GetString(358644961)
        Me.SearchButtonItem.Size = New System.Drawing.Size(98, 26)
        Me.SearchButtonItem.Text = ResourceStringResolver.GetString(358644961)
        Me.SearchButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchButtonItem.TextToControlDistance = 0
        Me.SearchButtonItem.TextVisible = False
        '
        'MainTabs
        '
        Me.MainTabs.CustomizationFormText = "Documento"
        Me.MainTabs.Location = New System.Drawing.Point(0, 155)
        Me.MainTabs.Name = "PiePaginaDocTab"
        Me.MainTabs.SelectedTabPage = Me.AdvancedGroup
        Me.MainTabs.SelectedTabPageIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(815, 204)
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AdvancedGroup, Me.GeneralGroup})
        Me.MainTabs.Text = "Documento"
        '
        'AdvancedGroup
        '
        Me.AdvancedGroup.CustomizationFormText = "Trasporto"
        Me.AdvancedGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.QuantityItem, Me.PriceItem, Me.TaxItem, Me.SpacerItemOne})
        Me.AdvancedGroup.Location = New System.Drawing.Point(0, 0)
        Me.AdvancedGroup.Name = "GLayout_trasporto"
        Me.AdvancedGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.AdvancedGroup.Size = New System.Drawing.Size(791, 158)
        Me.AdvancedGroup.Text = "Trasporto"
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.ItemsGrid
        Me.QuantityItem.CustomizationFormText = "LayoutControlItem4"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 42)
        Me.QuantityItem.Name = "LayoutControlItem4"
        Me.QuantityItem.Size = New System.Drawing.Size(791, 116)
        Me.QuantityItem.Text = "LayoutControlItem4"
        Me.QuantityItem.TextSize = New System.Drawing.Size(0, 0)
        Me.QuantityItem.TextToControlDistance = 0
        Me.QuantityItem.TextVisible = False
        '
        'PriceItem
        '
        Me.PriceItem.Control = Me.CancelButton
        Me.PriceItem.CustomizationFormText = "LayoutControlItem21"
        Me.PriceItem.Location = New System.Drawing.Point(0, 0)
        Me.PriceItem.Name = "LayoutControlItem21"
        Me.PriceItem.Size = New System.Drawing.Size(122, 42)
        Me.PriceItem.Text = "LayoutControlItem21"
        Me.PriceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PriceItem.TextToControlDistance = 0
        Me.PriceItem.TextVisible = False
        '
        'TaxItem
        '
        Me.TaxItem.Control = Me.SaveButton
        Me.TaxItem.CustomizationFormText = "LayoutControlItem25"
        Me.TaxItem.Location = New System.Drawing.Point(122, 0)
        Me.TaxItem.Name = "LayoutControlItem25"
        Me.TaxItem.Size = New System.Drawing.Size(144, 42)
        Me.TaxItem.Text = "LayoutControlItem25"
        Me.TaxItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TaxItem.TextToControlDistance = 0
        Me.TaxItem.TextVisible = False
        '
        'SpacerItemOne
        '
        Me.SpacerItemOne.AllowHotTrack = False
        Me.SpacerItemOne.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItemOne.Location = New System.Drawing.Point(266, 0)
        Me.SpacerItemOne.Name = "EmptySpaceItem1"
        Me.SpacerItemOne.Size = New System.Drawing.Size(525, 42)
        Me.SpacerItemOne.Text = "EmptySpaceItem1"
        Me.SpacerItemOne.TextSize = New System.Drawing.Size(0, 0)
        '
        'GeneralGroup
        '
        Me.GeneralGroup.CustomizationFormText = "Pagamento"
        Me.GeneralGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TotalItem, Me.LinesItem, Me.SpacerItemTwo, Me.LinesGroup})
        Me.GeneralGroup.Location = New System.Drawing.Point(0, 0)
        Me.GeneralGroup.Name = "GLayout_pagamento"
        Me.GeneralGroup.Size = New System.Drawing.Size(791, 158)
        Me.GeneralGroup.Text = "Pagamento"
        '
        'TotalItem
        '
        Me.TotalItem.Control = Me.QuantityEditor
        Me.TotalItem.CustomizationFormText = "Percentuale da defalcare"
        Me.TotalItem.Location = New System.Drawing.Point(0, 0)
        Me.TotalItem.Name = "LayoutControlItem65"
        Me.TotalItem.Size = New System.Drawing.Size(196, 26)
        Me.TotalItem.Text = "Percentuale da defalcare"
        Me.TotalItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'LinesItem
        '
        Me.LinesItem.Control = Me.LinesGrid
        Me.LinesItem.CustomizationFormText = "LayoutControlItem64"
        Me.LinesItem.Location = New System.Drawing.Point(0, 26)
        Me.LinesItem.Name = "LayoutControlItem64"
        Me.LinesItem.Size = New System.Drawing.Size(791, 132)
        Me.LinesItem.Text = "LayoutControlItem64"
        Me.LinesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LinesItem.TextToControlDistance = 0
        Me.LinesItem.TextVisible = False
        '
        'SpacerItemTwo
        '
        Me.SpacerItemTwo.AllowHotTrack = False
        Me.SpacerItemTwo.CustomizationFormText = "LayoutControlItem75"
        Me.SpacerItemTwo.Location = New System.Drawing.Point(493, 0)
        Me.SpacerItemTwo.Name = "LayoutControlItem75"
        Me.SpacerItemTwo.Size = New System.Drawing.Size(298, 26)
        Me.SpacerItemTwo.Text = "LayoutControlItem75"
        Me.SpacerItemTwo.TextSize = New System.Drawing.Size(0, 0)
        '
        'LinesGroup
        '
        Me.LinesGroup.CustomizationFormText = "LayoutControlGroup4"
        Me.LinesGroup.GroupBordersVisible = False
        Me.LinesGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrintItem, Me.ExportItem, Me.PrintButtonItem})
        Me.LinesGroup.Location = New System.Drawing.Point(196, 0)
        Me.LinesGroup.Name = "LayoutControlGroup4"
        Me.LinesGroup.Size = New System.Drawing.Size(297, 26)
        Me.LinesGroup.Text = "LayoutControlGroup4"
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.RemoveLineButton
        Me.PrintItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.PrintItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintItem.Name = ResourceStringResolver.GetString(358644039)
        Me.PrintItem.Size = New System.Drawing.Size(102, 26)
        Me.PrintItem.Text = ResourceStringResolver.GetString(358644039)
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'ExportItem
        '
        Me.ExportItem.Control = Me.AddLineButton
        Me.ExportItem.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.ExportItem.Location = New System.Drawing.Point(201, 0)
        Me.ExportItem.Name = ResourceStringResolver.GetString(358643900)
        Me.ExportItem.Size = New System.Drawing.Size(96, 26)
        Me.ExportItem.Text = ResourceStringResolver.GetString(358643900)
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358643852)
        Me.PrintButtonItem.Location = New System.Drawing.Point(102, 0)
        Me.PrintButtonItem.Name = ResourceStringResolver.GetString(358643852)
        Me.PrintButtonItem.Size = New System.Drawing.Size(99, 26)
        Me.PrintButtonItem.Text = ResourceStringResolver.GetString(358643852)
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'DueDatesItem
        '
        Me.DueDatesItem.Control = Me.PaymentLookUp
        Me.DueDatesItem.CustomizationFormText = "Conto Riga"
        Me.DueDatesItem.Location = New System.Drawing.Point(389, 24)
        Me.DueDatesItem.Name = ResourceStringResolver.GetString(358644750)
        Me.DueDatesItem.Size = New System.Drawing.Size(426, 24)
        Me.DueDatesItem.Text = "Conto Riga"
        Me.DueDatesItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.TypeEditor
        Me.CodeItem.CustomizationFormText = ResourceStringResolver.GetString(358835889)
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = ResourceStringResolver.GetString(358835882)
        Me.CodeItem.Size = New System.Drawing.Size(289, 24)
        Me.CodeItem.Text = ResourceStringResolver.GetString(358835889)
        Me.CodeItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'OwnerItem
        '
        Me.OwnerItem.Control = Me.InternalIdEdit
        Me.OwnerItem.CustomizationFormText = ResourceStringResolver.GetString(358835841)
        Me.OwnerItem.Location = New System.Drawing.Point(289, 0)
        Me.OwnerItem.Name = ResourceStringResolver.GetString(358835965)
        Me.OwnerItem.Size = New System.Drawing.Size(199, 24)
        Me.OwnerItem.Text = ResourceStringResolver.GetString(358835841)
        Me.OwnerItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StartDateEditor
        Me.StatusItem.CustomizationFormText = ResourceStringResolver.GetString(358835923)
        Me.StatusItem.Location = New System.Drawing.Point(488, 0)
        Me.StatusItem.Name = ResourceStringResolver.GetString(358835916)
        Me.StatusItem.Size = New System.Drawing.Size(327, 24)
        Me.StatusItem.Text = ResourceStringResolver.GetString(358835923)
        Me.StatusItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.EndDateEditor
        Me.DescriptionItem.CustomizationFormText = "Data Scadenza Principale Iva Incluse"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 74)
        Me.DescriptionItem.Name = "LayoutControlItem104"
        Me.DescriptionItem.Size = New System.Drawing.Size(224, 26)
        Me.DescriptionItem.Text = "Data Scadenza Principale Iva Incluse"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'CategoryItem
        '
        Me.CategoryItem.Control = Me.ProtocolNumberEdit
        Me.CategoryItem.CustomizationFormText = "Scadenza in Esubero"
        Me.CategoryItem.Location = New System.Drawing.Point(352, 74)
        Me.CategoryItem.Name = "LayoutControlItem120"
        Me.CategoryItem.Size = New System.Drawing.Size(202, 26)
        Me.CategoryItem.Text = "Scadenza in Esubero"
        Me.CategoryItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'RowsItem
        '
        Me.RowsItem.Control = Me.AddRowButton
        Me.RowsItem.CustomizationFormText = ResourceStringResolver.GetString(358644826)
        Me.RowsItem.Location = New System.Drawing.Point(691, 74)
        Me.RowsItem.MinSize = New System.Drawing.Size(77, 26)
        Me.RowsItem.Name = ResourceStringResolver.GetString(358644826)
        Me.RowsItem.Size = New System.Drawing.Size(124, 26)
        Me.RowsItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RowsItem.Text = ResourceStringResolver.GetString(358644826)
        Me.RowsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RowsItem.TextToControlDistance = 0
        Me.RowsItem.TextVisible = False
        '
        'ProtocolItem
        '
        Me.ProtocolItem.Control = Me.DeleteRowButton
        Me.ProtocolItem.CustomizationFormText = ResourceStringResolver.GetString(358644656)
        Me.ProtocolItem.Location = New System.Drawing.Point(554, 74)
        Me.ProtocolItem.MinSize = New System.Drawing.Size(30, 26)
        Me.ProtocolItem.Name = ResourceStringResolver.GetString(358644656)
        Me.ProtocolItem.Size = New System.Drawing.Size(70, 26)
        Me.ProtocolItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ProtocolItem.Text = ResourceStringResolver.GetString(358644656)
        Me.ProtocolItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProtocolItem.TextToControlDistance = 0
        Me.ProtocolItem.TextVisible = False
        '
        'NoteItem
        '
        Me.NoteItem.Control = Me.NoteEdit
        Me.NoteItem.CustomizationFormText = ResourceStringResolver.GetString(358835787)
        Me.NoteItem.Location = New System.Drawing.Point(224, 74)
        Me.NoteItem.Name = "LayoutControlItem106"
        Me.NoteItem.Size = New System.Drawing.Size(128, 26)
        Me.NoteItem.Text = ResourceStringResolver.GetString(358835787)
        Me.NoteItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.NoteItem.TextSize = New System.Drawing.Size(45, 13)
        Me.NoteItem.TextToControlDistance = 5
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "LayoutControlItem2022"
        Me.SpacerItem.Location = New System.Drawing.Point(624, 74)
        Me.SpacerItem.Name = "LayoutControlItem2022"
        Me.SpacerItem.Size = New System.Drawing.Size(67, 26)
        Me.SpacerItem.Text = "LayoutControlItem2022"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'TotalColumn
        '
        Me.TotalColumn.FieldName = "id"
        Me.TotalColumn.Name = "GridColumn11"
        '
        'documentoDiSpesaEDIT
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 461)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "documentoDiSpesaEDIT"
        Me.Text = "documentoDiSpesaEDIT"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentMethods, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentRepositoryEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountingAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtocolNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InternalIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemarkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDatesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtocolItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
