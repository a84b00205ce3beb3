<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtraLoadControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
            If IsNothing(dl) = False Then
                DirectCast(dl, IDisposable).Dispose()
                dl = Nothing
            End If
            If IsNothing(uowOrdineArticoliLotti) = False Then
                uowOrdineArticoliLotti.Dispose()
                uowOrdineArticoliLotti = Nothing
            End If
            If IsNothing(stampaOrdineArticoliLotto) = False Then
                stampaOrdineArticoliLotto.Dispose()
                stampaOrdineArticoliLotto = Nothing
            End If
            If IsNothing(uowCarichiExtraOrdine) = False Then
                uowCarichiExtraOrdine.Dispose()
                uowCarichiExtraOrdine = Nothing
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtraLoadControl))
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.LocalSession = New DevExpress.Xpo.Session(Me.components)
        Me.ExtraLoads = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusToolbar = New DevExpress.XtraBars.Bar()
        Me.StatusLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FixedQuantityCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BarcodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantityEditor = New DevExpress.XtraEditors.SpinEdit()
        Me.ArticleGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArticleView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArticleList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DeleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarcodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FixedQuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LotCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LotItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocalSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraLoads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FixedQuantityCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FixedQuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSession
        '
        Me.DataSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'LocalSession
        '
        Me.LocalSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.LocalSession.TrackPropertiesModifications = False
        '
        'ExtraLoads
        '
        Me.ExtraLoads.ObjectType = GetType(CaltevexCom.tmp.caricoExtraOrdine)
        Me.ExtraLoads.Session = Me.LocalSession
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.LotCheck)
        Me.LayoutControl.Controls.Add(Me.PriceEdit)
        Me.LayoutControl.Controls.Add(Me.FixedQuantityCheck)
        Me.LayoutControl.Controls.Add(Me.BarcodeEdit)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.DeleteButton)
        Me.LayoutControl.Controls.Add(Me.AddButton)
        Me.LayoutControl.Controls.Add(Me.QuantityEditor)
        Me.LayoutControl.Controls.Add(Me.ArticleGrid)
        Me.LayoutControl.Controls.Add(Me.ArticleLookUp)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "sLayout"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-359, 230, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "sLayout"
        '
        'PriceEdit
        '
        Me.PriceEdit.Location = New System.Drawing.Point(647, 28)
        Me.PriceEdit.MenuManager = Me.ToolbarManager
        Me.PriceEdit.Name = "sTextEdit_prezzo"
        Me.PriceEdit.Properties.DisplayFormat.FormatString = "c"
        Me.PriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Properties.EditFormat.FormatString = "f"
        Me.PriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Size = New System.Drawing.Size(149, 20)
        Me.PriceEdit.StyleController = Me.LayoutControl
        Me.PriceEdit.TabIndex = 11
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusToolbar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.StatusLabel})
        Me.ToolbarManager.MaxItemId = 1
        Me.ToolbarManager.StatusBar = Me.StatusToolbar
        '
        'StatusToolbar
        '
        Me.StatusToolbar.BarName = "Custom 3"
        Me.StatusToolbar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusToolbar.DockCol = 0
        Me.StatusToolbar.DockRow = 0
        Me.StatusToolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusToolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabel)})
        Me.StatusToolbar.OptionsBar.AllowQuickCustomization = False
        Me.StatusToolbar.OptionsBar.DrawDragBorder = False
        Me.StatusToolbar.OptionsBar.UseWholeRow = True
        Me.StatusToolbar.Text = "Custom 3"
        '
        'StatusLabel
        '
        Me.StatusLabel.Caption = "Pronto..."
        Me.StatusLabel.Id = 0
        Me.StatusLabel.Name = "sBarStaticItem1"
        Me.StatusLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(808, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 387)
        Me.BottomDock.Size = New System.Drawing.Size(808, 25)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 387)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(808, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 387)
        '
        'FixedQuantityCheck
        '
        Me.FixedQuantityCheck.Location = New System.Drawing.Point(195, 52)
        Me.FixedQuantityCheck.MenuManager = Me.ToolbarManager
        Me.FixedQuantityCheck.Name = "sCheckEdit_prezzoCaricamentoAFineRiga"
        Me.FixedQuantityCheck.Properties.Caption = "Registra prezzo caricamento a fine ordine"
        Me.FixedQuantityCheck.Size = New System.Drawing.Size(222, 19)
        Me.FixedQuantityCheck.StyleController = Me.LayoutControl
        Me.FixedQuantityCheck.TabIndex = 10
        Me.FixedQuantityCheck.TabStop = False
        '
        'BarcodeEdit
        '
        Me.BarcodeEdit.EnterMoveNextControl = True
        Me.BarcodeEdit.Location = New System.Drawing.Point(12, 28)
        Me.BarcodeEdit.MenuManager = Me.ToolbarManager
        Me.BarcodeEdit.Name = "sTextEdit_barcode"
        Me.BarcodeEdit.Size = New System.Drawing.Size(179, 20)
        Me.BarcodeEdit.StyleController = Me.LayoutControl
        Me.BarcodeEdit.TabIndex = 9
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.zxa
        Me.PrintButton.Location = New System.Drawing.Point(24, 125)
        Me.PrintButton.Name = "sButtonOk"
        Me.PrintButton.Size = New System.Drawing.Size(159, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 8
        Me.PrintButton.Text = "Duplica valore"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.aagw
        Me.DeleteButton.Location = New System.Drawing.Point(187, 125)
        Me.DeleteButton.Name = "sButtonApplica"
        Me.DeleteButton.Size = New System.Drawing.Size(125, 38)
        Me.DeleteButton.StyleController = Me.LayoutControl
        Me.DeleteButton.TabIndex = 7
        Me.DeleteButton.Text = "Applica a tutti"
        '
        'AddButton
        '
        Me.AddButton.Image = CType(resources.GetObject("sButtonFinito.Image"), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(647, 52)
        Me.AddButton.Name = "sButtonFinito"
        Me.AddButton.Size = New System.Drawing.Size(149, 38)
        Me.AddButton.StyleController = Me.LayoutControl
        Me.AddButton.TabIndex = 6
        Me.AddButton.Text = "Ho finito"
        '
        'QuantityEditor
        '
        Me.QuantityEditor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantityEditor.EnterMoveNextControl = True
        Me.QuantityEditor.Location = New System.Drawing.Point(111, 52)
        Me.QuantityEditor.Name = "sCampoQta"
        Me.QuantityEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantityEditor.Size = New System.Drawing.Size(80, 20)
        Me.QuantityEditor.StyleController = Me.LayoutControl
        Me.QuantityEditor.TabIndex = 1
        '
        'ArticleGrid
        '
        Me.ArticleGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticleGrid.DataSource = Me.ExtraLoads
        Me.ArticleGrid.Location = New System.Drawing.Point(24, 167)
        Me.ArticleGrid.MainView = Me.ArticleView
        Me.ArticleGrid.Name = "sGrid"
        Me.ArticleGrid.Size = New System.Drawing.Size(760, 196)
        Me.ArticleGrid.TabIndex = 5
        Me.ArticleGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticleView})
        '
        'ArticleView
        '
        Me.ArticleView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.QuantityColumn, Me.CodeColumn, Me.DescriptionColumn})
        Me.ArticleView.GridControl = Me.ArticleGrid
        Me.ArticleView.Name = "sView"
        Me.ArticleView.OptionsView.ShowGroupPanel = False
        '
        'QuantityColumn
        '
        Me.QuantityColumn.FieldName = "qta"
        Me.QuantityColumn.Name = "sGridColumn_qta"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 2
        Me.QuantityColumn.Width = 95
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "idArticolo"
        Me.CodeColumn.Name = "sGridColumn_idArticolo"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 119
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "sGridColumn_descrizione"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 528
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.EditValue = String.Empty
        Me.ArticleLookUp.Location = New System.Drawing.Point(195, 28)
        Me.ArticleLookUp.Name = "sLookUpEdit"
        Me.ArticleLookUp.Properties.AutoSearchColumnIndex = 1
        Me.ArticleLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "id", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("prezzoAcquisto", "Prz acq.", 60, DevExpress.Utils.FormatType.Numeric, "c2", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.ArticleLookUp.Properties.DataSource = Me.ArticleList
        Me.ArticleLookUp.Properties.DisplayMember = "descrizione"
        Me.ArticleLookUp.Properties.NullText = "Ricerca articolo"
        Me.ArticleLookUp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.ArticleLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ArticleLookUp.Properties.ValueMember = "gid"
        Me.ArticleLookUp.Size = New System.Drawing.Size(448, 20)
        Me.ArticleLookUp.StyleController = Me.LayoutControl
        Me.ArticleLookUp.TabIndex = 4
        '
        'ArticleList
        '
        Me.ArticleList.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleList.Session = Me.DataSession
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "NegozioFacile EdS"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.QuantityItem, Me.AddButtonItem, Me.GridGroup, Me.BarcodeItem, Me.FixedQuantityItem, Me.PriceItem, Me.LotItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(808, 387)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.ArticleLookUp
        Me.SearchItem.CustomizationFormText = "id"
        Me.SearchItem.Location = New System.Drawing.Point(183, 0)
        Me.SearchItem.Name = "sLayoutControlItem5"
        Me.SearchItem.Size = New System.Drawing.Size(452, 40)
        Me.SearchItem.Text = "Articolo"
        Me.SearchItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SearchItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantityEditor
        Me.QuantityItem.CustomizationFormText = "Quantità"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 40)
        Me.QuantityItem.Name = "sLayoutControlItem6"
        Me.QuantityItem.Size = New System.Drawing.Size(183, 42)
        Me.QuantityItem.Text = "Quantità"
        Me.QuantityItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'AddButtonItem
        '
        Me.AddButtonItem.Control = Me.AddButton
        Me.AddButtonItem.CustomizationFormText = "sLayoutControlItem7"
        Me.AddButtonItem.Location = New System.Drawing.Point(635, 40)
        Me.AddButtonItem.Name = "sLayoutControlItem7"
        Me.AddButtonItem.Size = New System.Drawing.Size(153, 42)
        Me.AddButtonItem.Text = "sLayoutControlItem7"
        Me.AddButtonItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.AddButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddButtonItem.TextToControlDistance = 0
        Me.AddButtonItem.TextVisible = False
        '
        'GridGroup
        '
        Me.GridGroup.CustomizationFormText = "Carichi"
        Me.GridGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.PrintItem, Me.SpacerItem, Me.DeleteItem})
        Me.GridGroup.Location = New System.Drawing.Point(0, 82)
        Me.GridGroup.Name = "Carichi"
        Me.GridGroup.Size = New System.Drawing.Size(788, 285)
        Me.GridGroup.Text = "Carichi di magazzino"
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ArticleGrid
        Me.GridItem.CustomizationFormText = "sLayoutControlItem4"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "sLayoutControlItem4"
        Me.GridItem.Size = New System.Drawing.Size(764, 200)
        Me.GridItem.Text = "sLayoutControlItem4"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "sLayoutControlItem1"
        Me.PrintItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintItem.Name = "sLayoutControlItem1"
        Me.PrintItem.Size = New System.Drawing.Size(163, 42)
        Me.PrintItem.Text = "sLayoutControlItem1"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "Ultimi riferimenti ordine"
        Me.SpacerItem.Location = New System.Drawing.Point(292, 0)
        Me.SpacerItem.Name = "Ultimi riferimenti ordine"
        Me.SpacerItem.Size = New System.Drawing.Size(472, 42)
        Me.SpacerItem.Text = "Ultimi riferimenti ordine"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DeleteItem
        '
        Me.DeleteItem.Control = Me.DeleteButton
        Me.DeleteItem.CustomizationFormText = "sLayoutControlItem2"
        Me.DeleteItem.Location = New System.Drawing.Point(163, 0)
        Me.DeleteItem.Name = "sLayoutControlItem2"
        Me.DeleteItem.Size = New System.Drawing.Size(129, 42)
        Me.DeleteItem.Text = "sLayoutControlItem2"
        Me.DeleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteItem.TextToControlDistance = 0
        Me.DeleteItem.TextVisible = False
        '
        'BarcodeItem
        '
        Me.BarcodeItem.Control = Me.BarcodeEdit
        Me.BarcodeItem.CustomizationFormText = "Barcode"
        Me.BarcodeItem.Location = New System.Drawing.Point(0, 0)
        Me.BarcodeItem.Name = "Note 6"
        Me.BarcodeItem.Size = New System.Drawing.Size(183, 40)
        Me.BarcodeItem.Text = "Barcode"
        Me.BarcodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.BarcodeItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'FixedQuantityItem
        '
        Me.FixedQuantityItem.Control = Me.FixedQuantityCheck
        Me.FixedQuantityItem.CustomizationFormText = "Controllo va a capo"
        Me.FixedQuantityItem.Location = New System.Drawing.Point(183, 40)
        Me.FixedQuantityItem.Name = "sLayoutControlItem8"
        Me.FixedQuantityItem.Size = New System.Drawing.Size(226, 42)
        Me.FixedQuantityItem.Text = "sLayoutControlItem8"
        Me.FixedQuantityItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FixedQuantityItem.TextToControlDistance = 0
        Me.FixedQuantityItem.TextVisible = False
        '
        'PriceItem
        '
        Me.PriceItem.Control = Me.PriceEdit
        Me.PriceItem.CustomizationFormText = "Prezzo acquisto"
        Me.PriceItem.Location = New System.Drawing.Point(635, 0)
        Me.PriceItem.Name = "sLayoutControlItem9"
        Me.PriceItem.Size = New System.Drawing.Size(153, 40)
        Me.PriceItem.Text = "Prezzo acquisto"
        Me.PriceItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PriceItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'LotCheck
        '
        Me.LotCheck.Location = New System.Drawing.Point(421, 52)
        Me.LotCheck.MenuManager = Me.ToolbarManager
        Me.LotCheck.Name = "sCheckEdit_barcodeLotto"
        Me.LotCheck.Properties.Caption = "Associa articolo e lotto"
        Me.LotCheck.Size = New System.Drawing.Size(222, 19)
        Me.LotCheck.StyleController = Me.LayoutControl
        Me.LotCheck.TabIndex = 12
        '
        'LotItem
        '
        Me.LotItem.Control = Me.LotCheck
        Me.LotItem.CustomizationFormText = "Controllo va a capo"
        Me.LotItem.Location = New System.Drawing.Point(409, 40)
        Me.LotItem.Name = "Controllo va a capo"
        Me.LotItem.Size = New System.Drawing.Size(226, 42)
        Me.LotItem.Text = "Controllo va a capo"
        Me.LotItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LotItem.TextToControlDistance = 0
        Me.LotItem.TextVisible = False
        '
        'ExtraLoadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "ExtraLoadControl"
        Me.Size = New System.Drawing.Size(808, 412)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraLoads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FixedQuantityCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FixedQuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents LocalSession As DevExpress.Xpo.Session
    Friend WithEvents ExtraLoads As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuantityEditor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ArticleGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticleView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleList As DevExpress.Xpo.XPCollection
    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents StatusToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents StatusLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarcodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarcodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FixedQuantityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FixedQuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LotCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LotItem As DevExpress.XtraLayout.LayoutControlItem

End Class
