<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleEditDialog
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ItemGrid = New NumericKeypad()
        Me.DepartmentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DepartmentCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.RatePercentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NetPriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrossPriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatCodeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.VatCodesSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DescriptionMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.DescriptionGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GrossPriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NetPriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RatePercentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DepartmentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DepartmentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatePercentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetPriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrossPriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodesSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrossPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatePercentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ItemGrid)
        Me.LayoutControl.Controls.Add(Me.DepartmentLookUp)
        Me.LayoutControl.Controls.Add(Me.RatePercentEdit)
        Me.LayoutControl.Controls.Add(Me.NetPriceEdit)
        Me.LayoutControl.Controls.Add(Me.GrossPriceEdit)
        Me.LayoutControl.Controls.Add(Me.VatCodeLookUp)
        Me.LayoutControl.Controls.Add(Me.TitleEdit)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.DescriptionMemo)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-621, 242, 436, 642)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(824, 417)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ItemGrid
        '
        Me.ItemGrid.SetNegative(False)
        Me.ItemGrid.Location = New System.Drawing.Point(12, 148)
        Me.ItemGrid.Name = ResourceStringResolver.GetString(358765406)
        Me.ItemGrid.Size = New System.Drawing.Size(800, 215)
        Me.ItemGrid.TabIndex = 12
        Me.ItemGrid.TabStop = False
        '
        'DepartmentLookUp
        '
        Me.DepartmentLookUp.Location = New System.Drawing.Point(108, 106)
        Me.DepartmentLookUp.Margin = New System.Windows.Forms.Padding(0)
        Me.DepartmentLookUp.Name = "cbxDipartimenti"
        Me.DepartmentLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DepartmentLookUp.Properties.Appearance.Options.UseFont = True
        Me.DepartmentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AD_DITTA", "Ditta", 127, DevExpress.Utils.FormatType.DateTime, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AD_ESERCIZIO", "Esercizio", 154, DevExpress.Utils.FormatType.DateTime, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid", 32, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("data_emissione", "Data", 120, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idDipartimento", "Codice", 88, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Note", "Note", 76, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near)})
        Me.DepartmentLookUp.Properties.DataSource = Me.DepartmentCollection
        Me.DepartmentLookUp.Properties.DisplayMember = "idDipartimento"
        Me.DepartmentLookUp.Properties.NullText = "Selezionare un Dipartimento"
        Me.DepartmentLookUp.Properties.ValueMember = "gid"
        Me.DepartmentLookUp.Size = New System.Drawing.Size(302, 26)
        Me.DepartmentLookUp.StyleController = Me.LayoutControl
        Me.DepartmentLookUp.TabIndex = 10
        Me.DepartmentLookUp.TabStop = False
        '
        'DepartmentCollection
        '
        Me.DepartmentCollection.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.DepartmentCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'RatePercentEdit
        '
        Me.RatePercentEdit.EditValue = ResourceStringResolver.GetString(358647773)
        Me.RatePercentEdit.EnterMoveNextControl = True
        Me.RatePercentEdit.Location = New System.Drawing.Point(677, 76)
        Me.RatePercentEdit.Name = "txtSconto1"
        Me.RatePercentEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.RatePercentEdit.Properties.Appearance.Options.UseFont = True
        Me.RatePercentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RatePercentEdit.Size = New System.Drawing.Size(123, 26)
        Me.RatePercentEdit.StyleController = Me.LayoutControl
        Me.RatePercentEdit.TabIndex = 9
        '
        'NetPriceEdit
        '
        Me.NetPriceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ArticleCollection, "prezzo", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, ResourceStringResolver.GetString(358671527)))
        Me.NetPriceEdit.EnterMoveNextControl = True
        Me.NetPriceEdit.Location = New System.Drawing.Point(401, 76)
        Me.NetPriceEdit.Name = "txtPrezzoScontato"
        Me.NetPriceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NetPriceEdit.Properties.Appearance.Options.UseFont = True
        Me.NetPriceEdit.Properties.DisplayFormat.FormatString = "c"
        Me.NetPriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetPriceEdit.Properties.EditFormat.FormatString = "N"
        Me.NetPriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetPriceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NetPriceEdit.Size = New System.Drawing.Size(188, 26)
        Me.NetPriceEdit.StyleController = Me.LayoutControl
        Me.NetPriceEdit.TabIndex = 8
        '
        'ArticleCollection
        '
        Me.ArticleCollection.LoadingEnabled = False
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        '
        'GrossPriceEdit
        '
        Me.GrossPriceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ArticleCollection, "prezzol", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, ResourceStringResolver.GetString(358671527)))
        Me.GrossPriceEdit.EnterMoveNextControl = True
        Me.GrossPriceEdit.Location = New System.Drawing.Point(108, 76)
        Me.GrossPriceEdit.Name = "txtPrezzoListino"
        Me.GrossPriceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GrossPriceEdit.Properties.Appearance.Options.UseFont = True
        Me.GrossPriceEdit.Properties.DisplayFormat.FormatString = "c"
        Me.GrossPriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GrossPriceEdit.Properties.EditFormat.FormatString = "N"
        Me.GrossPriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GrossPriceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GrossPriceEdit.Size = New System.Drawing.Size(205, 26)
        Me.GrossPriceEdit.StyleController = Me.LayoutControl
        Me.GrossPriceEdit.TabIndex = 7
        '
        'VatCodeLookUp
        '
        Me.VatCodeLookUp.Location = New System.Drawing.Point(498, 106)
        Me.VatCodeLookUp.MinimumSize = New System.Drawing.Size(200, 0)
        Me.VatCodeLookUp.Name = "cbxCodiceIVA"
        Me.VatCodeLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.VatCodeLookUp.Properties.Appearance.Options.UseFont = True
        Me.VatCodeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VatCodeLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AD_DITTA", "Ditta", 127, DevExpress.Utils.FormatType.DateTime, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AD_ESERCIZIO", "Esercizio", 154, DevExpress.Utils.FormatType.DateTime, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid", 32, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IdIva", "Codice", 88, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), ResourceStringResolver.GetString(358725081), 52, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358686377), ResourceStringResolver.GetString(358686377), 91, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Note", "Note", 76, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358667947), ResourceStringResolver.GetString(358667947), 35, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near)})
        Me.VatCodeLookUp.Properties.DataSource = Me.VatCodesSource
        Me.VatCodeLookUp.Properties.DisplayMember = "IdIva"
        Me.VatCodeLookUp.Properties.NullText = "Selezionare un Dipartimento"
        Me.VatCodeLookUp.Properties.ValueMember = "gid"
        Me.VatCodeLookUp.Size = New System.Drawing.Size(302, 26)
        Me.VatCodeLookUp.StyleController = Me.LayoutControl
        Me.VatCodeLookUp.TabIndex = 11
        Me.VatCodeLookUp.TabStop = False
        '
        'VatCodesSource
        '
        Me.VatCodesSource.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.VatCodesSource.Session = Me.Session
        '
        'TitleEdit
        '
        Me.TitleEdit.EnterMoveNextControl = True
        Me.TitleEdit.Location = New System.Drawing.Point(108, 46)
        Me.TitleEdit.Name = "txtCodiceArticolo"
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Size = New System.Drawing.Size(692, 26)
        Me.TitleEdit.StyleController = Me.LayoutControl
        Me.TitleEdit.TabIndex = 1
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(399, 367)
        Me.OkButton.Name = "btnOK"
        Me.OkButton.Size = New System.Drawing.Size(413, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "Conferma Articolo"
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.CausesValidation = False
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 367)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(383, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "Articolo Libero"
        '
        'DescriptionMemo
        '
        Me.DescriptionMemo.Location = New System.Drawing.Point(24, 66)
        Me.DescriptionMemo.Name = "txtNote_Articolo"
        Me.DescriptionMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionMemo.Properties.Appearance.Options.UseFont = True
        Me.DescriptionMemo.Properties.MaxLength = 255
        Me.DescriptionMemo.Size = New System.Drawing.Size(776, 66)
        Me.DescriptionMemo.StyleController = Me.LayoutControl
        Me.DescriptionMemo.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OkButtonItem, Me.CancelButtonItem, Me.TabbedGroup, Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(824, 417)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.CancelButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem4"
        Me.OkButtonItem.Location = New System.Drawing.Point(0, 355)
        Me.OkButtonItem.Name = "LayoutControlItem4"
        Me.OkButtonItem.Size = New System.Drawing.Size(387, 42)
        Me.OkButtonItem.Text = "LayoutControlItem4"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.OkButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.CancelButtonItem.Location = New System.Drawing.Point(387, 355)
        Me.CancelButtonItem.Name = "LayoutControlItem3"
        Me.CancelButtonItem.Size = New System.Drawing.Size(417, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem3"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'TabbedGroup
        '
        Me.TabbedGroup.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedGroup.Location = New System.Drawing.Point(0, 0)
        Me.TabbedGroup.Name = "TabbedControlGroup1"
        Me.TabbedGroup.SelectedTabPage = Me.DescriptionGroup
        Me.TabbedGroup.SelectedTabPageIndex = 1
        Me.TabbedGroup.Size = New System.Drawing.Size(804, 136)
        Me.TabbedGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AmountsGroup, Me.DescriptionGroup})
        Me.TabbedGroup.Text = "TabbedControlGroup1"
        '
        'DescriptionGroup
        '
        Me.DescriptionGroup.CustomizationFormText = "Articolo da Archivio"
        Me.DescriptionGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem})
        Me.DescriptionGroup.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionGroup.Name = "lytcg_archivio"
        Me.DescriptionGroup.Size = New System.Drawing.Size(780, 90)
        Me.DescriptionGroup.Text = "Articolo da Archivio"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionMemo
        Me.DescriptionItem.CustomizationFormText = "Note da Ricercare"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "LayoutControlItem6"
        Me.DescriptionItem.Size = New System.Drawing.Size(780, 90)
        Me.DescriptionItem.Text = "Note da Ricercare"
        Me.DescriptionItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.DescriptionItem.TextSize = New System.Drawing.Size(154, 17)
        '
        'AmountsGroup
        '
        Me.AmountsGroup.CustomizationFormText = "lytcg_righeSconto"
        Me.AmountsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.GrossPriceItem, Me.NetPriceItem, Me.RatePercentItem, Me.DepartmentItem, Me.VatCodeItem})
        Me.AmountsGroup.Location = New System.Drawing.Point(0, 0)
        Me.AmountsGroup.Name = "lytcg_righeSconto"
        Me.AmountsGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.AmountsGroup.Size = New System.Drawing.Size(780, 90)
        Me.AmountsGroup.Text = "Dati Riga Articolo"
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = "Codice"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "LayoutControlItem8"
        Me.TitleItem.Size = New System.Drawing.Size(780, 30)
        Me.TitleItem.Text = "Codice"
        Me.TitleItem.TextSize = New System.Drawing.Size(81, 13)
        '
        'GrossPriceItem
        '
        Me.GrossPriceItem.Control = Me.GrossPriceEdit
        Me.GrossPriceItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.GrossPriceItem.Location = New System.Drawing.Point(0, 30)
        Me.GrossPriceItem.Name = ResourceStringResolver.GetString(358812562)
        Me.GrossPriceItem.Size = New System.Drawing.Size(293, 30)
        Me.GrossPriceItem.Text = ResourceStringResolver.GetString(358812559)
        Me.GrossPriceItem.TextSize = New System.Drawing.Size(81, 13)
        '
        'NetPriceItem
        '
        Me.NetPriceItem.Control = Me.NetPriceEdit
        Me.NetPriceItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.NetPriceItem.Location = New System.Drawing.Point(293, 30)
        Me.NetPriceItem.Name = ResourceStringResolver.GetString(358812646)
        Me.NetPriceItem.Size = New System.Drawing.Size(276, 30)
        Me.NetPriceItem.Text = ResourceStringResolver.GetString(358730822)
        Me.NetPriceItem.TextSize = New System.Drawing.Size(81, 13)
        '
        'RatePercentItem
        '
        Me.RatePercentItem.Control = Me.RatePercentEdit
        Me.RatePercentItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.RatePercentItem.Location = New System.Drawing.Point(569, 30)
        Me.RatePercentItem.Name = ResourceStringResolver.GetString(358812627)
        Me.RatePercentItem.Size = New System.Drawing.Size(211, 30)
        Me.RatePercentItem.Text = ResourceStringResolver.GetString(358741953)
        Me.RatePercentItem.TextSize = New System.Drawing.Size(81, 13)
        '
        'DepartmentItem
        '
        Me.DepartmentItem.Control = Me.DepartmentLookUp
        Me.DepartmentItem.CustomizationFormText = "Dipartimento"
        Me.DepartmentItem.Location = New System.Drawing.Point(0, 60)
        Me.DepartmentItem.Name = ResourceStringResolver.GetString(358812609)
        Me.DepartmentItem.Size = New System.Drawing.Size(390, 30)
        Me.DepartmentItem.Text = "Dipartimento"
        Me.DepartmentItem.TextSize = New System.Drawing.Size(81, 13)
        '
        'VatCodeItem
        '
        Me.VatCodeItem.Control = Me.VatCodeLookUp
        Me.VatCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.VatCodeItem.Location = New System.Drawing.Point(390, 60)
        Me.VatCodeItem.Name = ResourceStringResolver.GetString(358812456)
        Me.VatCodeItem.Size = New System.Drawing.Size(390, 30)
        Me.VatCodeItem.Text = ResourceStringResolver.GetString(358725017)
        Me.VatCodeItem.TextSize = New System.Drawing.Size(81, 13)
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ItemGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 136)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(804, 219)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ArticleEditDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(824, 417)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "frmSelezionearticoloDaArchivio"
        Me.SetAutoMaximized(True)
        Me.Text = "Seleziona Il Codice di Riferimento Articolo"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DepartmentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatePercentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetPriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrossPriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodesSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrossPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatePercentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DescriptionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents AmountsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents VatCodesSource As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DepartmentCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DepartmentLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RatePercentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NetPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrossPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatCodeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DepartmentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RatePercentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NetPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GrossPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemGrid As NumericKeypad
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
End Class
