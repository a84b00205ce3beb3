<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderListControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OrderNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OrderGrid = New DevExpress.XtraGrid.GridControl()
        Me.Orders = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.OrderGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LineNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnboundTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CardCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CardAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CardDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CardStatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.CardView = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.Articles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.OrderLines = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Suppliers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupSortCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeMissingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UsePreviewCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StockReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SendEmailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintDropDown = New DevExpress.XtraEditors.DropDownButton()
        Me.PrintPopup = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.PopupLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintDirectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PopupGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PrintPreviewItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintDirectItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PrintDropDownItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SendEmailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FooterSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.StockReportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UsePreviewItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.IncludeMissingItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupSortItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.GroupSortCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeMissingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsePreviewCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrintPopup.SuspendLayout()
        CType(Me.PopupLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupLayout.SuspendLayout()
        CType(Me.PopupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintPreviewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintDirectItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintDropDownItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SendEmailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockReportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsePreviewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeMissingItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupSortItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailGridView
        '
        Me.DetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleCodeColumn, Me.DetailQuantityColumn, Me.DescriptionColumn, Me.OrderNumberColumn, Me.NoteColumn, Me.StatusColumn, Me.DateColumn, Me.CustomerColumn})
        Me.DetailGridView.GridControl = Me.OrderGrid
        Me.DetailGridView.Name = "GridView3"
        Me.DetailGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailGridView.OptionsBehavior.Editable = False
        Me.DetailGridView.OptionsBehavior.ReadOnly = True
        Me.DetailGridView.OptionsDetail.ShowDetailTabs = False
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'ArticleCodeColumn
        '
        Me.ArticleCodeColumn.FieldName = "NDOCUMENTO"
        Me.ArticleCodeColumn.Name = "colid"
        Me.ArticleCodeColumn.Visible = True
        Me.ArticleCodeColumn.VisibleIndex = 6
        Me.ArticleCodeColumn.Width = 106
        '
        'DetailQuantityColumn
        '
        Me.DetailQuantityColumn.FieldName = "TIPODOCUMENTO"
        Me.DetailQuantityColumn.Name = "GridColumn21"
        Me.DetailQuantityColumn.Visible = True
        Me.DetailQuantityColumn.VisibleIndex = 7
        Me.DetailQuantityColumn.Width = 72
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Data"
        Me.DescriptionColumn.FieldName = "DTDOCUMENTO"
        Me.DescriptionColumn.Name = "GridColumn22"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 97
        '
        'OrderNumberColumn
        '
        Me.OrderNumberColumn.Caption = "Numero"
        Me.OrderNumberColumn.FieldName = "NDOCUMENTO"
        Me.OrderNumberColumn.Name = "GridColumn1"
        Me.OrderNumberColumn.Visible = True
        Me.OrderNumberColumn.VisibleIndex = 1
        '
        'NoteColumn
        '
        Me.NoteColumn.Caption = "Cliente"
        Me.NoteColumn.FieldName = "descrizione"
        Me.NoteColumn.Name = "GridColumn33"
        Me.NoteColumn.Visible = True
        Me.NoteColumn.VisibleIndex = 2
        Me.NoteColumn.Width = 222
        '
        'StatusColumn
        '
        Me.StatusColumn.Caption = "Valuta"
        Me.StatusColumn.FieldName = "VALUTA.sigla"
        Me.StatusColumn.Name = "GridColumn34"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 3
        '
        'DateColumn
        '
        Me.DateColumn.Caption = "Rata"
        Me.DateColumn.FieldName = "PAGAMENTO.sigla"
        Me.DateColumn.Name = "GridColumn36"
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 4
        '
        'CustomerColumn
        '
        Me.CustomerColumn.Caption = "Abbuono"
        Me.CustomerColumn.FieldName = "ABBUONO.percSconto"
        Me.CustomerColumn.Name = "GridColumn37"
        Me.CustomerColumn.Visible = True
        Me.CustomerColumn.VisibleIndex = 5
        '
        'OrderGrid
        '
        Me.OrderGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.OrderGrid.DataMember = Nothing
        Me.OrderGrid.DataSource = Me.Orders
        GridLevelNode1.LevelTemplate = Me.DetailGridView
        GridLevelNode1.RelationName = "ordineRigs"
        GridLevelNode2.RelationName = "ordineLottis"
        Me.OrderGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.OrderGrid.Location = New System.Drawing.Point(12, 12)
        Me.OrderGrid.MainView = Me.OrderGridView
        Me.OrderGrid.MenuManager = Me.BarManager
        Me.OrderGrid.Name = "ORDINI_gridcontrol"
        Me.OrderGrid.ShowOnlyPredefinedDetails = True
        Me.OrderGrid.Size = New System.Drawing.Size(1034, 389)
        Me.OrderGrid.TabIndex = 9
        Me.OrderGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrderGridView, Me.CardView, Me.DetailGridView})
        '
        'Orders
        '
        Me.Orders.ObjectType = GetType(CALTEVEX.COM.dati.ordineTes)
        Me.Orders.Session = Me.Session
        '
        'Session
        '
        Me.Session.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'OrderGridView
        '
        Me.OrderGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LineNumberColumn, Me.ItemCodeColumn, Me.ItemNameColumn, Me.QuantityColumn, Me.PriceColumn, Me.UnboundTotalColumn, Me.DiscountColumn, Me.VatColumn, Me.TotalColumn, Me.CardCodeColumn, Me.CardAmountColumn, Me.CardDateColumn, Me.CardStatusColumn})
        Me.OrderGridView.DefaultRelationIndex = 1
        Me.OrderGridView.GridControl = Me.OrderGrid
        Me.OrderGridView.Name = "GridView1"
        Me.OrderGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.OrderGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.OrderGridView.OptionsBehavior.Editable = False
        Me.OrderGridView.OptionsBehavior.ReadOnly = True
        Me.OrderGridView.OptionsDetail.ShowDetailTabs = False
        Me.OrderGridView.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.AlwaysEnabled
        Me.OrderGridView.OptionsView.ShowGroupPanel = False
        '
        'LineNumberColumn
        '
        Me.LineNumberColumn.FieldName = "NUMERO"
        Me.LineNumberColumn.Name = "GridColumn2"
        Me.LineNumberColumn.Visible = True
        Me.LineNumberColumn.VisibleIndex = 1
        '
        'ItemCodeColumn
        '
        Me.ItemCodeColumn.FieldName = "DATA"
        Me.ItemCodeColumn.Name = "GridColumn5"
        '
        'ItemNameColumn
        '
        Me.ItemNameColumn.FieldName = "codice"
        Me.ItemNameColumn.Name = "data"
        '
        'QuantityColumn
        '
        Me.QuantityColumn.FieldName = "DataConsegna"
        Me.QuantityColumn.Name = "cliente"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 0
        '
        'PriceColumn
        '
        Me.PriceColumn.FieldName = "Nabma"
        Me.PriceColumn.Name = "codice"
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 3
        '
        'UnboundTotalColumn
        '
        Me.UnboundTotalColumn.Caption = "Residuo"
        Me.UnboundTotalColumn.FieldName = "NUMERO_residuo"
        Me.UnboundTotalColumn.Name = "NUMERO_residuo"
        Me.UnboundTotalColumn.UnboundExpression = "Nabma-NUMERO"
        Me.UnboundTotalColumn.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.UnboundTotalColumn.Visible = True
        Me.UnboundTotalColumn.VisibleIndex = 2
        '
        'DiscountColumn
        '
        Me.DiscountColumn.FieldName = "cliente_residuo"
        Me.DiscountColumn.Name = "mezziSpedizione"
        '
        'VatColumn
        '
        Me.VatColumn.FieldName = "SPEDIZIONE_residuo"
        Me.VatColumn.Name = "Note"
        '
        'TotalColumn
        '
        Me.TotalColumn.FieldName = ResourceStringResolver.GetString(358821374)
        Me.TotalColumn.Name = ResourceStringResolver.GetString(359012308)
        '
        'CardCodeColumn
        '
        Me.CardCodeColumn.DisplayFormat.FormatString = "n2"
        Me.CardCodeColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CardCodeColumn.FieldName = "data_agenda_residuo"
        Me.CardCodeColumn.Name = "DataConsegna"
        '
        'CardAmountColumn
        '
        Me.CardAmountColumn.DisplayFormat.FormatString = "n2"
        Me.CardAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CardAmountColumn.FieldName = "stampaDatiRig_residuo"
        Me.CardAmountColumn.Name = "Valuta"
        Me.CardAmountColumn.Visible = True
        Me.CardAmountColumn.VisibleIndex = 4
        '
        'CardDateColumn
        '
        Me.CardDateColumn.DisplayFormat.FormatString = "n2"
        Me.CardDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CardDateColumn.FieldName = "includeRigheNote_residuo"
        Me.CardDateColumn.Name = "numRata"
        '
        'CardStatusColumn
        '
        Me.CardStatusColumn.DisplayFormat.FormatString = "n2"
        Me.CardStatusColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CardStatusColumn.FieldName = "excludeZero_residuo"
        Me.CardStatusColumn.Name = "Nabma"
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
        Me.TopDock.Margin = New System.Windows.Forms.Padding(5)
        Me.TopDock.Size = New System.Drawing.Size(1058, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 478)
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(5)
        Me.BottomDock.Size = New System.Drawing.Size(1058, 0)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(5)
        Me.LeftDock.Size = New System.Drawing.Size(0, 478)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1058, 0)
        Me.RightDock.Margin = New System.Windows.Forms.Padding(5)
        Me.RightDock.Size = New System.Drawing.Size(0, 478)
        '
        'CardView
        '
        Me.CardView.FocusedCardTopFieldIndex = 0
        Me.CardView.GridControl = Me.OrderGrid
        Me.CardView.Name = "CardView1"
        Me.CardView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'Articles
        '
        Me.Articles.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.Articles.Session = Me.Session
        '
        'OrderLines
        '
        Me.OrderLines.ObjectType = GetType(CALTEVEX.COM.dati.ordineRig)
        Me.OrderLines.Session = Me.Session
        '
        'Suppliers
        '
        Me.Suppliers.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.Suppliers.Session = Me.Session
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.GroupSortCheck)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.ExportButton)
        Me.MainLayout.Controls.Add(Me.IncludeMissingCheck)
        Me.MainLayout.Controls.Add(Me.UsePreviewCheck)
        Me.MainLayout.Controls.Add(Me.StockReportButton)
        Me.MainLayout.Controls.Add(Me.OrderGrid)
        Me.MainLayout.Controls.Add(Me.DeleteButton)
        Me.MainLayout.Controls.Add(Me.SendEmailButton)
        Me.MainLayout.Controls.Add(Me.PrintDropDown)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Margin = New System.Windows.Forms.Padding(5)
        Me.MainLayout.Name = "layoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(464, 416, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(1058, 478)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "layoutControl1"
        '
        'GroupSortCheck
        '
        Me.GroupSortCheck.Location = New System.Drawing.Point(316, 405)
        Me.GroupSortCheck.MenuManager = Me.BarManager
        Me.GroupSortCheck.Name = "stampaDatiRig"
        Me.GroupSortCheck.Properties.Caption = "Stampa dati delle righe"
        Me.GroupSortCheck.Size = New System.Drawing.Size(178, 19)
        Me.GroupSortCheck.StyleController = Me.MainLayout
        Me.GroupSortCheck.TabIndex = 15
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.ConfirmIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(592, 428)
        Me.ConfirmButton.Name = "stampagrid"
        Me.ConfirmButton.Size = New System.Drawing.Size(106, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        ToolTipTitleItem8.Text = "filtro per data documento"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Esclude le righe con quantità pari a zero"
        SuperToolTip3.Items.Add(ToolTipTitleItem8)
        SuperToolTip3.Items.Add(ToolTipItem13)
        Me.ConfirmButton.SuperTip = SuperToolTip3
        Me.ConfirmButton.TabIndex = 14
        Me.ConfirmButton.Text = "STAMPA"
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.ExportIcon
        Me.ExportButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.ExportButton.Location = New System.Drawing.Point(12, 428)
        Me.ExportButton.Name = "ESCIbutton"
        Me.ExportButton.Size = New System.Drawing.Size(44, 38)
        Me.ExportButton.StyleController = Me.MainLayout
        ToolTipTitleItem5.Text = "filtro per data consegna"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "mostra le TES delle righe consegnate nella data selezionata"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem14)
        Me.ExportButton.SuperTip = SuperToolTip4
        Me.ExportButton.TabIndex = 13
        '
        'IncludeMissingCheck
        '
        Me.IncludeMissingCheck.Location = New System.Drawing.Point(697, 405)
        Me.IncludeMissingCheck.MenuManager = Me.BarManager
        Me.IncludeMissingCheck.Name = "excludeZero"
        Me.IncludeMissingCheck.Properties.Caption = "escludi righe con quantità a zero"
        Me.IncludeMissingCheck.Size = New System.Drawing.Size(349, 19)
        Me.IncludeMissingCheck.StyleController = Me.MainLayout
        Me.IncludeMissingCheck.TabIndex = 12
        '
        'UsePreviewCheck
        '
        Me.UsePreviewCheck.EditValue = True
        Me.UsePreviewCheck.Location = New System.Drawing.Point(12, 405)
        Me.UsePreviewCheck.MenuManager = Me.BarManager
        Me.UsePreviewCheck.Name = "includeRigheNote"
        Me.UsePreviewCheck.Properties.Caption = "includi righe note"
        Me.UsePreviewCheck.Size = New System.Drawing.Size(300, 19)
        Me.UsePreviewCheck.StyleController = Me.MainLayout
        Me.UsePreviewCheck.TabIndex = 11
        '
        'StockReportButton
        '
        Me.StockReportButton.Image = ImageResources.StockReportIcon
        Me.StockReportButton.Location = New System.Drawing.Point(425, 428)
        Me.StockReportButton.Name = "SimpleButton6"
        Me.StockReportButton.Size = New System.Drawing.Size(163, 38)
        Me.StockReportButton.StyleController = Me.MainLayout
        ToolTipTitleItem4.Text = "SPEDIZIONE"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "filtrare gli ordini per mezzo di spedizione. Il filtro coinvolge i campi dati ret" & _
            "ella parte tes ed i dati riga"
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        SuperToolTip2.Items.Add(ToolTipItem16)
        Me.StockReportButton.SuperTip = SuperToolTip2
        Me.StockReportButton.TabIndex = 10
        Me.StockReportButton.Text = "SPEDIZIONE"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.DeleteIcon
        Me.DeleteButton.Location = New System.Drawing.Point(760, 428)
        Me.DeleteButton.Margin = New System.Windows.Forms.Padding(5)
        Me.DeleteButton.Name = "spedizione"
        Me.DeleteButton.Size = New System.Drawing.Size(286, 38)
        Me.DeleteButton.StyleController = Me.MainLayout
        Me.DeleteButton.TabIndex = 7
        Me.DeleteButton.Text = "chiudi documento"
        '
        'SendEmailButton
        '
        Me.SendEmailButton.Image = ImageResources.SendEmailIcon
        Me.SendEmailButton.Location = New System.Drawing.Point(227, 428)
        Me.SendEmailButton.Margin = New System.Windows.Forms.Padding(5)
        Me.SendEmailButton.Name = "data_agenda"
        Me.SendEmailButton.Size = New System.Drawing.Size(194, 38)
        Me.SendEmailButton.StyleController = Me.MainLayout
        ToolTipTitleItem6.Text = "filtra per data dei documenti"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "visualizza i documenti in un determinato <b>mese</b> della data di creazione dell" & _
            "' ordine"
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        SuperToolTip1.Items.Add(ToolTipItem12)
        Me.SendEmailButton.SuperTip = SuperToolTip1
        Me.SendEmailButton.TabIndex = 6
        Me.SendEmailButton.Text = "DATA documento"
        '
        'PrintDropDown
        '
        Me.PrintDropDown.DropDownControl = Me.PrintPopup
        Me.PrintDropDown.Image = ImageResources.PrintIcon
        Me.PrintDropDown.Location = New System.Drawing.Point(60, 428)
        Me.PrintDropDown.Margin = New System.Windows.Forms.Padding(5)
        Me.PrintDropDown.MaximumSize = New System.Drawing.Size(202, 0)
        Me.PrintDropDown.Name = "PanelControl1"
        Me.PrintDropDown.Size = New System.Drawing.Size(163, 38)
        Me.PrintDropDown.StyleController = Me.MainLayout
        Me.PrintDropDown.TabIndex = 5
        Me.PrintDropDown.Tag = "crea ordine"
        Me.PrintDropDown.Text = "crea ordine"
        '
        'PrintPopup
        '
        Me.PrintPopup.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PrintPopup.Controls.Add(Me.PopupLayout)
        Me.PrintPopup.Location = New System.Drawing.Point(229, 399)
        Me.PrintPopup.Manager = Me.BarManager
        Me.PrintPopup.Name = "PopupControlContainer"
        Me.PrintPopup.Size = New System.Drawing.Size(183, 88)
        Me.PrintPopup.TabIndex = 8
        Me.PrintPopup.Visible = False
        '
        'PopupLayout
        '
        Me.PopupLayout.Controls.Add(Me.PrintPreviewButton)
        Me.PopupLayout.Controls.Add(Me.PrintDirectButton)
        Me.PopupLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PopupLayout.Location = New System.Drawing.Point(0, 0)
        Me.PopupLayout.Name = "layoutControl2"
        Me.PopupLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(584, 21, 250, 350)
        Me.PopupLayout.Root = Me.PopupGroup
        Me.PopupLayout.Size = New System.Drawing.Size(183, 88)
        Me.PopupLayout.TabIndex = 0
        Me.PopupLayout.Text = "layoutControl2"
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Image = ImageResources.PrintIcon
        Me.PrintPreviewButton.Location = New System.Drawing.Point(3, 45)
        Me.PrintPreviewButton.Name = "SimpleButton9"
        Me.PrintPreviewButton.Size = New System.Drawing.Size(177, 38)
        Me.PrintPreviewButton.StyleController = Me.PopupLayout
        Me.PrintPreviewButton.TabIndex = 5
        Me.PrintPreviewButton.Tag = "crea ordine"
        Me.PrintPreviewButton.Text = "crea ordine"
        '
        'PrintDirectButton
        '
        Me.PrintDirectButton.Image = ImageResources.PrintDirectIcon
        Me.PrintDirectButton.Location = New System.Drawing.Point(3, 3)
        Me.PrintDirectButton.Name = "SimpleButton10"
        Me.PrintDirectButton.Size = New System.Drawing.Size(177, 38)
        Me.PrintDirectButton.StyleController = Me.PopupLayout
        Me.PrintDirectButton.TabIndex = 4
        Me.PrintDirectButton.Tag = "ordine di vendita"
        Me.PrintDirectButton.Text = "ordine di vendita"
        '
        'PopupGroup
        '
        Me.PopupGroup.CustomizationFormText = "Gruppo principale"
        Me.PopupGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PopupGroup.GroupBordersVisible = False
        Me.PopupGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrintPreviewItem, Me.PrintDirectItem})
        Me.PopupGroup.Location = New System.Drawing.Point(0, 0)
        Me.PopupGroup.Name = "Gruppo principale"
        Me.PopupGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.PopupGroup.Size = New System.Drawing.Size(183, 88)
        Me.PopupGroup.Text = "Gruppo principale"
        Me.PopupGroup.TextVisible = False
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Control = Me.PrintDirectButton
        Me.PrintPreviewItem.CustomizationFormText = "layoutControlItem23"
        Me.PrintPreviewItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintPreviewItem.Name = "layoutControlItem23"
        Me.PrintPreviewItem.Size = New System.Drawing.Size(181, 42)
        Me.PrintPreviewItem.Text = "layoutControlItem23"
        Me.PrintPreviewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewItem.TextToControlDistance = 0
        Me.PrintPreviewItem.TextVisible = False
        '
        'PrintDirectItem
        '
        Me.PrintDirectItem.Control = Me.PrintPreviewButton
        Me.PrintDirectItem.CustomizationFormText = "layoutControlItem9"
        Me.PrintDirectItem.Location = New System.Drawing.Point(0, 42)
        Me.PrintDirectItem.Name = "layoutControlItem9"
        Me.PrintDirectItem.Size = New System.Drawing.Size(181, 44)
        Me.PrintDirectItem.Text = "layoutControlItem9"
        Me.PrintDirectItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintDirectItem.TextToControlDistance = 0
        Me.PrintDirectItem.TextVisible = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Lista di ricerca"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrintDropDownItem, Me.SendEmailItem, Me.DeleteItem, Me.DetailItem, Me.FooterSpacer, Me.StockReportItem, Me.UsePreviewItem, Me.IncludeMissingItem, Me.ExportItem, Me.ConfirmItem, Me.GroupSortItem, Me.FilterSpacer})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Lista di ricerca"
        Me.RootGroup.Size = New System.Drawing.Size(1058, 478)
        Me.RootGroup.Text = "Lista di ricerca"
        Me.RootGroup.TextVisible = False
        '
        'PrintDropDownItem
        '
        Me.PrintDropDownItem.Control = Me.PrintDropDown
        Me.PrintDropDownItem.CustomizationFormText = "layoutControlItem21"
        Me.PrintDropDownItem.Location = New System.Drawing.Point(48, 416)
        Me.PrintDropDownItem.Name = "layoutControlItem21"
        Me.PrintDropDownItem.Size = New System.Drawing.Size(167, 42)
        Me.PrintDropDownItem.Text = "layoutControlItem21"
        Me.PrintDropDownItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintDropDownItem.TextToControlDistance = 0
        Me.PrintDropDownItem.TextVisible = False
        '
        'SendEmailItem
        '
        Me.SendEmailItem.Control = Me.SendEmailButton
        Me.SendEmailItem.CustomizationFormText = "layoutControlItem7"
        Me.SendEmailItem.Location = New System.Drawing.Point(215, 416)
        Me.SendEmailItem.Name = "layoutControlItem7"
        Me.SendEmailItem.Size = New System.Drawing.Size(198, 42)
        Me.SendEmailItem.Text = "layoutControlItem7"
        Me.SendEmailItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SendEmailItem.TextToControlDistance = 0
        Me.SendEmailItem.TextVisible = False
        '
        'DeleteItem
        '
        Me.DeleteItem.Control = Me.DeleteButton
        Me.DeleteItem.CustomizationFormText = "layoutControlItem18"
        Me.DeleteItem.Location = New System.Drawing.Point(748, 416)
        Me.DeleteItem.Name = "layoutControlItem18"
        Me.DeleteItem.Size = New System.Drawing.Size(290, 42)
        Me.DeleteItem.Text = "layoutControlItem18"
        Me.DeleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteItem.TextToControlDistance = 0
        Me.DeleteItem.TextVisible = False
        '
        'DetailItem
        '
        Me.DetailItem.Control = Me.OrderGrid
        Me.DetailItem.CustomizationFormText = "layoutControlItem20"
        Me.DetailItem.Location = New System.Drawing.Point(0, 0)
        Me.DetailItem.Name = "layoutControlItem20"
        Me.DetailItem.Size = New System.Drawing.Size(1038, 393)
        Me.DetailItem.Text = "layoutControlItem20"
        Me.DetailItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DetailItem.TextToControlDistance = 0
        Me.DetailItem.TextVisible = False
        '
        'FooterSpacer
        '
        Me.FooterSpacer.AllowHotTrack = False
        Me.FooterSpacer.CustomizationFormText = "emptySpaceItem1"
        Me.FooterSpacer.Location = New System.Drawing.Point(690, 416)
        Me.FooterSpacer.Name = "emptySpaceItem1"
        Me.FooterSpacer.Size = New System.Drawing.Size(58, 42)
        Me.FooterSpacer.Text = "emptySpaceItem1"
        Me.FooterSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'StockReportItem
        '
        Me.StockReportItem.Control = Me.StockReportButton
        Me.StockReportItem.CustomizationFormText = "layoutControlItem13"
        Me.StockReportItem.Location = New System.Drawing.Point(413, 416)
        Me.StockReportItem.Name = "layoutControlItem13"
        Me.StockReportItem.Size = New System.Drawing.Size(167, 42)
        Me.StockReportItem.Text = "layoutControlItem13"
        Me.StockReportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.StockReportItem.TextToControlDistance = 0
        Me.StockReportItem.TextVisible = False
        '
        'UsePreviewItem
        '
        Me.UsePreviewItem.Control = Me.UsePreviewCheck
        Me.UsePreviewItem.CustomizationFormText = "layoutControlItem24"
        Me.UsePreviewItem.Location = New System.Drawing.Point(0, 393)
        Me.UsePreviewItem.Name = "layoutControlItem24"
        Me.UsePreviewItem.Size = New System.Drawing.Size(304, 23)
        Me.UsePreviewItem.Text = "layoutControlItem24"
        Me.UsePreviewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.UsePreviewItem.TextToControlDistance = 0
        Me.UsePreviewItem.TextVisible = False
        '
        'IncludeMissingItem
        '
        Me.IncludeMissingItem.Control = Me.IncludeMissingCheck
        Me.IncludeMissingItem.CustomizationFormText = "layoutControlItem1"
        Me.IncludeMissingItem.Location = New System.Drawing.Point(685, 393)
        Me.IncludeMissingItem.Name = "layoutControlItem1"
        Me.IncludeMissingItem.Size = New System.Drawing.Size(353, 23)
        Me.IncludeMissingItem.Text = "layoutControlItem1"
        Me.IncludeMissingItem.TextSize = New System.Drawing.Size(0, 0)
        Me.IncludeMissingItem.TextToControlDistance = 0
        Me.IncludeMissingItem.TextVisible = False
        '
        'ExportItem
        '
        Me.ExportItem.Control = Me.ExportButton
        Me.ExportItem.CustomizationFormText = "layoutControlItem8"
        Me.ExportItem.Location = New System.Drawing.Point(0, 416)
        Me.ExportItem.Name = "layoutControlItem8"
        Me.ExportItem.Size = New System.Drawing.Size(48, 42)
        Me.ExportItem.Text = "layoutControlItem8"
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        Me.ExportItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "layoutControlItem10"
        Me.ConfirmItem.Location = New System.Drawing.Point(580, 416)
        Me.ConfirmItem.Name = "layoutControlItem10"
        Me.ConfirmItem.Size = New System.Drawing.Size(110, 42)
        Me.ConfirmItem.Text = "layoutControlItem10"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'GroupSortItem
        '
        Me.GroupSortItem.Control = Me.GroupSortCheck
        Me.GroupSortItem.CustomizationFormText = "layoutControlItem3"
        Me.GroupSortItem.Location = New System.Drawing.Point(304, 393)
        Me.GroupSortItem.Name = "layoutControlItem3"
        Me.GroupSortItem.Size = New System.Drawing.Size(182, 23)
        Me.GroupSortItem.Text = "layoutControlItem3"
        Me.GroupSortItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GroupSortItem.TextToControlDistance = 0
        Me.GroupSortItem.TextVisible = False
        '
        'FilterSpacer
        '
        Me.FilterSpacer.AllowHotTrack = False
        Me.FilterSpacer.CustomizationFormText = "emptySpaceItem3"
        Me.FilterSpacer.Location = New System.Drawing.Point(486, 393)
        Me.FilterSpacer.Name = "emptySpaceItem3"
        Me.FilterSpacer.Size = New System.Drawing.Size(199, 23)
        Me.FilterSpacer.Text = "emptySpaceItem3"
        Me.FilterSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'OrderListControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.PrintPopup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "OrderListControl"
        Me.Size = New System.Drawing.Size(1058, 478)
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Orders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.GroupSortCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeMissingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsePreviewCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintPopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrintPopup.ResumeLayout(False)
        CType(Me.PopupLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupLayout.ResumeLayout(False)
        CType(Me.PopupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintPreviewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintDirectItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintDropDownItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SendEmailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockReportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsePreviewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeMissingItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupSortItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SendEmailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintDropDown As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PrintDropDownItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SendEmailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FooterSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PrintPopup As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents PopupLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PrintPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintDirectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PopupGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrintPreviewItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintDirectItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Orders As DevExpress.Xpo.XPCollection
    Friend WithEvents Suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents OrderGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents OrderGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LineNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArticleCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OrderLines As DevExpress.Xpo.XPCollection
    Friend WithEvents Articles As DevExpress.Xpo.XPCollection
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CardView As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents UnboundTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StockReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StockReportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UsePreviewCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UsePreviewItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IncludeMissingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeMissingItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CardCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CardAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CardDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CardStatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupSortCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupSortItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OrderNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
