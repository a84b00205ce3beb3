Partial Class frmTaglieColoriGriglia
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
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
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Session = New DevExpress.Xpo.Session(components)
        LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        PickArticleButton = New DevExpress.XtraEditors.SimpleButton()
        PrintPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        CloseButton = New DevExpress.XtraEditors.SimpleButton()
        TotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        SortTotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        CodeTotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        TotalsAreaRadio = New DevExpress.XtraEditors.RadioGroup()
        SortAreaRadio = New DevExpress.XtraEditors.RadioGroup()
        CodeAreaRadio = New DevExpress.XtraEditors.RadioGroup()
        FieldVisibleCheck = New DevExpress.XtraEditors.CheckEdit()
        SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        PivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        ArticleCollection = New DevExpress.Xpo.XPCollection(components)
        CodeField = New DevExpress.XtraPivotGrid.PivotGridField()
        SortField = New DevExpress.XtraPivotGrid.PivotGridField()
        UnboundField = New DevExpress.XtraPivotGrid.PivotGridField()
        ItemField = New DevExpress.XtraPivotGrid.PivotGridField()
        ColorField = New DevExpress.XtraPivotGrid.PivotGridField()
        SizeField = New DevExpress.XtraPivotGrid.PivotGridField()
        TotalsField = New DevExpress.XtraPivotGrid.PivotGridField()
        HiddenField = New DevExpress.XtraPivotGrid.PivotGridField()
        FilterButton = New DevExpress.XtraEditors.SimpleButton()
        FamilyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        FamilyCollection = New DevExpress.Xpo.XPCollection(components)
        RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        PivotGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        SearchTextItem = New DevExpress.XtraLayout.LayoutControlItem()
        FieldVisibleItem = New DevExpress.XtraLayout.LayoutControlItem()
        SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        FilterButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CodeGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        CodeAreaItem = New DevExpress.XtraLayout.LayoutControlItem()
        CodeTotalsItem = New DevExpress.XtraLayout.LayoutControlItem()
        SortGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        SortAreaItem = New DevExpress.XtraLayout.LayoutControlItem()
        SortTotalsItem = New DevExpress.XtraLayout.LayoutControlItem()
        TotalsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        TotalsAreaItem = New DevExpress.XtraLayout.LayoutControlItem()
        TotalsItem = New DevExpress.XtraLayout.LayoutControlItem()
        CloseItem = New DevExpress.XtraLayout.LayoutControlItem()
        PrintPreviewItem = New DevExpress.XtraLayout.LayoutControlItem()
        PickArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl.SuspendLayout()
        CType(TotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SortTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CodeTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TotalsAreaRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SortAreaRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CodeAreaRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(FieldVisibleCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(FamilyLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(FamilyCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PivotGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SearchTextItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(FieldVisibleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(FilterButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CodeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CodeAreaItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CodeTotalsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SortGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SortAreaItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SortTotalsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TotalsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TotalsAreaItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TotalsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CloseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PrintPreviewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PickArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Session
        ' 
        Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Session.TrackPropertiesModifications = False
        ' 
        ' LayoutControl
        ' 
        LayoutControl.Controls.Add(PickArticleButton)
        LayoutControl.Controls.Add(PrintPreviewButton)
        LayoutControl.Controls.Add(CloseButton)
        LayoutControl.Controls.Add(TotalsCheck)
        LayoutControl.Controls.Add(SortTotalsCheck)
        LayoutControl.Controls.Add(CodeTotalsCheck)
        LayoutControl.Controls.Add(TotalsAreaRadio)
        LayoutControl.Controls.Add(SortAreaRadio)
        LayoutControl.Controls.Add(CodeAreaRadio)
        LayoutControl.Controls.Add(FieldVisibleCheck)
        LayoutControl.Controls.Add(SearchTextEdit)
        LayoutControl.Controls.Add(PivotGrid)
        LayoutControl.Controls.Add(FilterButton)
        LayoutControl.Controls.Add(FamilyLookUp)
        LayoutControl.Dock = DockStyle.Fill
        LayoutControl.Location = New Point(0, 0)
        LayoutControl.Name = "LayoutControl1"
        LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(-574, 292, 250, 350)
        LayoutControl.Root = RootGroup
        LayoutControl.Size = New Size(1028, 526)
        LayoutControl.TabIndex = 0
        LayoutControl.Text = "LayoutControl1"
        ' 
        ' PickArticleButton
        ' 
        PickArticleButton.Image = ImageResources.SearchIcon
        PickArticleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        PickArticleButton.Location = New Point(799, 36)
        PickArticleButton.Name = "cmdCercaClick"
        PickArticleButton.Size = New Size(52, 22)
        PickArticleButton.StyleController = LayoutControl
        PickArticleButton.TabIndex = 14
        PickArticleButton.Text = "..."
        ' 
        ' PrintPreviewButton
        ' 
        PrintPreviewButton.Image = ImageResources.OpenIcon
        PrintPreviewButton.Location = New Point(515, 476)
        PrintPreviewButton.Name = "cmdCercaEan"
        PrintPreviewButton.Size = New Size(501, 38)
        PrintPreviewButton.StyleController = LayoutControl
        PrintPreviewButton.TabIndex = 13
        PrintPreviewButton.Text = "OK"
        ' 
        ' CloseButton
        ' 
        CloseButton.Image = ImageResources.CancelIcon
        CloseButton.Location = New Point(12, 476)
        CloseButton.Name = "SimpleButton1"
        CloseButton.Size = New Size(499, 38)
        CloseButton.StyleController = LayoutControl
        CloseButton.TabIndex = 12
        CloseButton.Text = "ESCI"
        ' 
        ' TotalsCheck
        ' 
        TotalsCheck.EditValue = True
        TotalsCheck.Location = New Point(660, 143)
        TotalsCheck.Name = "check1"
        TotalsCheck.Properties.Caption = "Mostra Totali"
        TotalsCheck.Size = New Size(356, 19)
        TotalsCheck.StyleController = LayoutControl
        TotalsCheck.TabIndex = 11
        ' 
        ' SortTotalsCheck
        ' 
        SortTotalsCheck.EditValue = True
        SortTotalsCheck.Location = New Point(660, 114)
        SortTotalsCheck.Name = "check2"
        SortTotalsCheck.Properties.Caption = "Mostra Totali"
        SortTotalsCheck.Size = New Size(356, 19)
        SortTotalsCheck.StyleController = LayoutControl
        SortTotalsCheck.TabIndex = 10
        ' 
        ' CodeTotalsCheck
        ' 
        CodeTotalsCheck.EditValue = True
        CodeTotalsCheck.Location = New Point(660, 85)
        CodeTotalsCheck.Name = "check3"
        CodeTotalsCheck.Properties.Caption = "Mostra Totali"
        CodeTotalsCheck.Size = New Size(356, 19)
        CodeTotalsCheck.StyleController = LayoutControl
        CodeTotalsCheck.TabIndex = 9
        ' 
        ' TotalsAreaRadio
        ' 
        TotalsAreaRadio.EditValue = "F = fila"
        TotalsAreaRadio.Location = New Point(94, 143)
        TotalsAreaRadio.Name = "radiofc"
        TotalsAreaRadio.Properties.Columns = 2
        TotalsAreaRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("F = fila", "F"), New DevExpress.XtraEditors.Controls.RadioGroupItem("C = colonna", "C")})
        TotalsAreaRadio.Size = New Size(562, 25)
        TotalsAreaRadio.StyleController = LayoutControl
        TotalsAreaRadio.TabIndex = 11
        ' 
        ' SortAreaRadio
        ' 
        SortAreaRadio.EditValue = "C = colonna"
        SortAreaRadio.Location = New Point(94, 114)
        SortAreaRadio.Name = "radiocf"
        SortAreaRadio.Properties.Columns = 2
        SortAreaRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("F = fila", "F"), New DevExpress.XtraEditors.Controls.RadioGroupItem("C = colonna", "C")})
        SortAreaRadio.Size = New Size(562, 25)
        SortAreaRadio.StyleController = LayoutControl
        SortAreaRadio.TabIndex = 11
        ' 
        ' CodeAreaRadio
        ' 
        CodeAreaRadio.EditValue = "F = fila"
        CodeAreaRadio.Location = New Point(94, 85)
        CodeAreaRadio.Name = "radiovf"
        CodeAreaRadio.Properties.Columns = 2
        CodeAreaRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("F = fila", "F"), New DevExpress.XtraEditors.Controls.RadioGroupItem("C = colonna", "C")})
        CodeAreaRadio.Size = New Size(562, 25)
        CodeAreaRadio.StyleController = LayoutControl
        CodeAreaRadio.TabIndex = 10
        ' 
        ' FieldVisibleCheck
        ' 
        FieldVisibleCheck.Location = New Point(12, 62)
        FieldVisibleCheck.Name = "CheckEdit4"
        FieldVisibleCheck.Properties.Caption = "Mostra gerarchia"
        FieldVisibleCheck.Size = New Size(1004, 19)
        FieldVisibleCheck.StyleController = LayoutControl
        FieldVisibleCheck.TabIndex = 8
        ' 
        ' SearchTextEdit
        ' 
        SearchTextEdit.Location = New Point(94, 36)
        SearchTextEdit.Name = "txtCodice"
        SearchTextEdit.Size = New Size(701, 20)
        SearchTextEdit.StyleController = LayoutControl
        SearchTextEdit.TabIndex = 7
        ' 
        ' PivotGrid
        ' 
        PivotGrid.DataSource = ArticleCollection
        PivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {CodeField, SortField, UnboundField, ItemField, ColorField, SizeField, TotalsField, HiddenField})
        PivotGrid.Location = New Point(12, 193)
        PivotGrid.Name = "PivotGridControl1"
        PivotGrid.OptionsView.ShowFilterHeaders = False
        PivotGrid.Size = New Size(1004, 279)
        PivotGrid.TabIndex = 6
        ' 
        ' ArticleCollection
        ' 
        ArticleCollection.LoadingEnabled = False
        ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        ArticleCollection.Session = Session
        ArticleCollection.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("IdArticolo", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        ' 
        ' CodeField
        ' 
        CodeField.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        CodeField.AreaIndex = 0
        CodeField.Caption = "Codice"
        CodeField.FieldName = "CodiceInterno"
        CodeField.Name = "PivotGridField4"
        ' 
        ' SortField
        ' 
        SortField.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        SortField.AreaIndex = 0
        SortField.Caption = "Descrizione"
        SortField.FieldName = "Descrizione"
        SortField.Name = "PivotGridField1"
        SortField.Options.ReadOnly = True
        SortField.SortMode = DevExpress.XtraPivotGrid.PivotSortMode.Custom
        ' 
        ' UnboundField
        ' 
        UnboundField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        UnboundField.AreaIndex = 0
        UnboundField.Caption = "Inv."
        UnboundField.CellFormat.FormatString = "n2"
        UnboundField.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        UnboundField.Name = "PivotGridField2"
        UnboundField.UnboundExpression = "[T1] + [T2] + [T3] + ([T1] * [T2] * [T3]) / 1000"
        UnboundField.UnboundFieldName = "Inv."
        UnboundField.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        ' 
        ' ItemField
        ' 
        ItemField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        ItemField.AreaIndex = 1
        ItemField.FieldName = "IdColore"
        ItemField.Name = "PivotGridField7"
        ItemField.Visible = False
        ' 
        ' ColorField
        ' 
        ColorField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        ColorField.AreaIndex = 1
        ColorField.FieldName = "IdTaglia"
        ColorField.Name = "PivotGridField5"
        ColorField.Visible = False
        ' 
        ' SizeField
        ' 
        SizeField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        SizeField.AreaIndex = 1
        SizeField.FieldName = "IdTipoTaglia"
        SizeField.Name = "PivotGridField6"
        SizeField.Visible = False
        ' 
        ' TotalsField
        ' 
        TotalsField.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        TotalsField.AreaIndex = 0
        TotalsField.Caption = "Fornitore"
        TotalsField.FieldName = "NomeFornitore"
        TotalsField.Name = "PivotGridField3"
        TotalsField.Visible = False
        ' 
        ' HiddenField
        ' 
        HiddenField.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        HiddenField.AreaIndex = 1
        HiddenField.FieldName = "Colore"
        HiddenField.Name = "PivotGridField8"
        HiddenField.Options.ShowInCustomizationForm = False
        HiddenField.SortMode = DevExpress.XtraPivotGrid.PivotSortMode.Value
        HiddenField.Visible = False
        ' 
        ' FilterButton
        ' 
        FilterButton.Image = ImageResources.AnalyzeIcon
        FilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        FilterButton.Location = New Point(855, 12)
        FilterButton.Name = "SimpleButton2"
        FilterButton.Size = New Size(161, 46)
        FilterButton.StyleController = LayoutControl
        FilterButton.TabIndex = 5
        FilterButton.Text = "ANALIZZA"
        ' 
        ' FamilyLookUp
        ' 
        FamilyLookUp.Location = New Point(94, 12)
        FamilyLookUp.Name = "cmbFamiglie"
        FamilyLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        FamilyLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        FamilyLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        FamilyLookUp.Properties.DataSource = FamilyCollection
        FamilyLookUp.Properties.DisplayMember = "descrizione"
        FamilyLookUp.Properties.ValueMember = "idfamiglia"
        FamilyLookUp.Size = New Size(757, 20)
        FamilyLookUp.StyleController = LayoutControl
        FamilyLookUp.TabIndex = 4
        ' 
        ' FamilyCollection
        ' 
        FamilyCollection.ObjectType = GetType(CALTEVEX.COM.dati.famiglia)
        FamilyCollection.Session = Session
        ' 
        ' RootGroup
        ' 
        RootGroup.CustomizationFormText = "Root"
        RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        RootGroup.GroupBordersVisible = False
        RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LookUpItem, PivotGridItem, SearchTextItem, FieldVisibleItem, SplitterItem, FilterButtonItem, CodeGroup, SortGroup, TotalsGroup, CloseItem, PrintPreviewItem, PickArticleItem})
        RootGroup.Location = New Point(0, 0)
        RootGroup.Name = "Root"
        RootGroup.Size = New Size(1028, 526)
        RootGroup.Text = "Root"
        RootGroup.TextVisible = False
        ' 
        ' LookUpItem
        ' 
        LookUpItem.Control = FamilyLookUp
        LookUpItem.CustomizationFormText = "Famiglia"
        LookUpItem.Location = New Point(0, 0)
        LookUpItem.Name = "LayoutControlItem2"
        LookUpItem.Size = New Size(843, 24)
        LookUpItem.Text = "Famiglia"
        LookUpItem.TextSize = New Size(79, 13)
        ' 
        ' PivotGridItem
        ' 
        PivotGridItem.Control = PivotGrid
        PivotGridItem.CustomizationFormText = "Risultati"
        PivotGridItem.Location = New Point(0, 165)
        PivotGridItem.Name = "LayoutControlItem5"
        PivotGridItem.Size = New Size(1008, 299)
        PivotGridItem.Text = "Risultati"
        PivotGridItem.TextLocation = DevExpress.Utils.Locations.Top
        PivotGridItem.TextSize = New Size(79, 13)
        ' 
        ' SearchTextItem
        ' 
        SearchTextItem.Control = SearchTextEdit
        SearchTextItem.CustomizationFormText = "Codice"
        SearchTextItem.Location = New Point(0, 24)
        SearchTextItem.Name = "LayoutControlItem6"
        SearchTextItem.Size = New Size(787, 26)
        SearchTextItem.Text = "Codice"
        SearchTextItem.TextSize = New Size(79, 13)
        ' 
        ' FieldVisibleItem
        ' 
        FieldVisibleItem.Control = FieldVisibleCheck
        FieldVisibleItem.CustomizationFormText = "LayoutControlItem7"
        FieldVisibleItem.Location = New Point(0, 50)
        FieldVisibleItem.Name = "LayoutControlItem7"
        FieldVisibleItem.Size = New Size(1008, 23)
        FieldVisibleItem.Text = "LayoutControlItem7"
        FieldVisibleItem.TextSize = New Size(0, 0)
        FieldVisibleItem.TextToControlDistance = 0
        FieldVisibleItem.TextVisible = False
        ' 
        ' SplitterItem
        ' 
        SplitterItem.AllowHotTrack = True
        SplitterItem.CustomizationFormText = "SplitterItem1"
        SplitterItem.Location = New Point(0, 160)
        SplitterItem.Name = "SplitterItem1"
        SplitterItem.Size = New Size(1008, 5)
        ' 
        ' FilterButtonItem
        ' 
        FilterButtonItem.Control = FilterButton
        FilterButtonItem.CustomizationFormText = "LayoutControlItem10"
        FilterButtonItem.Location = New Point(843, 0)
        FilterButtonItem.MinSize = New Size(83, 26)
        FilterButtonItem.Name = "LayoutControlItem10"
        FilterButtonItem.Size = New Size(165, 50)
        FilterButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        FilterButtonItem.Text = "LayoutControlItem10"
        FilterButtonItem.TextSize = New Size(0, 0)
        FilterButtonItem.TextToControlDistance = 0
        FilterButtonItem.TextVisible = False
        ' 
        ' CodeGroup
        ' 
        CodeGroup.CustomizationFormText = "LayoutControlGroup5"
        CodeGroup.GroupBordersVisible = False
        CodeGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {CodeAreaItem, CodeTotalsItem})
        CodeGroup.Location = New Point(0, 73)
        CodeGroup.Name = "LayoutControlGroup5"
        CodeGroup.Size = New Size(1008, 29)
        CodeGroup.Text = "LayoutControlGroup5"
        ' 
        ' CodeAreaItem
        ' 
        CodeAreaItem.Control = CodeAreaRadio
        CodeAreaItem.CustomizationFormText = "Codice"
        CodeAreaItem.Location = New Point(0, 0)
        CodeAreaItem.MaxSize = New Size(0, 29)
        CodeAreaItem.MinSize = New Size(137, 29)
        CodeAreaItem.Name = "LayoutControlItem8"
        CodeAreaItem.Size = New Size(648, 29)
        CodeAreaItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CodeAreaItem.Text = "Codice"
        CodeAreaItem.TextSize = New Size(79, 13)
        ' 
        ' CodeTotalsItem
        ' 
        CodeTotalsItem.Control = CodeTotalsCheck
        CodeTotalsItem.CustomizationFormText = "LayoutControlItem9"
        CodeTotalsItem.Location = New Point(648, 0)
        CodeTotalsItem.Name = "LayoutControlItem9"
        CodeTotalsItem.Size = New Size(360, 29)
        CodeTotalsItem.Text = "LayoutControlItem9"
        CodeTotalsItem.TextSize = New Size(0, 0)
        CodeTotalsItem.TextToControlDistance = 0
        CodeTotalsItem.TextVisible = False
        ' 
        ' SortGroup
        ' 
        SortGroup.CustomizationFormText = "LayoutControlGroup4"
        SortGroup.GroupBordersVisible = False
        SortGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {SortAreaItem, SortTotalsItem})
        SortGroup.Location = New Point(0, 102)
        SortGroup.Name = "LayoutControlGroup4"
        SortGroup.Size = New Size(1008, 29)
        SortGroup.Text = "LayoutControlGroup4"
        ' 
        ' SortAreaItem
        ' 
        SortAreaItem.Control = SortAreaRadio
        SortAreaItem.CustomizationFormText = "Descrizione"
        SortAreaItem.Location = New Point(0, 0)
        SortAreaItem.MaxSize = New Size(0, 29)
        SortAreaItem.MinSize = New Size(137, 29)
        SortAreaItem.Name = "LayoutControlItem12"
        SortAreaItem.Size = New Size(648, 29)
        SortAreaItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        SortAreaItem.Text = "Descrizione"
        SortAreaItem.TextSize = New Size(79, 13)
        ' 
        ' SortTotalsItem
        ' 
        SortTotalsItem.Control = SortTotalsCheck
        SortTotalsItem.CustomizationFormText = "LayoutControlItem11"
        SortTotalsItem.Location = New Point(648, 0)
        SortTotalsItem.Name = "LayoutControlItem11"
        SortTotalsItem.Size = New Size(360, 29)
        SortTotalsItem.Text = "LayoutControlItem11"
        SortTotalsItem.TextSize = New Size(0, 0)
        SortTotalsItem.TextToControlDistance = 0
        SortTotalsItem.TextVisible = False
        ' 
        ' TotalsGroup
        ' 
        TotalsGroup.CustomizationFormText = "LayoutControlGroup3"
        TotalsGroup.GroupBordersVisible = False
        TotalsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {TotalsAreaItem, TotalsItem})
        TotalsGroup.Location = New Point(0, 131)
        TotalsGroup.Name = "LayoutControlGroup3"
        TotalsGroup.Size = New Size(1008, 29)
        TotalsGroup.Text = "LayoutControlGroup3"
        ' 
        ' TotalsAreaItem
        ' 
        TotalsAreaItem.Control = TotalsAreaRadio
        TotalsAreaItem.CustomizationFormText = "Fornitore"
        TotalsAreaItem.Location = New Point(0, 0)
        TotalsAreaItem.MaxSize = New Size(0, 29)
        TotalsAreaItem.MinSize = New Size(137, 29)
        TotalsAreaItem.Name = "LayoutControlItem16"
        TotalsAreaItem.Size = New Size(648, 29)
        TotalsAreaItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        TotalsAreaItem.Text = "Fornitore"
        TotalsAreaItem.TextSize = New Size(79, 13)
        ' 
        ' TotalsItem
        ' 
        TotalsItem.Control = TotalsCheck
        TotalsItem.CustomizationFormText = "LayoutControlItem18"
        TotalsItem.Location = New Point(648, 0)
        TotalsItem.Name = "LayoutControlItem18"
        TotalsItem.Size = New Size(360, 29)
        TotalsItem.Text = "LayoutControlItem18"
        TotalsItem.TextSize = New Size(0, 0)
        TotalsItem.TextToControlDistance = 0
        TotalsItem.TextVisible = False
        ' 
        ' CloseItem
        ' 
        CloseItem.Control = CloseButton
        CloseItem.CustomizationFormText = "LayoutControlItem15"
        CloseItem.Location = New Point(0, 464)
        CloseItem.Name = "LayoutControlItem15"
        CloseItem.Size = New Size(503, 42)
        CloseItem.Text = "LayoutControlItem15"
        CloseItem.TextSize = New Size(0, 0)
        CloseItem.TextToControlDistance = 0
        CloseItem.TextVisible = False
        ' 
        ' PrintPreviewItem
        ' 
        PrintPreviewItem.Control = PrintPreviewButton
        PrintPreviewItem.CustomizationFormText = "LayoutControlItem13"
        PrintPreviewItem.Location = New Point(503, 464)
        PrintPreviewItem.Name = "LayoutControlItem13"
        PrintPreviewItem.Size = New Size(505, 42)
        PrintPreviewItem.Text = "LayoutControlItem13"
        PrintPreviewItem.TextSize = New Size(0, 0)
        PrintPreviewItem.TextToControlDistance = 0
        PrintPreviewItem.TextVisible = False
        ' 
        ' PickArticleItem
        ' 
        PickArticleItem.Control = PickArticleButton
        PickArticleItem.CustomizationFormText = "LayoutControlItem17"
        PickArticleItem.Location = New Point(787, 24)
        PickArticleItem.Name = "LayoutControlItem17"
        PickArticleItem.Size = New Size(56, 26)
        PickArticleItem.Text = "LayoutControlItem17"
        PickArticleItem.TextSize = New Size(0, 0)
        PickArticleItem.TextToControlDistance = 0
        PickArticleItem.TextVisible = False
        ' 
        ' frmTaglieColoriGriglia
        ' 
        Appearance.Options.UseFont = True
        AutoScaleDimensions = New SizeF(7.0F, 17.0F)
        ClientSize = New Size(1028, 526)
        Controls.Add(LayoutControl)
        Name = "frmTaglieColoriGriglia"
        Text = "Visualizzazione taglie colori"
        CType(Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl.ResumeLayout(False)
        CType(TotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SortTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CodeTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TotalsAreaRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SortAreaRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CodeAreaRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FieldVisibleCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FamilyLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FamilyCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PivotGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SearchTextItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FieldVisibleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FilterButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CodeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CodeAreaItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CodeTotalsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SortGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SortAreaItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SortTotalsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TotalsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TotalsAreaItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TotalsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CloseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PrintPreviewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PickArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents FamilyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FamilyCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PivotGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents CodeField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SortField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents UnboundField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents ItemField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents ColorField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SizeField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchTextItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalsField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldVisibleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FieldVisibleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalsAreaRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SortAreaRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CodeAreaRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CodeAreaItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SortAreaItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalsAreaItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents TotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CodeTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CodeTotalsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SortTotalsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SortGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TotalsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrintPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HiddenField As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PickArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickArticleItem As DevExpress.XtraLayout.LayoutControlItem
End Class
