<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class QuoteListForm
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
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RowsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailClientColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsGrid = New DevExpress.XtraGrid.GridControl()
        Me.DocumentsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.RelatedView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RowNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RowDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RowQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RowAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RowTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedView = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.MainBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.NumberColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CustomerColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.YearColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CustomerNameColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.StatusImageCombo = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.NoteColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RemarksColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CalendarButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionsButton = New DevExpress.XtraEditors.DropDownButton()
        Me.DatePopup = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.DatePopupLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DatePopupGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PreviewItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConvertButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClientLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateToEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateFromEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ClientItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterRowGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DateFromItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateToItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CalendarItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ConvertItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActionsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CalendarFlyout = New DevExpress.Utils.FlyoutPanel()
        Me.CalendarFlyoutControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.DateRangePicker = New DateRangePanel()
        CType(Me.RowsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RelatedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusImageCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.DatePopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatePopup.SuspendLayout()
        CType(Me.DatePopupLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatePopupLayout.SuspendLayout()
        CType(Me.DatePopupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateToEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateToEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFromEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFromEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterRowGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFromItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateToItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalendarItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConvertItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalendarFlyout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CalendarFlyout.SuspendLayout()
        CType(Me.CalendarFlyoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CalendarFlyoutControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'RowsView
        '
        Me.RowsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DetailNumberColumn, Me.DetailClientColumn, Me.DetailDateColumn, Me.DetailCodeColumn, Me.DetailAmountColumn, Me.DetailTotalColumn})
        Me.RowsView.GridControl = Me.DocumentsGrid
        Me.RowsView.Name = "gridView1"
        Me.RowsView.OptionsView.ShowGroupPanel = False
        Me.RowsView.ViewCaption = "gridView1"
        '
        'DetailNumberColumn
        '
        Me.DetailNumberColumn.Caption = "Anno"
        Me.DetailNumberColumn.FieldName = "anno"
        Me.DetailNumberColumn.Name = "GridColumn7"
        Me.DetailNumberColumn.Visible = True
        Me.DetailNumberColumn.VisibleIndex = 0
        '
        'DetailClientColumn
        '
        Me.DetailClientColumn.Caption = "Registro"
        Me.DetailClientColumn.FieldName = "registroPreventivi"
        Me.DetailClientColumn.Name = "GridColumn8"
        Me.DetailClientColumn.Visible = True
        Me.DetailClientColumn.VisibleIndex = 1
        '
        'DetailDateColumn
        '
        Me.DetailDateColumn.Caption = "Numero"
        Me.DetailDateColumn.DisplayFormat.FormatString = ""
        Me.DetailDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailDateColumn.FieldName = "numDoc"
        Me.DetailDateColumn.Name = "GridColumn12"
        Me.DetailDateColumn.Visible = True
        Me.DetailDateColumn.VisibleIndex = 2
        '
        'DetailCodeColumn
        '
        Me.DetailCodeColumn.Caption = "dataCreazione"
        Me.DetailCodeColumn.FieldName = "dataCreazione"
        Me.DetailCodeColumn.Name = "GridColumn13"
        Me.DetailCodeColumn.Visible = True
        Me.DetailCodeColumn.VisibleIndex = 3
        '
        'DetailAmountColumn
        '
        Me.DetailAmountColumn.Caption = "Totale"
        Me.DetailAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailAmountColumn.FieldName = "totaleDocumento"
        Me.DetailAmountColumn.Name = "GridColumn16"
        Me.DetailAmountColumn.Visible = True
        Me.DetailAmountColumn.VisibleIndex = 4
        '
        'DetailTotalColumn
        '
        Me.DetailTotalColumn.Caption = ResourceStringResolver.GetString(359010924)
        Me.DetailTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailTotalColumn.FieldName = "GridColumn19"
        Me.DetailTotalColumn.Name = "GridColumn19"
        Me.DetailTotalColumn.UnboundExpression = "[imponibileScontato] + ([ivaScontato])"
        Me.DetailTotalColumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.DetailTotalColumn.Visible = True
        Me.DetailTotalColumn.VisibleIndex = 5
        '
        'DocumentsGrid
        '
        Me.DocumentsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DocumentsGrid.DataSource = Me.DocumentsCollection
        GridLevelNode1.LevelTemplate = Me.RowsView
        GridLevelNode1.RelationName = "savedDocRigs"
        GridLevelNode2.LevelTemplate = Me.RelatedView
        GridLevelNode2.RelationName = "docTesCollection"
        Me.DocumentsGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.DocumentsGrid.Location = New System.Drawing.Point(12, 71)
        Me.DocumentsGrid.MainView = Me.BandedView
        Me.DocumentsGrid.Name = "gridControl1"
        Me.DocumentsGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusImageCombo})
        Me.DocumentsGrid.Size = New System.Drawing.Size(936, 462)
        Me.DocumentsGrid.TabIndex = 4
        Me.DocumentsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RelatedView, Me.BandedView, Me.RowsView})
        '
        'DocumentsCollection
        '
        Me.DocumentsCollection.CriteriaString = "'x' = 'y'"
        Me.DocumentsCollection.ObjectType = GetType(CALTEVEX.COM.dati.savedDocTes)
        Me.DocumentsCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'RelatedView
        '
        Me.RelatedView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.RowNumberColumn, Me.RowDescriptionColumn, Me.RowQuantityColumn, Me.RowAmountColumn, Me.RowTotalColumn})
        Me.RelatedView.GridControl = Me.DocumentsGrid
        Me.RelatedView.Name = "gridView2"
        Me.RelatedView.OptionsView.ShowGroupPanel = False
        Me.RelatedView.ViewCaption = "gridView2"
        '
        'RowNumberColumn
        '
        Me.RowNumberColumn.Caption = "Codice Articolo"
        Me.RowNumberColumn.FieldName = "articolo"
        Me.RowNumberColumn.Name = "GridColumn1"
        Me.RowNumberColumn.Visible = True
        Me.RowNumberColumn.VisibleIndex = 0
        '
        'RowDescriptionColumn
        '
        Me.RowDescriptionColumn.Caption = "Descrizione Articolo"
        Me.RowDescriptionColumn.FieldName = "descrizione1"
        Me.RowDescriptionColumn.Name = "GridColumn2"
        Me.RowDescriptionColumn.Visible = True
        Me.RowDescriptionColumn.VisibleIndex = 1
        '
        'RowQuantityColumn
        '
        Me.RowQuantityColumn.Caption = "Quantita"
        Me.RowQuantityColumn.FieldName = "Qta"
        Me.RowQuantityColumn.Name = "GridColumn3"
        Me.RowQuantityColumn.Visible = True
        Me.RowQuantityColumn.VisibleIndex = 2
        '
        'RowAmountColumn
        '
        Me.RowAmountColumn.Caption = "Prezzo"
        Me.RowAmountColumn.DisplayFormat.FormatString = "c2"
        Me.RowAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RowAmountColumn.FieldName = "prezzoCalcolato"
        Me.RowAmountColumn.Name = "GridColumn4"
        Me.RowAmountColumn.Visible = True
        Me.RowAmountColumn.VisibleIndex = 3
        '
        'RowTotalColumn
        '
        Me.RowTotalColumn.Caption = "Totale"
        Me.RowTotalColumn.FieldName = "totale"
        Me.RowTotalColumn.Name = "GridColumn5"
        Me.RowTotalColumn.Visible = True
        Me.RowTotalColumn.VisibleIndex = 4
        '
        'BandedView
        '
        Me.BandedView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.MainBand})
        Me.BandedView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.CustomerColumn, Me.YearColumn, Me.NumberColumn, Me.CodeColumn, Me.AmountColumn, Me.DateColumn, Me.ReferenceColumn, Me.StatusColumn, Me.NoteColumn, Me.RemarksColumn, Me.NotesColumn, Me.CustomerNameColumn, Me.TotalColumn})
        Me.BandedView.GridControl = Me.DocumentsGrid
        Me.BandedView.Name = "AdvBandedGridView1"
        Me.BandedView.OptionsBehavior.ReadOnly = True
        Me.BandedView.OptionsView.ShowBands = False
        Me.BandedView.OptionsView.ShowGroupPanel = False
        '
        'MainBand
        '
        Me.MainBand.Caption = "gridBand1"
        Me.MainBand.Columns.Add(Me.NumberColumn)
        Me.MainBand.Columns.Add(Me.DateColumn)
        Me.MainBand.Columns.Add(Me.CustomerColumn)
        Me.MainBand.Columns.Add(Me.YearColumn)
        Me.MainBand.Columns.Add(Me.CodeColumn)
        Me.MainBand.Columns.Add(Me.AmountColumn)
        Me.MainBand.Columns.Add(Me.TotalColumn)
        Me.MainBand.Columns.Add(Me.ReferenceColumn)
        Me.MainBand.Columns.Add(Me.CustomerNameColumn)
        Me.MainBand.Columns.Add(Me.StatusColumn)
        Me.MainBand.Columns.Add(Me.NoteColumn)
        Me.MainBand.Columns.Add(Me.RemarksColumn)
        Me.MainBand.Columns.Add(Me.NotesColumn)
        Me.MainBand.Name = "gridBand1"
        Me.MainBand.VisibleIndex = 0
        Me.MainBand.Width = 916
        '
        'NumberColumn
        '
        Me.NumberColumn.FieldName = "articolo"
        Me.NumberColumn.Name = "bandedGridColumn1"
        Me.NumberColumn.Visible = True
        Me.NumberColumn.Width = 64
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = "codice1"
        Me.DateColumn.Name = "bandedGridColumn2"
        Me.DateColumn.OptionsColumn.ReadOnly = True
        Me.DateColumn.Visible = True
        Me.DateColumn.Width = 98
        '
        'CustomerColumn
        '
        Me.CustomerColumn.FieldName = "oggetto"
        Me.CustomerColumn.Name = "bandedGridColumn3"
        Me.CustomerColumn.Width = 88
        '
        'YearColumn
        '
        Me.YearColumn.FieldName = "descrizione1"
        Me.YearColumn.Name = "bandedGridColumn4"
        Me.YearColumn.Width = 65
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "codice1"
        Me.CodeColumn.Name = "bandedGridColumn5"
        Me.CodeColumn.Width = 87
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = "c2"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "prezzoCalcolato"
        Me.AmountColumn.Name = "bandedGridColumn6"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.Width = 98
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = "Prezzo Totale"
        Me.TotalColumn.DisplayFormat.FormatString = "c2"
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalColumn.FieldName = "totale"
        Me.TotalColumn.Name = "bandedGridColumn_dataDocumento"
        Me.TotalColumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.TotalColumn.Visible = True
        Me.TotalColumn.Width = 92
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.Caption = "Qta"
        Me.ReferenceColumn.FieldName = "importoMetriQuadri"
        Me.ReferenceColumn.Name = "bandedGridColumn8"
        Me.ReferenceColumn.Visible = True
        Me.ReferenceColumn.Width = 61
        '
        'CustomerNameColumn
        '
        Me.CustomerNameColumn.Caption = "Cliente"
        Me.CustomerNameColumn.FieldName = "savedDocDatis"
        Me.CustomerNameColumn.Name = "bandedGridColumn9"
        Me.CustomerNameColumn.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.CustomerNameColumn.Visible = True
        Me.CustomerNameColumn.Width = 201
        '
        'StatusColumn
        '
        Me.StatusColumn.ColumnEdit = Me.StatusImageCombo
        Me.StatusColumn.FieldName = "statoPreventivo"
        Me.StatusColumn.Name = "bandedGridColumn_note"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.Width = 138
        '
        'StatusImageCombo
        '
        Me.StatusImageCombo.AutoHeight = False
        Me.StatusImageCombo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusImageCombo.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("da confermare", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("rifiutato", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("inviato", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("confermato", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("fatturato", CType(4, Short), -1)})
        Me.StatusImageCombo.Name = "repositoryItemImageComboBox1"
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = "tipoProvvigione"
        Me.NoteColumn.Name = "bandedGridColumn11"
        Me.NoteColumn.Visible = True
        Me.NoteColumn.Width = 164
        '
        'RemarksColumn
        '
        Me.RemarksColumn.FieldName = "note"
        Me.RemarksColumn.Name = "bandedGridColumn_statoPreventivo"
        Me.RemarksColumn.RowIndex = 1
        Me.RemarksColumn.Visible = True
        Me.RemarksColumn.Width = 916
        '
        'NotesColumn
        '
        Me.NotesColumn.FieldName = "descrizione6"
        Me.NotesColumn.Name = "bandedGridColumn_cliente"
        Me.NotesColumn.RowIndex = 2
        Me.NotesColumn.Visible = True
        Me.NotesColumn.Width = 916
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.CalendarButton)
        Me.MainLayout.Controls.Add(Me.ActionsButton)
        Me.MainLayout.Controls.Add(Me.DeleteButton)
        Me.MainLayout.Controls.Add(Me.StatusButton)
        Me.MainLayout.Controls.Add(Me.ConvertButton)
        Me.MainLayout.Controls.Add(Me.PrintButton)
        Me.MainLayout.Controls.Add(Me.ClientLookUp)
        Me.MainLayout.Controls.Add(Me.RefreshButton)
        Me.MainLayout.Controls.Add(Me.DateToEdit)
        Me.MainLayout.Controls.Add(Me.DateFromEdit)
        Me.MainLayout.Controls.Add(Me.DocumentsGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "layoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-595, 252, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(960, 545)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "layoutControl1"
        '
        'CalendarButton
        '
        Me.CalendarButton.Image = ImageResources.zxj
        Me.CalendarButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CalendarButton.Location = New System.Drawing.Point(373, 12)
        Me.CalendarButton.Name = "simpleButton3"
        Me.CalendarButton.Size = New System.Drawing.Size(26, 22)
        Me.CalendarButton.StyleController = Me.MainLayout
        Me.CalendarButton.TabIndex = 15
        Me.CalendarButton.Text = "Cerca"
        '
        'ActionsButton
        '
        Me.ActionsButton.DropDownControl = Me.DatePopup
        Me.ActionsButton.Image = ImageResources.aaeg
        Me.ActionsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.ActionsButton.Location = New System.Drawing.Point(708, 12)
        Me.ActionsButton.Name = "dropDownButton1"
        Me.ActionsButton.Size = New System.Drawing.Size(88, 55)
        Me.ActionsButton.StyleController = Me.MainLayout
        Me.ActionsButton.TabIndex = 14
        Me.ActionsButton.Text = "Esporta"
        '
        'DatePopup
        '
        Me.DatePopup.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DatePopup.Controls.Add(Me.DatePopupLayout)
        Me.DatePopup.Location = New System.Drawing.Point(0, 0)
        Me.DatePopup.Manager = Me.BarManager
        Me.DatePopup.Name = "popupControlContainer1"
        Me.DatePopup.Size = New System.Drawing.Size(171, 56)
        Me.DatePopup.TabIndex = 5
        Me.DatePopup.Visible = False
        '
        'DatePopupLayout
        '
        Me.DatePopupLayout.Controls.Add(Me.PreviewButton)
        Me.DatePopupLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatePopupLayout.Location = New System.Drawing.Point(0, 0)
        Me.DatePopupLayout.Name = "layoutControl3"
        Me.DatePopupLayout.Root = Me.DatePopupGroup
        Me.DatePopupLayout.Size = New System.Drawing.Size(171, 56)
        Me.DatePopupLayout.TabIndex = 1
        Me.DatePopupLayout.Text = "layoutControl3"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.aaft
        Me.PreviewButton.Location = New System.Drawing.Point(3, 3)
        Me.PreviewButton.Name = "simpleButton6"
        Me.PreviewButton.Size = New System.Drawing.Size(165, 50)
        Me.PreviewButton.StyleController = Me.DatePopupLayout
        Me.PreviewButton.TabIndex = 0
        Me.PreviewButton.Text = "Excel"
        '
        'DatePopupGroup
        '
        Me.DatePopupGroup.CustomizationFormText = "Root"
        Me.DatePopupGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.DatePopupGroup.GroupBordersVisible = False
        Me.DatePopupGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PreviewItem})
        Me.DatePopupGroup.Location = New System.Drawing.Point(0, 0)
        Me.DatePopupGroup.Name = "Root"
        Me.DatePopupGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.DatePopupGroup.Size = New System.Drawing.Size(171, 56)
        Me.DatePopupGroup.Text = "Root"
        Me.DatePopupGroup.TextVisible = False
        '
        'PreviewItem
        '
        Me.PreviewItem.Control = Me.PreviewButton
        Me.PreviewItem.CustomizationFormText = "pdfButton"
        Me.PreviewItem.Location = New System.Drawing.Point(0, 0)
        Me.PreviewItem.MinSize = New System.Drawing.Size(120, 42)
        Me.PreviewItem.Name = "pdfButton"
        Me.PreviewItem.Size = New System.Drawing.Size(169, 54)
        Me.PreviewItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PreviewItem.Text = "pdfButton"
        Me.PreviewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PreviewItem.TextToControlDistance = 0
        Me.PreviewItem.TextVisible = False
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
        Me.TopDock.Size = New System.Drawing.Size(960, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 545)
        Me.BottomDock.Size = New System.Drawing.Size(960, 0)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 545)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(960, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 545)
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.zzd
        Me.DeleteButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.DeleteButton.Location = New System.Drawing.Point(905, 12)
        Me.DeleteButton.Name = "simpleButton_openPreventivo"
        Me.DeleteButton.Size = New System.Drawing.Size(43, 55)
        Me.DeleteButton.StyleController = Me.MainLayout
        Me.DeleteButton.TabIndex = 13
        Me.DeleteButton.Text = "Apri"
        '
        'StatusButton
        '
        Me.StatusButton.Image = ImageResources.OkIcon
        Me.StatusButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.StatusButton.Location = New System.Drawing.Point(548, 12)
        Me.StatusButton.Name = "simpleButton_delete"
        Me.StatusButton.Size = New System.Drawing.Size(66, 55)
        Me.StatusButton.StyleController = Me.MainLayout
        Me.StatusButton.TabIndex = 12
        Me.StatusButton.Text = "Stato"
        '
        'ConvertButton
        '
        Me.ConvertButton.Image = ImageResources.aahm
        Me.ConvertButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.ConvertButton.Location = New System.Drawing.Point(618, 12)
        Me.ConvertButton.Name = "simpleButton_openCliente"
        Me.ConvertButton.Size = New System.Drawing.Size(86, 55)
        Me.ConvertButton.StyleController = Me.MainLayout
        ToolTipTitleItem3.Text = "Apre la maschera del cliente selezionato"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Selezionare un preventivo per apire la maschera della scheda cliente"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.ConvertButton.SuperTip = SuperToolTip2
        Me.ConvertButton.TabIndex = 11
        Me.ConvertButton.Text = "Dettaglio cliente"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.aadv
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.PrintButton.Location = New System.Drawing.Point(800, 12)
        Me.PrintButton.Name = "simpleButton8"
        Me.PrintButton.Size = New System.Drawing.Size(101, 55)
        Me.PrintButton.StyleController = Me.MainLayout
        ToolTipTitleItem4.Text = "Crea nuovo"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Per creare un preventivo effettare una doppio click su un preventivo esistente o " & _
    "clicca questo pulsante"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.PrintButton.SuperTip = SuperToolTip3
        Me.PrintButton.TabIndex = 9
        Me.PrintButton.Text = "Crea nuovo"
        '
        'ClientLookUp
        '
        Me.ClientLookUp.Location = New System.Drawing.Point(54, 38)
        Me.ClientLookUp.Name = "lookUpEdit2"
        Me.ClientLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientLookUp.Size = New System.Drawing.Size(345, 20)
        Me.ClientLookUp.StyleController = Me.MainLayout
        Me.ClientLookUp.TabIndex = 8
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.zyk
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.RefreshButton.Location = New System.Drawing.Point(403, 12)
        Me.RefreshButton.Name = "simpleButton_find"
        Me.RefreshButton.Size = New System.Drawing.Size(54, 55)
        Me.RefreshButton.StyleController = Me.MainLayout
        Me.RefreshButton.TabIndex = 7
        Me.RefreshButton.Text = "Cerca"
        '
        'DateToEdit
        '
        Me.DateToEdit.EditValue = Nothing
        Me.DateToEdit.Location = New System.Drawing.Point(229, 12)
        Me.DateToEdit.Name = "dateEdit_Al"
        Me.DateToEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateToEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateToEdit.Size = New System.Drawing.Size(140, 20)
        Me.DateToEdit.StyleController = Me.MainLayout
        Me.DateToEdit.TabIndex = 6
        '
        'DateFromEdit
        '
        Me.DateFromEdit.EditValue = Nothing
        Me.DateFromEdit.Location = New System.Drawing.Point(54, 12)
        Me.DateFromEdit.Name = "dateEdit_Dal"
        Me.DateFromEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFromEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFromEdit.Size = New System.Drawing.Size(129, 20)
        Me.DateFromEdit.StyleController = Me.MainLayout
        Me.DateFromEdit.TabIndex = 5
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.FilterGroup, Me.RefreshItem, Me.PrintItem, Me.SpacerItem, Me.ConvertItem, Me.StatusItem, Me.DeleteItem, Me.ActionsItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(960, 545)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.DocumentsGrid
        Me.GridItem.CustomizationFormText = "gridControl1"
        Me.GridItem.Location = New System.Drawing.Point(0, 59)
        Me.GridItem.Name = "gridControl1"
        Me.GridItem.Size = New System.Drawing.Size(940, 466)
        Me.GridItem.Text = "gridControl1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'FilterGroup
        '
        Me.FilterGroup.CustomizationFormText = "Root"
        Me.FilterGroup.GroupBordersVisible = False
        Me.FilterGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ClientItem, Me.FilterRowGroup})
        Me.FilterGroup.Location = New System.Drawing.Point(0, 0)
        Me.FilterGroup.Name = "Root"
        Me.FilterGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.FilterGroup.Size = New System.Drawing.Size(391, 59)
        Me.FilterGroup.Text = "Root"
        '
        'ClientItem
        '
        Me.ClientItem.Control = Me.ClientLookUp
        Me.ClientItem.CustomizationFormText = "Cliente"
        Me.ClientItem.Location = New System.Drawing.Point(0, 26)
        Me.ClientItem.Name = "layoutControlItem4"
        Me.ClientItem.Size = New System.Drawing.Size(391, 33)
        Me.ClientItem.Text = "Cliente"
        Me.ClientItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'FilterRowGroup
        '
        Me.FilterRowGroup.CustomizationFormText = "TabbedGroupsRoot"
        Me.FilterRowGroup.GroupBordersVisible = False
        Me.FilterRowGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DateFromItem, Me.DateToItem, Me.CalendarItem})
        Me.FilterRowGroup.Location = New System.Drawing.Point(0, 0)
        Me.FilterRowGroup.Name = "TabbedGroupsRoot"
        Me.FilterRowGroup.Size = New System.Drawing.Size(391, 26)
        Me.FilterRowGroup.Text = "TabbedGroupsRoot"
        '
        'DateFromItem
        '
        Me.DateFromItem.Control = Me.DateFromEdit
        Me.DateFromItem.CustomizationFormText = "Dal"
        Me.DateFromItem.Location = New System.Drawing.Point(0, 0)
        Me.DateFromItem.Name = "layoutControlItem_dateEdit_Dal"
        Me.DateFromItem.Size = New System.Drawing.Size(175, 26)
        Me.DateFromItem.Text = "Dal"
        Me.DateFromItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'DateToItem
        '
        Me.DateToItem.Control = Me.DateToEdit
        Me.DateToItem.CustomizationFormText = "Al"
        Me.DateToItem.Location = New System.Drawing.Point(175, 0)
        Me.DateToItem.Name = "layoutControlItem_dateEdit_Al"
        Me.DateToItem.Size = New System.Drawing.Size(186, 26)
        Me.DateToItem.Text = "Al"
        Me.DateToItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'CalendarItem
        '
        Me.CalendarItem.Control = Me.CalendarButton
        Me.CalendarItem.CustomizationFormText = ResourceStringResolver.GetString(358644750)
        Me.CalendarItem.Location = New System.Drawing.Point(361, 0)
        Me.CalendarItem.Name = ResourceStringResolver.GetString(358644750)
        Me.CalendarItem.Size = New System.Drawing.Size(30, 26)
        Me.CalendarItem.Text = ResourceStringResolver.GetString(358644750)
        Me.CalendarItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CalendarItem.TextToControlDistance = 0
        Me.CalendarItem.TextVisible = False
        '
        'RefreshItem
        '
        Me.RefreshItem.Control = Me.RefreshButton
        Me.RefreshItem.CustomizationFormText = "layoutControlItem_simpleButton_find"
        Me.RefreshItem.Location = New System.Drawing.Point(391, 0)
        Me.RefreshItem.MinSize = New System.Drawing.Size(58, 59)
        Me.RefreshItem.Name = "layoutControlItem_simpleButton_find"
        Me.RefreshItem.Size = New System.Drawing.Size(58, 59)
        Me.RefreshItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RefreshItem.Text = "layoutControlItem_simpleButton_find"
        Me.RefreshItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshItem.TextToControlDistance = 0
        Me.RefreshItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "layoutControlItem_simpleButton_openCliente"
        Me.PrintItem.Location = New System.Drawing.Point(788, 0)
        Me.PrintItem.MinSize = New System.Drawing.Size(54, 59)
        Me.PrintItem.Name = "layoutControlItem_simpleButton_openCliente"
        Me.PrintItem.Size = New System.Drawing.Size(105, 59)
        Me.PrintItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PrintItem.Text = "layoutControlItem_simpleButton_openCliente"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "emptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(449, 0)
        Me.SpacerItem.Name = "emptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(87, 59)
        Me.SpacerItem.Text = "emptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ConvertItem
        '
        Me.ConvertItem.Control = Me.ConvertButton
        Me.ConvertItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.ConvertItem.Location = New System.Drawing.Point(606, 0)
        Me.ConvertItem.MinSize = New System.Drawing.Size(51, 59)
        Me.ConvertItem.Name = ResourceStringResolver.GetString(358644799)
        Me.ConvertItem.Size = New System.Drawing.Size(90, 59)
        Me.ConvertItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ConvertItem.Text = ResourceStringResolver.GetString(358644799)
        Me.ConvertItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConvertItem.TextToControlDistance = 0
        Me.ConvertItem.TextVisible = False
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StatusButton
        Me.StatusItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.StatusItem.Location = New System.Drawing.Point(536, 0)
        Me.StatusItem.Name = ResourceStringResolver.GetString(358644039)
        Me.StatusItem.Size = New System.Drawing.Size(70, 59)
        Me.StatusItem.Text = ResourceStringResolver.GetString(358644039)
        Me.StatusItem.TextSize = New System.Drawing.Size(0, 0)
        Me.StatusItem.TextToControlDistance = 0
        Me.StatusItem.TextVisible = False
        '
        'DeleteItem
        '
        Me.DeleteItem.Control = Me.DeleteButton
        Me.DeleteItem.CustomizationFormText = "layoutControlItem_simpleButton_openPreventivo"
        Me.DeleteItem.Location = New System.Drawing.Point(893, 0)
        Me.DeleteItem.Name = "layoutControlItem_simpleButton_openPreventivo"
        Me.DeleteItem.Size = New System.Drawing.Size(47, 59)
        Me.DeleteItem.Text = "layoutControlItem_simpleButton_openPreventivo"
        Me.DeleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteItem.TextToControlDistance = 0
        Me.DeleteItem.TextVisible = False
        '
        'ActionsItem
        '
        Me.ActionsItem.Control = Me.ActionsButton
        Me.ActionsItem.CustomizationFormText = "layoutControlItem_simpleButton_delete"
        Me.ActionsItem.Location = New System.Drawing.Point(696, 0)
        Me.ActionsItem.Name = "layoutControlItem_simpleButton_delete"
        Me.ActionsItem.Size = New System.Drawing.Size(92, 59)
        Me.ActionsItem.Text = "layoutControlItem_simpleButton_delete"
        Me.ActionsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActionsItem.TextToControlDistance = 0
        Me.ActionsItem.TextVisible = False
        '
        'ClientsCollection
        '
        Me.ClientsCollection.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.ClientsCollection.Session = Me.Session
        '
        'CalendarFlyout
        '
        Me.CalendarFlyout.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CalendarFlyout.Controls.Add(Me.CalendarFlyoutControl)
        Me.CalendarFlyout.Location = New System.Drawing.Point(0, 0)
        Me.CalendarFlyout.Name = "flyoutPanel1"
        Me.CalendarFlyout.OwnerControl = Me.CalendarButton
        Me.CalendarFlyout.Size = New System.Drawing.Size(397, 382)
        Me.CalendarFlyout.TabIndex = 16
        '
        'CalendarFlyoutControl
        '
        Me.CalendarFlyoutControl.Controls.Add(Me.DateRangePicker)
        Me.CalendarFlyoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalendarFlyoutControl.FlyoutPanel = Me.CalendarFlyout
        Me.CalendarFlyoutControl.Location = New System.Drawing.Point(0, 0)
        Me.CalendarFlyoutControl.Name = "flyoutPanelControl1"
        Me.CalendarFlyoutControl.Size = New System.Drawing.Size(397, 382)
        Me.CalendarFlyoutControl.TabIndex = 0
        '
        'DateRangePicker
        '
        Me.DateRangePicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateRangePicker.Location = New System.Drawing.Point(2, 2)
        Me.DateRangePicker.Name = "usc_preventivi_FilterControl1"
        Me.DateRangePicker.Size = New System.Drawing.Size(393, 378)
        Me.DateRangePicker.TabIndex = 0
        '
        'QuoteListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.CalendarFlyout)
        Me.Controls.Add(Me.DatePopup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "QuoteListForm"
        Me.Size = New System.Drawing.Size(960, 545)
        CType(Me.RowsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RelatedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusImageCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.DatePopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatePopup.ResumeLayout(False)
        CType(Me.DatePopupLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatePopupLayout.ResumeLayout(False)
        CType(Me.DatePopupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateToEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateToEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFromEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFromEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterRowGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFromItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateToItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConvertItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarFlyout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CalendarFlyout.ResumeLayout(False)
        CType(Me.CalendarFlyoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CalendarFlyoutControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateFromEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DocumentsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateFromItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateToEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FilterGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateToItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents DocumentsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ClientLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusImageCombo As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ConvertButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConvertItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BandedView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents NumberColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CustomerColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents YearColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CustomerNameColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RemarksColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents StatusButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MainBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RowsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RelatedView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailClientColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RowNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RowDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RowQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RowAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RowTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActionsButton As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents ActionsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DatePopup As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents DatePopupLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DatePopupGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PreviewItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CalendarButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalendarFlyout As DevExpress.Utils.FlyoutPanel
    Friend WithEvents CalendarFlyoutControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents FilterRowGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CalendarItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateRangePicker As DateRangePanel

End Class
