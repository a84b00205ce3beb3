<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseImportForm
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(a As Boolean)
        If a Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(a)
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CreateOrdersSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.SupplierLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SupplierView = New DevExpress.Xpo.XPView(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.BackButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExpiryColumnLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LotColumnLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.PriceModeGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.CodeColumnLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FileButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.QuantityColumnLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FileItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ModeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LotItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExpiryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImportButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SwitchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.ImportXmlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportXmlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.CreateOrdersSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceModeGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SwitchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportXmlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ImportXmlButton)
        Me.LayoutControl.Controls.Add(Me.CreateOrdersSwitch)
        Me.LayoutControl.Controls.Add(Me.SupplierLookUp)
        Me.LayoutControl.Controls.Add(Me.BackButton)
        Me.LayoutControl.Controls.Add(Me.ImportButton)
        Me.LayoutControl.Controls.Add(Me.ExpiryColumnLookUp)
        Me.LayoutControl.Controls.Add(Me.LotColumnLookUp)
        Me.LayoutControl.Controls.Add(Me.Spreadsheet)
        Me.LayoutControl.Controls.Add(Me.PriceModeGroup)
        Me.LayoutControl.Controls.Add(Me.CodeColumnLookUp)
        Me.LayoutControl.Controls.Add(Me.FileButtonEdit)
        Me.LayoutControl.Controls.Add(Me.QuantityColumnLookUp)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(866, 483)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CreateOrdersSwitch
        '
        Me.CreateOrdersSwitch.Location = New System.Drawing.Point(521, 93)
        Me.CreateOrdersSwitch.Name = "ToggleSwitch1"
        Me.CreateOrdersSwitch.Properties.OffText = "Senza creazione ordine"
        Me.CreateOrdersSwitch.Properties.OnText = "Con creazione ordine"
        Me.CreateOrdersSwitch.Size = New System.Drawing.Size(333, 24)
        Me.CreateOrdersSwitch.StyleController = Me.LayoutControl
        Me.CreateOrdersSwitch.TabIndex = 14
        '
        'SupplierLookUp
        '
        Me.SupplierLookUp.Location = New System.Drawing.Point(98, 93)
        Me.SupplierLookUp.Name = "LookUpEdit3"
        Me.SupplierLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SupplierLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tipologia", "Tipologia", 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticoloFornitore", "Id Articolo Fornitore", 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("eliminato", "Eliminato", 37, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierLookUp.Properties.DataSource = Me.SupplierView
        Me.SupplierLookUp.Properties.DisplayMember = "descrizione"
        Me.SupplierLookUp.Properties.ValueMember = "gid"
        Me.SupplierLookUp.Size = New System.Drawing.Size(333, 20)
        Me.SupplierLookUp.StyleController = Me.LayoutControl
        Me.SupplierLookUp.TabIndex = 13
        '
        'SupplierView
        '
        Me.SupplierView.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.SupplierView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("gid", DevExpress.Xpo.SortDirection.None, "[gid]", False, True), New DevExpress.Xpo.ViewProperty("tipologia", DevExpress.Xpo.SortDirection.None, "[tipologia]", False, True), New DevExpress.Xpo.ViewProperty("nome", DevExpress.Xpo.SortDirection.None, "[nome]", False, True), New DevExpress.Xpo.ViewProperty("idArticoloFornitore", DevExpress.Xpo.SortDirection.None, "[idArticoloFornitore]", False, True), New DevExpress.Xpo.ViewProperty("eliminato", DevExpress.Xpo.SortDirection.None, "[eliminato]", False, True)})
        Me.SupplierView.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'BackButton
        '
        Me.BackButton.CausesValidation = False
        Me.BackButton.Image = ImageResources.CancelIcon
        Me.BackButton.Location = New System.Drawing.Point(12, 433)
        Me.BackButton.Name = "NShowAbarchievedOrderto"
        Me.BackButton.Size = New System.Drawing.Size(238, 38)
        Me.BackButton.StyleController = Me.LayoutControl
        Me.BackButton.TabIndex = 12
        Me.BackButton.Text = "Chiudi"
        '
        'ImportButton
        '
        Me.ImportButton.Image = ImageResources.OkIcon
        Me.ImportButton.Location = New System.Drawing.Point(520, 433)
        Me.ImportButton.Name = "QClose"
        Me.ImportButton.Size = New System.Drawing.Size(334, 38)
        Me.ImportButton.StyleController = Me.LayoutControl
        Me.ImportButton.TabIndex = 11
        Me.ImportButton.Text = "Importa da file excel XML"
        '
        'ExpiryColumnLookUp
        '
        Me.ExpiryColumnLookUp.Location = New System.Drawing.Point(521, 145)
        Me.ExpiryColumnLookUp.Name = "LookUpEdit2"
        Me.ExpiryColumnLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ExpiryColumnLookUp.Size = New System.Drawing.Size(333, 20)
        Me.ExpiryColumnLookUp.StyleController = Me.LayoutControl
        Me.ExpiryColumnLookUp.TabIndex = 10
        '
        'LotColumnLookUp
        '
        Me.LotColumnLookUp.Location = New System.Drawing.Point(98, 145)
        Me.LotColumnLookUp.Name = "LookUpEdit1"
        Me.LotColumnLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.LotColumnLookUp.Size = New System.Drawing.Size(333, 20)
        Me.LotColumnLookUp.StyleController = Me.LayoutControl
        Me.LotColumnLookUp.TabIndex = 9
        ConditionValidationRule1.ErrorText = "non contenere  duplicati "
        Me.ValidationProvider.SetValidationRule(Me.LotColumnLookUp, ConditionValidationRule1)
        '
        'Spreadsheet
        '
        Me.Spreadsheet.Location = New System.Drawing.Point(12, 169)
        Me.Spreadsheet.Name = "AxSpreadsheetControl1"
        Me.Spreadsheet.Size = New System.Drawing.Size(842, 260)
        Me.Spreadsheet.TabIndex = 7
        Me.Spreadsheet.Text = "AxSpreadsheetControl1"
        '
        'PriceModeGroup
        '
        Me.PriceModeGroup.EditValue = "Codice Generico "
        Me.PriceModeGroup.Location = New System.Drawing.Point(12, 54)
        Me.PriceModeGroup.Name = "RadioGroup1"
        Me.PriceModeGroup.Properties.Columns = 3
        Me.PriceModeGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Codice Generico ", "Ricerca con codice generico"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Codice Fornitore ", "Ricerca con codice del fornitore"), New DevExpress.XtraEditors.Controls.RadioGroupItem("codice a barre", "Ricerca con codice a barre")})
        Me.PriceModeGroup.Size = New System.Drawing.Size(842, 35)
        Me.PriceModeGroup.StyleController = Me.LayoutControl
        Me.PriceModeGroup.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Selezionare una ricerca "
        Me.ValidationProvider.SetValidationRule(Me.PriceModeGroup, ConditionValidationRule2)
        '
        'CodeColumnLookUp
        '
        Me.CodeColumnLookUp.Location = New System.Drawing.Point(98, 121)
        Me.CodeColumnLookUp.Name = "LookUpEdit5"
        Me.CodeColumnLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CodeColumnLookUp.Size = New System.Drawing.Size(332, 20)
        Me.CodeColumnLookUp.StyleController = Me.LayoutControl
        Me.CodeColumnLookUp.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Specificare un campo"
        Me.ValidationProvider.SetValidationRule(Me.CodeColumnLookUp, ConditionValidationRule3)
        '
        'FileButtonEdit
        '
        Me.FileButtonEdit.Location = New System.Drawing.Point(98, 12)
        Me.FileButtonEdit.Name = "NRearch"
        Me.FileButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aadn, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.FileButtonEdit.Size = New System.Drawing.Size(756, 22)
        Me.FileButtonEdit.StyleController = Me.LayoutControl
        Me.FileButtonEdit.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Selezionare un file Xml"
        Me.ValidationProvider.SetValidationRule(Me.FileButtonEdit, ConditionValidationRule4)
        '
        'QuantityColumnLookUp
        '
        Me.QuantityColumnLookUp.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantityColumnLookUp.Location = New System.Drawing.Point(520, 121)
        Me.QuantityColumnLookUp.Name = "LookUpEdit6"
        Me.QuantityColumnLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.QuantityColumnLookUp.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.QuantityColumnLookUp.Properties.NullText = ""
        Me.QuantityColumnLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.QuantityColumnLookUp.Size = New System.Drawing.Size(334, 20)
        Me.QuantityColumnLookUp.StyleController = Me.LayoutControl
        Me.QuantityColumnLookUp.TabIndex = 8
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "Specificare un campo"
        Me.ValidationProvider.SetValidationRule(Me.QuantityColumnLookUp, ConditionValidationRule5)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FileItem, Me.ModeItem, Me.SpreadsheetItem, Me.CodeItem, Me.QuantityItem, Me.DetailsGroup, Me.ImportButtonItem, Me.BackButtonItem, Me.SupplierItem, Me.SwitchItem, Me.ImportXmlItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(866, 483)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'FileItem
        '
        Me.FileItem.Control = Me.FileButtonEdit
        Me.FileItem.CustomizationFormText = "Filtro file nome file Excel"
        Me.FileItem.Location = New System.Drawing.Point(0, 0)
        Me.FileItem.Name = "Vollevemstrom"
        Me.FileItem.Size = New System.Drawing.Size(846, 26)
        Me.FileItem.Text = "Filtro file nome file Excel"
        Me.FileItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'ModeItem
        '
        Me.ModeItem.Control = Me.PriceModeGroup
        Me.ModeItem.CustomizationFormText = "Modalita operativa"
        Me.ModeItem.Location = New System.Drawing.Point(0, 26)
        Me.ModeItem.Name = "Unvorgere"
        Me.ModeItem.Size = New System.Drawing.Size(846, 55)
        Me.ModeItem.Text = "Articolo per quantità"
        Me.ModeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ModeItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.Spreadsheet
        Me.SpreadsheetItem.CustomizationFormText = "Costruzione documento "
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 157)
        Me.SpreadsheetItem.Name = "Costruzione documento "
        Me.SpreadsheetItem.Size = New System.Drawing.Size(846, 264)
        Me.SpreadsheetItem.Text = "Costruzione documento "
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpreadsheetItem.TextToControlDistance = 0
        Me.SpreadsheetItem.TextVisible = False
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeColumnLookUp
        Me.CodeItem.CustomizationFormText = "Articolo per quantità"
        Me.CodeItem.Location = New System.Drawing.Point(0, 109)
        Me.CodeItem.Name = "Forsinna"
        Me.CodeItem.Size = New System.Drawing.Size(422, 24)
        Me.CodeItem.Text = "Articolo per quantità"
        Me.CodeItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantityColumnLookUp
        Me.QuantityItem.CustomizationFormText = "Carico"
        Me.QuantityItem.Location = New System.Drawing.Point(422, 109)
        Me.QuantityItem.Name = "QuantiRigExtra"
        Me.QuantityItem.Size = New System.Drawing.Size(424, 24)
        Me.QuantityItem.Text = "Carico"
        Me.QuantityItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = "Tabella"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LotItem, Me.ExpiryItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 133)
        Me.DetailsGroup.Name = "Tabella"
        Me.DetailsGroup.Size = New System.Drawing.Size(846, 24)
        Me.DetailsGroup.Text = "Tabella"
        '
        'LotItem
        '
        Me.LotItem.Control = Me.LotColumnLookUp
        Me.LotItem.CustomizationFormText = "Articolo per lotto"
        Me.LotItem.Location = New System.Drawing.Point(0, 0)
        Me.LotItem.Name = "Anhury"
        Me.LotItem.Size = New System.Drawing.Size(423, 24)
        Me.LotItem.Text = "Articolo per lotto"
        Me.LotItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'ExpiryItem
        '
        Me.ExpiryItem.Control = Me.ExpiryColumnLookUp
        Me.ExpiryItem.CustomizationFormText = "Importo articolo"
        Me.ExpiryItem.Location = New System.Drawing.Point(423, 0)
        Me.ExpiryItem.Name = "Rakeine"
        Me.ExpiryItem.Size = New System.Drawing.Size(423, 24)
        Me.ExpiryItem.Text = "Importo articolo"
        Me.ExpiryItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'ImportButtonItem
        '
        Me.ImportButtonItem.Control = Me.ImportButton
        Me.ImportButtonItem.CustomizationFormText = "Importa da file excel XML"
        Me.ImportButtonItem.Location = New System.Drawing.Point(508, 421)
        Me.ImportButtonItem.Name = "Importa da file excel XML"
        Me.ImportButtonItem.Size = New System.Drawing.Size(338, 42)
        Me.ImportButtonItem.Text = "Importa da file excel XML"
        Me.ImportButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportButtonItem.TextToControlDistance = 0
        Me.ImportButtonItem.TextVisible = False
        '
        'BackButtonItem
        '
        Me.BackButtonItem.Control = Me.BackButton
        Me.BackButtonItem.CustomizationFormText = "Esporta ordine formato XML"
        Me.BackButtonItem.Location = New System.Drawing.Point(0, 421)
        Me.BackButtonItem.Name = "Esporta ordine formato XML"
        Me.BackButtonItem.Size = New System.Drawing.Size(242, 42)
        Me.BackButtonItem.Text = "Esporta ordine formato XML"
        Me.BackButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BackButtonItem.TextToControlDistance = 0
        Me.BackButtonItem.TextVisible = False
        '
        'SupplierItem
        '
        Me.SupplierItem.Control = Me.SupplierLookUp
        Me.SupplierItem.CustomizationFormText = "Ordine assegnato fornitore "
        Me.SupplierItem.Location = New System.Drawing.Point(0, 81)
        Me.SupplierItem.Name = "Entwerfer"
        Me.SupplierItem.Size = New System.Drawing.Size(423, 28)
        Me.SupplierItem.Text = "Ordine assegnato fornitore "
        Me.SupplierItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'SwitchItem
        '
        Me.SwitchItem.Control = Me.CreateOrdersSwitch
        Me.SwitchItem.CustomizationFormText = "LayoutControlItem18"
        Me.SwitchItem.Location = New System.Drawing.Point(423, 81)
        Me.SwitchItem.Name = "Hypothekensicherung"
        Me.SwitchItem.Size = New System.Drawing.Size(423, 28)
        Me.SwitchItem.Text = "LayoutControlItem18"
        Me.SwitchItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'ImportXmlButton
        '
        Me.ImportXmlButton.Image = ImageResources.aadt
        Me.ImportXmlButton.Location = New System.Drawing.Point(254, 433)
        Me.ImportXmlButton.Name = "SimpleButton1"
        Me.ImportXmlButton.Size = New System.Drawing.Size(262, 38)
        Me.ImportXmlButton.StyleController = Me.LayoutControl
        Me.ImportXmlButton.TabIndex = 15
        Me.ImportXmlButton.Text = "Importa ordine in formato xml"
        '
        'ImportXmlItem
        '
        Me.ImportXmlItem.Control = Me.ImportXmlButton
        Me.ImportXmlItem.CustomizationFormText = "EmptySpaceItem2"
        Me.ImportXmlItem.Location = New System.Drawing.Point(242, 421)
        Me.ImportXmlItem.Name = "EmptySpaceItem2"
        Me.ImportXmlItem.Size = New System.Drawing.Size(266, 42)
        Me.ImportXmlItem.Text = "EmptySpaceItem2"
        Me.ImportXmlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportXmlItem.TextToControlDistance = 0
        Me.ImportXmlItem.TextVisible = False
        '
        'PurchaseImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "C½ntrolloFiledeiNuoviprezzi"
        Me.Size = New System.Drawing.Size(866, 483)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.CreateOrdersSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceModeGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SwitchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportXmlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Spreadsheet As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents PriceModeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CodeColumnLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FileButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents FileItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ModeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExpiryColumnLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LotColumnLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents QuantityColumnLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LotItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExpiryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BackButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BackButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SupplierView As DevExpress.Xpo.XPView
    Friend WithEvents SupplierItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreateOrdersSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents SwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImportXmlButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportXmlItem As DevExpress.XtraLayout.LayoutControlItem

End Class
