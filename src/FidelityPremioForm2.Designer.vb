<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FidelityPremioForm2
    Inherits ToolbarForm

    'XtraForm overrides dispose to clean up the component list.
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PremioCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.CassaDescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatPriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TaxCodeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TaxCodeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DepartmentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DepartmentCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.TypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpinItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CassaDescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemRight = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DepartmentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatPriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.StatusBarItem = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PremioCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.CassaDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CassaDescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PremioCollection
        '
        Me.PremioCollection.LoadingEnabled = False
        Me.PremioCollection.ObjectType = GetType(CALTEVEX.COM.dati.fidelityPremio)
        Me.PremioCollection.Session = Me.GetSession
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.CassaDescriptionEdit)
        Me.DataLayout.Controls.Add(Me.VatPriceLabel)
        Me.DataLayout.Controls.Add(Me.TaxCodeLookUp)
        Me.DataLayout.Controls.Add(Me.DepartmentLookUp)
        Me.DataLayout.Controls.Add(Me.DescriptionEdit)
        Me.DataLayout.Controls.Add(Me.AmountEdit)
        Me.DataLayout.Controls.Add(Me.PriceEdit)
        Me.DataLayout.Controls.Add(Me.ArticleLookUp)
        Me.DataLayout.Controls.Add(Me.TypeComboBox)
        Me.DataLayout.DataSource = Me.PremioCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "lay"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-485, 270, 250, 350)
        Me.DataLayout.OptionsView.HighlightFocusedItem = True
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 247)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "lay"
        '
        'CassaDescriptionEdit
        '
        Me.CassaDescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "desCassa", True))
        Me.CassaDescriptionEdit.Location = New System.Drawing.Point(86, 36)
        Me.CassaDescriptionEdit.MenuManager = Me.GetBarManager
        Me.CassaDescriptionEdit.Name = "txtDescrizione"
        Me.CassaDescriptionEdit.Size = New System.Drawing.Size(411, 20)
        Me.CassaDescriptionEdit.StyleController = Me.DataLayout
        Me.CassaDescriptionEdit.TabIndex = 12
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "INSERIRE DESCRIZIONE."
        Me.ValidationProvider.SetValidationRule(Me.CassaDescriptionEdit, ConditionValidationRule1)
        '
        'VatPriceLabel
        '
        Me.VatPriceLabel.Location = New System.Drawing.Point(649, 108)
        Me.VatPriceLabel.Name = "lblPercSc"
        Me.VatPriceLabel.Size = New System.Drawing.Size(66, 13)
        Me.VatPriceLabel.StyleController = Me.DataLayout
        Me.VatPriceLabel.TabIndex = 11
        Me.VatPriceLabel.Text = "PerSconto"
        '
        'TaxCodeLookUp
        '
        Me.TaxCodeLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "codiceIVA", True))
        Me.TaxCodeLookUp.Location = New System.Drawing.Point(439, 132)
        Me.TaxCodeLookUp.MenuManager = Me.GetBarManager
        Me.TaxCodeLookUp.Name = "ddIdCodiceIVA"
        Me.TaxCodeLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TaxCodeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TaxCodeLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idCodiceIVA", "idCodiceIVA", 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid", 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.TaxCodeLookUp.Properties.DataSource = Me.TaxCodeCollection
        Me.TaxCodeLookUp.Properties.DisplayMember = "descrizione"
        Me.TaxCodeLookUp.Properties.ValueMember = "gid"
        Me.TaxCodeLookUp.Size = New System.Drawing.Size(276, 20)
        Me.TaxCodeLookUp.StyleController = Me.DataLayout
        Me.TaxCodeLookUp.TabIndex = 10
        '
        'TaxCodeCollection
        '
        Me.TaxCodeCollection.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.TaxCodeCollection.Session = Me.GetSession
        '
        'DepartmentLookUp
        '
        Me.DepartmentLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "repCassa", True))
        Me.DepartmentLookUp.Location = New System.Drawing.Point(86, 132)
        Me.DepartmentLookUp.MenuManager = Me.GetBarManager
        Me.DepartmentLookUp.Name = "ddIdDipartimento"
        Me.DepartmentLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.DepartmentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idDipartimento", "idDipartimento", 82, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DepartmentLookUp.Properties.DataSource = Me.DepartmentCollection
        Me.DepartmentLookUp.Properties.DisplayMember = "descrizione"
        Me.DepartmentLookUp.Properties.ValueMember = "gid"
        Me.DepartmentLookUp.Size = New System.Drawing.Size(275, 20)
        Me.DepartmentLookUp.StyleController = Me.DataLayout
        Me.DepartmentLookUp.TabIndex = 9
        '
        'DepartmentCollection
        '
        Me.DepartmentCollection.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.DepartmentCollection.Session = Me.GetSession
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(86, 12)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager
        Me.DescriptionEdit.Name = "txtDescrizioneScontrino"
        Me.DescriptionEdit.Size = New System.Drawing.Size(629, 20)
        Me.DescriptionEdit.StyleController = Me.DataLayout
        Me.DescriptionEdit.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "INSERIRE DESCRIZIONE."
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule2)
        '
        'AmountEdit
        '
        Me.AmountEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "contributo", True))
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.Location = New System.Drawing.Point(86, 84)
        Me.AmountEdit.MenuManager = Me.GetBarManager
        Me.AmountEdit.Name = "seBuonoValore"
        Me.AmountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AmountEdit.Size = New System.Drawing.Size(275, 20)
        Me.AmountEdit.StyleController = Me.DataLayout
        Me.AmountEdit.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = "PREZZO DEVE ESSERE MAGGIORE DI ZERO."
        ConditionValidationRule3.Value1 = 0
        Me.ValidationProvider.SetValidationRule(Me.AmountEdit, ConditionValidationRule3)
        '
        'PriceEdit
        '
        Me.PriceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "fcf", True))
        Me.PriceEdit.Location = New System.Drawing.Point(464, 84)
        Me.PriceEdit.MenuManager = Me.GetBarManager
        Me.PriceEdit.Name = "txtCodice"
        Me.PriceEdit.Properties.DisplayFormat.FormatString = "0000000000"
        Me.PriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Properties.EditFormat.FormatString = "0000000000"
        Me.PriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Size = New System.Drawing.Size(251, 20)
        Me.PriceEdit.StyleController = Me.DataLayout
        Me.PriceEdit.TabIndex = 6
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PremioCollection, "articolo", True))
        Me.ArticleLookUp.Location = New System.Drawing.Point(86, 108)
        Me.ArticleLookUp.MenuManager = Me.GetBarManager
        Me.ArticleLookUp.Name = "ddIdArticolo"
        Me.ArticleLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ArticleLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("denominazione", "denominazione", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ArticleLookUp.Properties.DataSource = Me.ArticleCollection
        Me.ArticleLookUp.Properties.DisplayMember = "descrizione"
        Me.ArticleLookUp.Properties.ValueMember = "gid"
        Me.ArticleLookUp.Size = New System.Drawing.Size(485, 20)
        Me.ArticleLookUp.StyleController = Me.DataLayout
        Me.ArticleLookUp.TabIndex = 7
        '
        'ArticleCollection
        '
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        '
        'TypeComboBox
        '
        Me.TypeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.PremioCollection, "tipo", True))
        Me.TypeComboBox.Location = New System.Drawing.Point(86, 60)
        Me.TypeComboBox.MenuManager = Me.GetBarManager
        Me.TypeComboBox.Name = "ddTipoOperazione"
        Me.TypeComboBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TypeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeComboBox.Size = New System.Drawing.Size(629, 20)
        Me.TypeComboBox.StyleController = Me.DataLayout
        Me.TypeComboBox.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "SELEZIONARE TIPO OPERAZIONE."
        Me.ValidationProvider.SetValidationRule(Me.TypeComboBox, ConditionValidationRule4)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup, Me.SpacerItem, Me.DepartmentItem, Me.ArticleItem, Me.VatPriceItem, Me.TaxCodeItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "LayoutControlGroup2"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.SpinItem, Me.TypeItem, Me.PriceItem, Me.CassaDescriptionItem, Me.SpacerItemRight})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "LayoutControlGroup2"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 96)
        Me.DetailsGroup.Text = "LayoutControlGroup2"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "LayoutControlItem1"
        Me.DescriptionItem.Size = New System.Drawing.Size(707, 24)
        Me.DescriptionItem.Text = "descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'SpinItem
        '
        Me.SpinItem.Control = Me.AmountEdit
        Me.SpinItem.CustomizationFormText = "prezzoIvato"
        Me.SpinItem.Location = New System.Drawing.Point(0, 72)
        Me.SpinItem.Name = "LayoutControlItem3"
        Me.SpinItem.Size = New System.Drawing.Size(353, 24)
        Me.SpinItem.Text = "prezzoIvato"
        Me.SpinItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'TypeItem
        '
        Me.TypeItem.Control = Me.TypeComboBox
        Me.TypeItem.CustomizationFormText = "tipo"
        Me.TypeItem.Location = New System.Drawing.Point(0, 48)
        Me.TypeItem.Name = "LayoutControlItem2"
        Me.TypeItem.Size = New System.Drawing.Size(707, 24)
        Me.TypeItem.Text = "tipo"
        Me.TypeItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'PriceItem
        '
        Me.PriceItem.Control = Me.PriceEdit
        Me.PriceItem.CustomizationFormText = "Codice"
        Me.PriceItem.Location = New System.Drawing.Point(353, 72)
        Me.PriceItem.Name = "LayoutControlItem5"
        Me.PriceItem.Size = New System.Drawing.Size(354, 24)
        Me.PriceItem.Text = "FCF:"
        Me.PriceItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.PriceItem.TextSize = New System.Drawing.Size(94, 13)
        Me.PriceItem.TextToControlDistance = 5
        '
        'CassaDescriptionItem
        '
        Me.CassaDescriptionItem.Control = Me.CassaDescriptionEdit
        Me.CassaDescriptionItem.CustomizationFormText = "Descrizione"
        Me.CassaDescriptionItem.Location = New System.Drawing.Point(0, 24)
        Me.CassaDescriptionItem.Name = "LayoutControlItem4"
        Me.CassaDescriptionItem.Size = New System.Drawing.Size(489, 24)
        Me.CassaDescriptionItem.Text = "Descrizione"
        Me.CassaDescriptionItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'SpacerItemRight
        '
        Me.SpacerItemRight.AllowHotTrack = False
        Me.SpacerItemRight.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItemRight.Location = New System.Drawing.Point(489, 24)
        Me.SpacerItemRight.Name = "EmptySpaceItem1"
        Me.SpacerItemRight.Size = New System.Drawing.Size(218, 24)
        Me.SpacerItemRight.Text = "EmptySpaceItem1"
        Me.SpacerItemRight.TextSize = New System.Drawing.Size(0, 0)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 144)
        Me.SpacerItem.Name = "EmptySpaceItem2"
        Me.SpacerItem.Size = New System.Drawing.Size(707, 83)
        Me.SpacerItem.Text = "EmptySpaceItem2"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DepartmentItem
        '
        Me.DepartmentItem.Control = Me.DepartmentLookUp
        Me.DepartmentItem.CustomizationFormText = "Dipartimento"
        Me.DepartmentItem.Location = New System.Drawing.Point(0, 120)
        Me.DepartmentItem.Name = "lciDipartimento"
        Me.DepartmentItem.Size = New System.Drawing.Size(353, 24)
        Me.DepartmentItem.Text = "Dipartimento"
        Me.DepartmentItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'ArticleItem
        '
        Me.ArticleItem.Control = Me.ArticleLookUp
        Me.ArticleItem.CustomizationFormText = "Articolo"
        Me.ArticleItem.Location = New System.Drawing.Point(0, 96)
        Me.ArticleItem.Name = "lciArtDipartimento"
        Me.ArticleItem.Size = New System.Drawing.Size(563, 24)
        Me.ArticleItem.Text = "Articolo"
        Me.ArticleItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'VatPriceItem
        '
        Me.VatPriceItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.VatPriceItem.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.VatPriceItem.Control = Me.VatPriceLabel
        Me.VatPriceItem.CustomizationFormText = "% IVA"
        Me.VatPriceItem.Location = New System.Drawing.Point(563, 96)
        Me.VatPriceItem.Name = "lciPercTotSconto"
        Me.VatPriceItem.Size = New System.Drawing.Size(144, 24)
        Me.VatPriceItem.Text = "% IVA"
        Me.VatPriceItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'TaxCodeItem
        '
        Me.TaxCodeItem.Control = Me.TaxCodeLookUp
        Me.TaxCodeItem.CustomizationFormText = "CodiceIVA"
        Me.TaxCodeItem.Location = New System.Drawing.Point(353, 120)
        Me.TaxCodeItem.Name = "lciCodiceIVA"
        Me.TaxCodeItem.Size = New System.Drawing.Size(354, 24)
        Me.TaxCodeItem.Text = "CodiceIVA"
        Me.TaxCodeItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'StatusBarItem
        '
        Me.StatusBarItem.Caption = "Tipo Operazione"
        Me.StatusBarItem.Id = 3
        Me.StatusBarItem.Name = "bsi"
        Me.StatusBarItem.TextAlignment = System.Drawing.StringAlignment.Near
        Me.StatusBarItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'FidelityPremioForm2
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.KeyPreview = True
        Me.Name = "ADD_1Premio"
        Me.Text = "ADD_1Premio"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PremioCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.CassaDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CassaDescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PremioCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpinItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TaxCodeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DepartmentLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DepartmentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DepartmentCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents TaxCodeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents StatusBarItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents VatPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CassaDescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CassaDescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItemRight As DevExpress.XtraLayout.EmptySpaceItem
End Class
