<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class StockMovementForm
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockMovementForm))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.AvailabilityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnloadEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LoadEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StockEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TopSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ApplyButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StockItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LoadItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnloadItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AvailabilityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TitleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.LoadStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.UnloadStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.AvailabilityStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.AvailabilityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnloadEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnloadItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AvailabilityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.AvailabilityEdit)
        Me.LayoutControl.Controls.Add(Me.UnloadEdit)
        Me.LayoutControl.Controls.Add(Me.LoadEdit)
        Me.LayoutControl.Controls.Add(Me.ApplyButton)
        Me.LayoutControl.Controls.Add(Me.CloseButton)
        Me.LayoutControl.Controls.Add(Me.QuantityEdit)
        Me.LayoutControl.Controls.Add(Me.StockEdit)
        Me.LayoutControl.Controls.Add(Me.ArticleLookUp)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroupsRecursive
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(533, 227)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'AvailabilityEdit
        '
        Me.AvailabilityEdit.Location = New System.Drawing.Point(417, 102)
        Me.AvailabilityEdit.Name = ResourceStringResolver.GetString(358962789)
        Me.AvailabilityEdit.Properties.ReadOnly = True
        Me.AvailabilityEdit.Size = New System.Drawing.Size(92, 20)
        Me.AvailabilityEdit.StyleController = Me.LayoutControl
        Me.AvailabilityEdit.TabIndex = 11
        '
        'UnloadEdit
        '
        Me.UnloadEdit.Location = New System.Drawing.Point(230, 102)
        Me.UnloadEdit.Name = ResourceStringResolver.GetString(358962771)
        Me.UnloadEdit.Properties.ReadOnly = True
        Me.UnloadEdit.Size = New System.Drawing.Size(80, 20)
        Me.UnloadEdit.StyleController = Me.LayoutControl
        Me.UnloadEdit.TabIndex = 10
        '
        'LoadEdit
        '
        Me.LoadEdit.Location = New System.Drawing.Point(77, 102)
        Me.LoadEdit.Name = ResourceStringResolver.GetString(358962752)
        Me.LoadEdit.Properties.ReadOnly = True
        Me.LoadEdit.Size = New System.Drawing.Size(96, 20)
        Me.LoadEdit.StyleController = Me.LayoutControl
        Me.LoadEdit.TabIndex = 9
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(358962608)), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(256, 177)
        Me.ApplyButton.Name = ResourceStringResolver.GetString(358813395)
        Me.ApplyButton.Size = New System.Drawing.Size(265, 38)
        Me.ApplyButton.StyleController = Me.LayoutControl
        Me.ApplyButton.TabIndex = 8
        Me.ApplyButton.Text = ResourceStringResolver.GetString(358825891)
        '
        'CloseButton
        '
        Me.CloseButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(358962605)), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 177)
        Me.CloseButton.Name = ResourceStringResolver.GetString(358766544)
        Me.CloseButton.Size = New System.Drawing.Size(240, 38)
        Me.CloseButton.StyleController = Me.LayoutControl
        Me.CloseButton.TabIndex = 7
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'QuantityEdit
        '
        Me.QuantityEdit.Location = New System.Drawing.Point(115, 138)
        Me.QuantityEdit.Name = ResourceStringResolver.GetString(358962567)
        Me.QuantityEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.QuantityEdit.Properties.Appearance.Options.UseFont = True
        Me.QuantityEdit.Size = New System.Drawing.Size(406, 24)
        Me.QuantityEdit.StyleController = Me.LayoutControl
        Me.QuantityEdit.TabIndex = 6
        '
        'StockEdit
        '
        Me.StockEdit.Location = New System.Drawing.Point(115, 66)
        Me.StockEdit.Name = ResourceStringResolver.GetString(358805867)
        Me.StockEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.StockEdit.Properties.Appearance.Options.UseFont = True
        Me.StockEdit.Properties.ReadOnly = True
        Me.StockEdit.Size = New System.Drawing.Size(406, 24)
        Me.StockEdit.StyleController = Me.LayoutControl
        Me.StockEdit.TabIndex = 5
        Me.StockEdit.TabStop = False
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.Location = New System.Drawing.Point(12, 28)
        Me.ArticleLookUp.Name = ResourceStringResolver.GetString(358890182)
        Me.ArticleLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ArticleLookUp.Properties.Appearance.Options.UseFont = True
        Me.ArticleLookUp.Properties.AutoSearchColumnIndex = 1
        Me.ArticleLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358619109), ResourceStringResolver.GetString(358735668), 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "idArticolo", 124, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358724632), "Descrizione", 76, DevExpress.Utils.FormatType.Numeric, "n0", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.ArticleLookUp.Properties.DataSource = Me.ArticleCollection
        Me.ArticleLookUp.Properties.DisplayMember = "idArticolo"
        Me.ArticleLookUp.Properties.NullText = ""
        Me.ArticleLookUp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.ArticleLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ArticleLookUp.Properties.ValidateOnEnterKey = True
        Me.ArticleLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.ArticleLookUp.Size = New System.Drawing.Size(509, 24)
        Me.ArticleLookUp.StyleController = Me.LayoutControl
        Me.ArticleLookUp.TabIndex = 4
        '
        'ArticleCollection
        '
        Me.ArticleCollection.CriteriaString = ResourceStringResolver.GetString(358962687)
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "layoutControlGroup12"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LookUpItem, Me.TopSpaceItem, Me.CloseButtonItem, Me.ApplyButtonItem, Me.StockItem, Me.BottomSpaceItem, Me.QuantityItem, Me.ButtonGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "layoutControlGroup12"
        Me.RootGroup.Size = New System.Drawing.Size(533, 227)
        Me.RootGroup.Text = "layoutControlGroup12"
        Me.RootGroup.TextVisible = False
        '
        'LookUpItem
        '
        Me.LookUpItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LookUpItem.AppearanceItemCaption.Options.UseFont = True
        Me.LookUpItem.Control = Me.ArticleLookUp
        Me.LookUpItem.CustomizationFormText = "layoutControlItem1"
        Me.LookUpItem.Location = New System.Drawing.Point(0, 0)
        Me.LookUpItem.Name = ResourceStringResolver.GetString(358741390)
        Me.LookUpItem.Size = New System.Drawing.Size(513, 44)
        Me.LookUpItem.Text = "layoutControlItem1"
        Me.LookUpItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.LookUpItem.TextSize = New System.Drawing.Size(223, 13)
        '
        'TopSpaceItem
        '
        Me.TopSpaceItem.AllowHotTrack = False
        Me.TopSpaceItem.CustomizationFormText = "emptySpaceItem11"
        Me.TopSpaceItem.Location = New System.Drawing.Point(0, 154)
        Me.TopSpaceItem.Name = "emptySpaceItem11"
        Me.TopSpaceItem.Size = New System.Drawing.Size(513, 11)
        Me.TopSpaceItem.Text = "emptySpaceItem11"
        Me.TopSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseButton
        Me.CloseButtonItem.CustomizationFormText = "layoutControlItem11"
        Me.CloseButtonItem.Location = New System.Drawing.Point(0, 165)
        Me.CloseButtonItem.Name = "layoutControlItem11"
        Me.CloseButtonItem.Size = New System.Drawing.Size(244, 42)
        Me.CloseButtonItem.Text = "layoutControlItem11"
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'ApplyButtonItem
        '
        Me.ApplyButtonItem.Control = Me.ApplyButton
        Me.ApplyButtonItem.CustomizationFormText = "layoutControlItem12"
        Me.ApplyButtonItem.Location = New System.Drawing.Point(244, 165)
        Me.ApplyButtonItem.Name = "layoutControlItem12"
        Me.ApplyButtonItem.Size = New System.Drawing.Size(269, 42)
        Me.ApplyButtonItem.Text = "layoutControlItem12"
        Me.ApplyButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ApplyButtonItem.TextToControlDistance = 0
        Me.ApplyButtonItem.TextVisible = False
        '
        'StockItem
        '
        Me.StockItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.StockItem.AppearanceItemCaption.Options.UseFont = True
        Me.StockItem.Control = Me.StockEdit
        Me.StockItem.CustomizationFormText = "layoutControlItem2"
        Me.StockItem.Location = New System.Drawing.Point(0, 54)
        Me.StockItem.MinSize = New System.Drawing.Size(281, 24)
        Me.StockItem.Name = ResourceStringResolver.GetString(358808137)
        Me.StockItem.Size = New System.Drawing.Size(513, 24)
        Me.StockItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.StockItem.Text = "layoutControlItem2"
        Me.StockItem.TextSize = New System.Drawing.Size(100, 13)
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = "emptySpaceItem1"
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 44)
        Me.BottomSpaceItem.Name = "emptySpaceItem1"
        Me.BottomSpaceItem.Size = New System.Drawing.Size(513, 10)
        Me.BottomSpaceItem.Text = "emptySpaceItem1"
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'QuantityItem
        '
        Me.QuantityItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.QuantityItem.AppearanceItemCaption.Options.UseFont = True
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = "layoutControlItem5"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 126)
        Me.QuantityItem.Name = ResourceStringResolver.GetString(358962448)
        Me.QuantityItem.Size = New System.Drawing.Size(513, 28)
        Me.QuantityItem.Text = "layoutControlItem5"
        Me.QuantityItem.TextSize = New System.Drawing.Size(100, 13)
        '
        'ButtonGroup
        '
        Me.ButtonGroup.CustomizationFormText = "Numeri"
        Me.ButtonGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LoadItem, Me.UnloadItem, Me.AvailabilityItem})
        Me.ButtonGroup.Location = New System.Drawing.Point(0, 78)
        Me.ButtonGroup.Name = "Numeri"
        Me.ButtonGroup.Size = New System.Drawing.Size(513, 48)
        Me.ButtonGroup.Text = "Numeri"
        Me.ButtonGroup.TextVisible = False
        Me.ButtonGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LoadItem
        '
        Me.LoadItem.Control = Me.LoadEdit
        Me.LoadItem.CustomizationFormText = "layoutControlItem4"
        Me.LoadItem.Location = New System.Drawing.Point(0, 0)
        Me.LoadItem.Name = ResourceStringResolver.GetString(358962557)
        Me.LoadItem.Size = New System.Drawing.Size(153, 24)
        Me.LoadItem.Text = "layoutControlItem4"
        Me.LoadItem.TextSize = New System.Drawing.Size(50, 20)
        '
        'UnloadItem
        '
        Me.UnloadItem.Control = Me.UnloadEdit
        Me.UnloadItem.CustomizationFormText = "layoutControlItem3"
        Me.UnloadItem.Location = New System.Drawing.Point(153, 0)
        Me.UnloadItem.Name = ResourceStringResolver.GetString(358962527)
        Me.UnloadItem.Size = New System.Drawing.Size(137, 24)
        Me.UnloadItem.Text = "layoutControlItem3"
        Me.UnloadItem.TextSize = New System.Drawing.Size(50, 20)
        '
        'AvailabilityItem
        '
        Me.AvailabilityItem.Control = Me.AvailabilityEdit
        Me.AvailabilityItem.CustomizationFormText = "layoutControlItem7"
        Me.AvailabilityItem.Location = New System.Drawing.Point(290, 0)
        Me.AvailabilityItem.Name = ResourceStringResolver.GetString(358962340)
        Me.AvailabilityItem.Size = New System.Drawing.Size(199, 24)
        Me.AvailabilityItem.Text = "layoutControlItem7"
        Me.AvailabilityItem.TextSize = New System.Drawing.Size(100, 20)
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.LoadStatusItem, Me.UnloadStatusItem, Me.AvailabilityStatusItem, Me.TitleItem})
        Me.BarManager.MaxItemId = 4
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 3"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TitleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LoadStatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UnloadStatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AvailabilityStatusItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 3"
        '
        'TitleItem
        '
        Me.TitleItem.Caption = "Esistenza:"
        Me.TitleItem.Id = 3
        Me.TitleItem.Name = "barStaticItem1"
        Me.TitleItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'LoadStatusItem
        '
        Me.LoadStatusItem.Id = 0
        Me.LoadStatusItem.Name = "barStaticItem2"
        Me.LoadStatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'UnloadStatusItem
        '
        Me.UnloadStatusItem.Id = 1
        Me.UnloadStatusItem.Name = "barStaticItem4"
        Me.UnloadStatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'AvailabilityStatusItem
        '
        Me.AvailabilityStatusItem.Id = 2
        Me.AvailabilityStatusItem.Name = "barStaticItem3"
        Me.AvailabilityStatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(533, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 227)
        Me.BottomDock.Size = New System.Drawing.Size(533, 25)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 227)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(533, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 227)
        '
        'StockMovementForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(533, 252)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "Frame_AggiwmentoQuantita"
        Me.SetAutoMaximized(True)
        Me.Text = "Carico/Scarico"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.AvailabilityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnloadEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnloadItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AvailabilityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StockItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ApplyButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AvailabilityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnloadEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LoadEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LoadItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnloadItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AvailabilityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LoadStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents UnloadStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AvailabilityStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TitleItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
