<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyDetailsControl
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.CompanyCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.CurrencyEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StartDateItem = New DevExpress.XtraBars.BarStaticItem()
        Me.EndDateItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.AccountTypeEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OpeningBalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CheckDigitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddAccountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResourceGrid = New DevExpress.XtraGrid.GridControl()
        Me.ResourceCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ResourceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BankColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProvinceCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FiscalRegimeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FiscalRegimeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CompanyNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TaxCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StreetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CapEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WebSiteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.CompanyTab = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CompanyNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StreetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CapItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProvinceCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContactsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FiscalRegimeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckDigitItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccountNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OpeningBalanceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccountTypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CurrencyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BankGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PhoneItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WebSiteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BankSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LogoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ResourcesTab = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ResourceGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddAccountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.HeaderPanel = New HeaderBar()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DeleteResourceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.CurrencyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountTypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpeningBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckDigitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalRegimeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalRegimeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebSiteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalRegimeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckDigitItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpeningBalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountTypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrencyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebSiteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourcesTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddAccountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'CompanyCollection
        '
        Me.CompanyCollection.ObjectType = GetType(CALTEVEX.COM.dati.Company)
        Me.CompanyCollection.Session = Me.DataSession
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.DeleteResourceButton)
        Me.MainLayout.Controls.Add(Me.CurrencyEdit)
        Me.MainLayout.Controls.Add(Me.AccountTypeEdit)
        Me.MainLayout.Controls.Add(Me.OpeningBalanceEdit)
        Me.MainLayout.Controls.Add(Me.AccountNumberEdit)
        Me.MainLayout.Controls.Add(Me.CheckDigitEdit)
        Me.MainLayout.Controls.Add(Me.AddAccountButton)
        Me.MainLayout.Controls.Add(Me.ResourceGrid)
        Me.MainLayout.Controls.Add(Me.ProvinceCodeEdit)
        Me.MainLayout.Controls.Add(Me.FiscalRegimeLookUp)
        Me.MainLayout.Controls.Add(Me.AddressEdit)
        Me.MainLayout.Controls.Add(Me.CompanyNameEdit)
        Me.MainLayout.Controls.Add(Me.TaxCodeEdit)
        Me.MainLayout.Controls.Add(Me.VatNumberEdit)
        Me.MainLayout.Controls.Add(Me.StreetEdit)
        Me.MainLayout.Controls.Add(Me.PostCodeEdit)
        Me.MainLayout.Controls.Add(Me.CityEdit)
        Me.MainLayout.Controls.Add(Me.CapEdit)
        Me.MainLayout.Controls.Add(Me.EmailEdit)
        Me.MainLayout.Controls.Add(Me.PhoneEdit)
        Me.MainLayout.Controls.Add(Me.FaxEdit)
        Me.MainLayout.Controls.Add(Me.WebSiteEdit)
        Me.MainLayout.Controls.Add(Me.LogoPicture)
        Me.MainLayout.DataSource = Me.CompanyCollection
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 71)
        Me.MainLayout.Margin = New System.Windows.Forms.Padding(5)
        Me.MainLayout.Name = "DataLayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1124, 208, 250, 350)
        Me.MainLayout.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.MainLayout.OptionsView.HighlightFocusedItem = True
        Me.MainLayout.OptionsView.UseParentAutoScaleFactor = True
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(878, 385)
        Me.MainLayout.TabIndex = 6
        Me.MainLayout.Text = "DataLayoutControl1"
        '
        'CurrencyEdit
        '
        Me.CurrencyEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "predefinita", True))
        Me.CurrencyEdit.EditValue = ""
        Me.CurrencyEdit.Location = New System.Drawing.Point(763, 252)
        Me.CurrencyEdit.MenuManager = Me.BarManager
        Me.CurrencyEdit.Name = "aziComboBoxEdit"
        Me.CurrencyEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CurrencyEdit.Properties.Items.AddRange(New Object() {"", "No", "Si"})
        Me.CurrencyEdit.Size = New System.Drawing.Size(62, 20)
        Me.CurrencyEdit.StyleController = Me.MainLayout
        Me.CurrencyEdit.TabIndex = 63
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.StartDateItem, Me.EndDateItem})
        Me.BarManager.MaxItemId = 2
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StartDateItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EndDateItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StartDateItem
        '
        Me.StartDateItem.Id = 0
        Me.StartDateItem.Name = "BarStaticItem1"
        Me.StartDateItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'EndDateItem
        '
        Me.EndDateItem.Id = 1
        Me.EndDateItem.Name = "BarStaticItem2"
        Me.EndDateItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(878, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 456)
        Me.BottomDock.Size = New System.Drawing.Size(878, 25)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 456)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(878, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 456)
        '
        'AccountTypeEdit
        '
        Me.AccountTypeEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "predefinita", True))
        Me.AccountTypeEdit.EditValue = ""
        Me.AccountTypeEdit.Location = New System.Drawing.Point(610, 252)
        Me.AccountTypeEdit.MenuManager = Me.BarManager
        Me.AccountTypeEdit.Name = "predefinitaComboBoxEdit"
        Me.AccountTypeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccountTypeEdit.Properties.Items.AddRange(New Object() {"", "No", "Si"})
        Me.AccountTypeEdit.Size = New System.Drawing.Size(62, 20)
        Me.AccountTypeEdit.StyleController = Me.MainLayout
        Me.AccountTypeEdit.TabIndex = 62
        '
        'OpeningBalanceEdit
        '
        Me.OpeningBalanceEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "stampaStampaRigaCosto", True))
        Me.OpeningBalanceEdit.Location = New System.Drawing.Point(457, 252)
        Me.OpeningBalanceEdit.MenuManager = Me.BarManager
        Me.OpeningBalanceEdit.Name = "ivaEdit"
        Me.OpeningBalanceEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.OpeningBalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.OpeningBalanceEdit.Properties.EditFormat.FormatString = "n2"
        Me.OpeningBalanceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.OpeningBalanceEdit.Size = New System.Drawing.Size(62, 20)
        Me.OpeningBalanceEdit.StyleController = Me.MainLayout
        Me.OpeningBalanceEdit.TabIndex = 61
        '
        'AccountNumberEdit
        '
        Me.AccountNumberEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "cURL", True))
        Me.AccountNumberEdit.Location = New System.Drawing.Point(123, 252)
        Me.AccountNumberEdit.MenuManager = Me.BarManager
        Me.AccountNumberEdit.Name = "qtaEdit"
        Me.AccountNumberEdit.Size = New System.Drawing.Size(62, 20)
        Me.AccountNumberEdit.StyleController = Me.MainLayout
        Me.AccountNumberEdit.TabIndex = 60
        '
        'CheckDigitEdit
        '
        Me.CheckDigitEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "label", True))
        Me.CheckDigitEdit.Location = New System.Drawing.Point(276, 252)
        Me.CheckDigitEdit.MenuManager = Me.BarManager
        Me.CheckDigitEdit.Name = "labelEdit"
        Me.CheckDigitEdit.Size = New System.Drawing.Size(90, 20)
        Me.CheckDigitEdit.StyleController = Me.MainLayout
        Me.CheckDigitEdit.TabIndex = 59
        '
        'AddAccountButton
        '
        Me.AddAccountButton.Image = ImageResources.DeleteTableHS
        Me.AddAccountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddAccountButton.Location = New System.Drawing.Point(24, 42)
        Me.AddAccountButton.Name = "SimpleButton1"
        Me.AddAccountButton.Size = New System.Drawing.Size(69, 38)
        Me.AddAccountButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = "aggiungi/modifica"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "aggiungi nuovo titolo"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AddAccountButton.SuperTip = SuperToolTip1
        Me.AddAccountButton.TabIndex = 58
        Me.AddAccountButton.Text = "AGGIUNGI"
        '
        'ResourceGrid
        '
        Me.ResourceGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResourceGrid.DataSource = Me.ResourceCollection
        Me.ResourceGrid.Location = New System.Drawing.Point(24, 84)
        Me.ResourceGrid.MainView = Me.ResourceView
        Me.ResourceGrid.MenuManager = Me.BarManager
        Me.ResourceGrid.Name = "AziRisorseGridControl"
        Me.ResourceGrid.Size = New System.Drawing.Size(813, 301)
        Me.ResourceGrid.TabIndex = 23
        Me.ResourceGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResourceView})
        '
        'ResourceCollection
        '
        Me.ResourceCollection.ObjectType = GetType(CALTEVEX.COM.dati.aziRisorse)
        Me.ResourceCollection.Session = Me.DataSession
        '
        'ResourceView
        '
        Me.ResourceView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.NameColumn, Me.AmountColumn, Me.BankColumn, Me.DateColumn, Me.HiddenKeyColumn})
        Me.ResourceView.GridControl = Me.ResourceGrid
        Me.ResourceView.Name = "AziRisorseGridView"
        Me.ResourceView.OptionsBehavior.ReadOnly = True
        Me.ResourceView.OptionsDetail.EnableMasterViewMode = False
        Me.ResourceView.OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "cRisorsa"
        Me.IdColumn.Name = "AziRisorseColTag"
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "nSezione"
        Me.NameColumn.Name = "AziRisorseColborderLarghezza"
        '
        'AmountColumn
        '
        Me.AmountColumn.FieldName = "descrizione"
        Me.AmountColumn.Name = "AziRisorseColbase"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 0
        Me.AmountColumn.Width = 238
        '
        'BankColumn
        '
        Me.BankColumn.FieldName = "cTasto"
        Me.BankColumn.Name = "AziRisorseColtasto"
        Me.BankColumn.Visible = True
        Me.BankColumn.VisibleIndex = 1
        Me.BankColumn.Width = 264
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = "value"
        Me.DateColumn.Name = "AziRisorseColescludiRicercaRapida"
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 2
        Me.DateColumn.Width = 293
        '
        'HiddenKeyColumn
        '
        Me.HiddenKeyColumn.FieldName = "gid"
        Me.HiddenKeyColumn.Name = "AziRisorseColgid"
        Me.HiddenKeyColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.HiddenKeyColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'ProvinceCodeEdit
        '
        Me.ProvinceCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "regimeIvaCoeff", True))
        Me.ProvinceCodeEdit.Location = New System.Drawing.Point(503, 161)
        Me.ProvinceCodeEdit.MenuManager = Me.BarManager
        Me.ProvinceCodeEdit.Name = "ivaCoeffEdit"
        Me.ProvinceCodeEdit.Properties.MaxLength = 2
        Me.ProvinceCodeEdit.Size = New System.Drawing.Size(50, 20)
        Me.ProvinceCodeEdit.StyleController = Me.MainLayout
        Me.ProvinceCodeEdit.TabIndex = 22
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "coefficiente di ripartizione necessita di valori numerici"
        Me.ValidationProvider.SetValidationRule(Me.ProvinceCodeEdit, ConditionValidationRule1)
        '
        'FiscalRegimeLookUp
        '
        Me.FiscalRegimeLookUp.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "regimeFiscale", True))
        Me.FiscalRegimeLookUp.Location = New System.Drawing.Point(605, 228)
        Me.FiscalRegimeLookUp.MenuManager = Me.BarManager
        Me.FiscalRegimeLookUp.Name = "LookUpEdit1"
        Me.FiscalRegimeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FiscalRegimeLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("versione", "versione", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.FiscalRegimeLookUp.Properties.DataSource = Me.FiscalRegimeCollection
        Me.FiscalRegimeLookUp.Properties.DisplayMember = "descrizione"
        Me.FiscalRegimeLookUp.Properties.ValueMember = "regime"
        Me.FiscalRegimeLookUp.Size = New System.Drawing.Size(220, 20)
        Me.FiscalRegimeLookUp.StyleController = Me.MainLayout
        Me.FiscalRegimeLookUp.TabIndex = 21
        '
        'FiscalRegimeCollection
        '
        Me.FiscalRegimeCollection.ObjectType = GetType(CALTEVEX.COM.dati.regimeFiscale)
        Me.FiscalRegimeCollection.Session = Me.DataSession
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "civico", True))
        Me.AddressEdit.Location = New System.Drawing.Point(479, 343)
        Me.AddressEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.AddressEdit.Name = "TextEdit1"
        Me.AddressEdit.Size = New System.Drawing.Size(346, 20)
        Me.AddressEdit.StyleController = Me.MainLayout
        Me.AddressEdit.TabIndex = 20
        '
        'CompanyNameEdit
        '
        Me.CompanyNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "descrizione", True))
        Me.CompanyNameEdit.Location = New System.Drawing.Point(24, 58)
        Me.CompanyNameEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.CompanyNameEdit.Name = "TextEdit2"
        Me.CompanyNameEdit.Size = New System.Drawing.Size(541, 20)
        Me.CompanyNameEdit.StyleController = Me.MainLayout
        Me.CompanyNameEdit.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.CompanyNameEdit, ConditionValidationRule2)
        '
        'TaxCodeEdit
        '
        Me.TaxCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "CAP", True))
        Me.TaxCodeEdit.Location = New System.Drawing.Point(123, 228)
        Me.TaxCodeEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.TaxCodeEdit.Name = "TextEdit3"
        Me.TaxCodeEdit.Size = New System.Drawing.Size(155, 20)
        Me.TaxCodeEdit.StyleController = Me.MainLayout
        Me.TaxCodeEdit.TabIndex = 5
        '
        'VatNumberEdit
        '
        Me.VatNumberEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "citta", True))
        Me.VatNumberEdit.Location = New System.Drawing.Point(369, 228)
        Me.VatNumberEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.VatNumberEdit.Name = "TextEdit4"
        Me.VatNumberEdit.Size = New System.Drawing.Size(145, 20)
        Me.VatNumberEdit.StyleController = Me.MainLayout
        Me.VatNumberEdit.TabIndex = 6
        '
        'StreetEdit
        '
        Me.StreetEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "indirizzo", True))
        Me.StreetEdit.Location = New System.Drawing.Point(102, 113)
        Me.StreetEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.StreetEdit.Name = "TextEdit5"
        Me.StreetEdit.Size = New System.Drawing.Size(451, 20)
        Me.StreetEdit.StyleController = Me.MainLayout
        Me.StreetEdit.TabIndex = 7
        '
        'PostCodeEdit
        '
        Me.PostCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "tel", True))
        Me.PostCodeEdit.Location = New System.Drawing.Point(102, 137)
        Me.PostCodeEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.PostCodeEdit.Name = "TextEdit6"
        Me.PostCodeEdit.Size = New System.Drawing.Size(96, 20)
        Me.PostCodeEdit.StyleController = Me.MainLayout
        Me.PostCodeEdit.TabIndex = 8
        '
        'CityEdit
        '
        Me.CityEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "fax", True))
        Me.CityEdit.Location = New System.Drawing.Point(268, 137)
        Me.CityEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.CityEdit.Name = "TextEdit7"
        Me.CityEdit.Size = New System.Drawing.Size(165, 20)
        Me.CityEdit.StyleController = Me.MainLayout
        Me.CityEdit.TabIndex = 9
        '
        'CapEdit
        '
        Me.CapEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "ESER", True))
        Me.CapEdit.Location = New System.Drawing.Point(503, 137)
        Me.CapEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.CapEdit.Name = "TextEdit8"
        Me.CapEdit.Properties.MaxLength = 4
        Me.CapEdit.Size = New System.Drawing.Size(50, 20)
        Me.CapEdit.StyleController = Me.MainLayout
        Me.CapEdit.TabIndex = 10
        '
        'EmailEdit
        '
        Me.EmailEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "web", True))
        Me.EmailEdit.Location = New System.Drawing.Point(102, 161)
        Me.EmailEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.EmailEdit.Name = "TextEdit9"
        Me.EmailEdit.Size = New System.Drawing.Size(331, 20)
        Me.EmailEdit.StyleController = Me.MainLayout
        Me.EmailEdit.TabIndex = 11
        '
        'PhoneEdit
        '
        Me.PhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "eMail", True))
        Me.PhoneEdit.Location = New System.Drawing.Point(82, 319)
        Me.PhoneEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.PhoneEdit.Name = "TextEdit10"
        Me.PhoneEdit.Size = New System.Drawing.Size(347, 20)
        Me.PhoneEdit.StyleController = Me.MainLayout
        Me.PhoneEdit.TabIndex = 12
        '
        'FaxEdit
        '
        Me.FaxEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "paeseesteso", True))
        Me.FaxEdit.Location = New System.Drawing.Point(479, 319)
        Me.FaxEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.FaxEdit.Name = "TextEdit11"
        Me.FaxEdit.Size = New System.Drawing.Size(346, 20)
        Me.FaxEdit.StyleController = Me.MainLayout
        Me.FaxEdit.TabIndex = 13
        '
        'WebSiteEdit
        '
        Me.WebSiteEdit.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "iva", True))
        Me.WebSiteEdit.Location = New System.Drawing.Point(82, 343)
        Me.WebSiteEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.WebSiteEdit.Name = "TextEdit12"
        Me.WebSiteEdit.Size = New System.Drawing.Size(347, 20)
        Me.WebSiteEdit.StyleController = Me.MainLayout
        Me.WebSiteEdit.TabIndex = 14
        '
        'LogoPicture
        '
        Me.LogoPicture.DataBindings.Add(New System.Windows.Forms.Binding("editValue", Me.CompanyCollection, "logo", True))
        Me.LogoPicture.Location = New System.Drawing.Point(569, 58)
        Me.LogoPicture.Margin = New System.Windows.Forms.Padding(5)
        Me.LogoPicture.Name = "PictureEdit1"
        Me.LogoPicture.Properties.NullText = "nessuna immagine presente"
        Me.LogoPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.LogoPicture.Size = New System.Drawing.Size(268, 135)
        Me.LogoPicture.StyleController = Me.MainLayout
        Me.LogoPicture.TabIndex = 19
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, -4)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(861, 413)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'TabbedGroup
        '
        Me.TabbedGroup.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedGroup.Location = New System.Drawing.Point(0, 0)
        Me.TabbedGroup.Name = "TabbedControlGroup1"
        Me.TabbedGroup.SelectedTabPage = Me.ResourcesTab
        Me.TabbedGroup.SelectedTabPageIndex = 1
        Me.TabbedGroup.Size = New System.Drawing.Size(841, 393)
        Me.TabbedGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CompanyTab, Me.ResourcesTab})
        Me.TabbedGroup.Text = "TabbedControlGroup1"
        '
        'CompanyTab
        '
        Me.CompanyTab.AllowDrawBackground = False
        Me.CompanyTab.CustomizationFormText = "dati Amministrativi"
        Me.CompanyTab.GroupBordersVisible = False
        Me.CompanyTab.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CompanyNameItem, Me.AddressGroup, Me.ContactsGroup, Me.BankGroup, Me.LogoItem})
        Me.CompanyTab.Location = New System.Drawing.Point(0, 0)
        Me.CompanyTab.Name = "LayoutControlGroup2"
        Me.CompanyTab.Size = New System.Drawing.Size(817, 347)
        Me.CompanyTab.Text = "dati Amministrativi"
        '
        'CompanyNameItem
        '
        Me.CompanyNameItem.Control = Me.CompanyNameEdit
        Me.CompanyNameItem.CustomizationFormText = "descrizione"
        Me.CompanyNameItem.Location = New System.Drawing.Point(0, 0)
        Me.CompanyNameItem.Name = "LayoutControlItem1"
        Me.CompanyNameItem.Size = New System.Drawing.Size(545, 40)
        Me.CompanyNameItem.Text = "Descrizione [ragione sociale o Nome e Cognome]"
        Me.CompanyNameItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CompanyNameItem.TextSize = New System.Drawing.Size(268, 13)
        '
        'AddressGroup
        '
        Me.AddressGroup.CustomizationFormText = "dati fiscali"
        Me.AddressGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StreetItem, Me.PostCodeItem, Me.CityItem, Me.CapItem, Me.EmailItem, Me.ProvinceCodeItem})
        Me.AddressGroup.Location = New System.Drawing.Point(0, 40)
        Me.AddressGroup.Name = "LayoutControlGroup3"
        Me.AddressGroup.Size = New System.Drawing.Size(545, 115)
        Me.AddressGroup.Text = "dati fiscali"
        '
        'StreetItem
        '
        Me.StreetItem.Control = Me.StreetEdit
        Me.StreetItem.CustomizationFormText = "indirizzo"
        Me.StreetItem.Location = New System.Drawing.Point(0, 0)
        Me.StreetItem.Name = "LayoutControlItem5"
        Me.StreetItem.Size = New System.Drawing.Size(521, 24)
        Me.StreetItem.Text = "indirizzo"
        Me.StreetItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'PostCodeItem
        '
        Me.PostCodeItem.Control = Me.PostCodeEdit
        Me.PostCodeItem.CustomizationFormText = "tel"
        Me.PostCodeItem.Location = New System.Drawing.Point(0, 24)
        Me.PostCodeItem.Name = "LayoutControlItem9"
        Me.PostCodeItem.Size = New System.Drawing.Size(166, 24)
        Me.PostCodeItem.Text = "tel"
        Me.PostCodeItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'CityItem
        '
        Me.CityItem.Control = Me.CityEdit
        Me.CityItem.CustomizationFormText = "fax"
        Me.CityItem.Location = New System.Drawing.Point(166, 24)
        Me.CityItem.Name = "LayoutControlItem11"
        Me.CityItem.Size = New System.Drawing.Size(235, 24)
        Me.CityItem.Text = "fax"
        Me.CityItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'CapItem
        '
        Me.CapItem.Control = Me.CapEdit
        Me.CapItem.CustomizationFormText = "ESER"
        Me.CapItem.Location = New System.Drawing.Point(401, 24)
        Me.CapItem.Name = "LayoutControlItem13"
        Me.CapItem.Size = New System.Drawing.Size(120, 24)
        Me.CapItem.Text = "ESER"
        Me.CapItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmailItem
        '
        Me.EmailItem.Control = Me.EmailEdit
        Me.EmailItem.CustomizationFormText = "web"
        Me.EmailItem.Location = New System.Drawing.Point(0, 48)
        Me.EmailItem.Name = "LayoutControlItem21"
        Me.EmailItem.Size = New System.Drawing.Size(401, 24)
        Me.EmailItem.Text = "web"
        Me.EmailItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'ProvinceCodeItem
        '
        Me.ProvinceCodeItem.Control = Me.ProvinceCodeEdit
        Me.ProvinceCodeItem.CustomizationFormText = "coeff di ripartizione"
        Me.ProvinceCodeItem.Location = New System.Drawing.Point(401, 48)
        Me.ProvinceCodeItem.Name = "LayoutControlItem23"
        Me.ProvinceCodeItem.Size = New System.Drawing.Size(120, 24)
        Me.ProvinceCodeItem.Text = "coeff. di ripart. iva (in decimali)"
        Me.ProvinceCodeItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'ContactsGroup
        '
        Me.ContactsGroup.CustomizationFormText = "recapiti"
        Me.ContactsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TaxCodeItem, Me.VatNumberItem, Me.FiscalRegimeItem, Me.CheckDigitItem, Me.AccountNumberItem, Me.OpeningBalanceItem, Me.AccountTypeItem, Me.CurrencyItem})
        Me.ContactsGroup.Location = New System.Drawing.Point(0, 155)
        Me.ContactsGroup.Name = "LayoutControlGroup5"
        Me.ContactsGroup.Size = New System.Drawing.Size(817, 91)
        Me.ContactsGroup.Text = "recapiti"
        '
        'TaxCodeItem
        '
        Me.TaxCodeItem.Control = Me.TaxCodeEdit
        Me.TaxCodeItem.CustomizationFormText = "CAP"
        Me.TaxCodeItem.Location = New System.Drawing.Point(0, 0)
        Me.TaxCodeItem.Name = "TaxCodeItem"
        Me.TaxCodeItem.Size = New System.Drawing.Size(246, 24)
        Me.TaxCodeItem.Text = "TaxCodeItem"
        Me.TaxCodeItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'VatNumberItem
        '
        Me.VatNumberItem.Control = Me.VatNumberEdit
        Me.VatNumberItem.CustomizationFormText = "citta"
        Me.VatNumberItem.Location = New System.Drawing.Point(246, 0)
        Me.VatNumberItem.Name = "VatNumberItem"
        Me.VatNumberItem.Size = New System.Drawing.Size(236, 24)
        Me.VatNumberItem.Text = "VatNumberItem"
        Me.VatNumberItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'FiscalRegimeItem
        '
        Me.FiscalRegimeItem.Control = Me.FiscalRegimeLookUp
        Me.FiscalRegimeItem.CustomizationFormText = "FiscalRegimeItem"
        Me.FiscalRegimeItem.Location = New System.Drawing.Point(482, 0)
        Me.FiscalRegimeItem.Name = "FiscalRegimeItem"
        Me.FiscalRegimeItem.Size = New System.Drawing.Size(311, 24)
        Me.FiscalRegimeItem.Text = "FiscalRegimeItem"
        Me.FiscalRegimeItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'CheckDigitItem
        '
        Me.CheckDigitItem.Control = Me.CheckDigitEdit
        Me.CheckDigitItem.CustomizationFormText = "CheckDigitItem"
        Me.CheckDigitItem.Location = New System.Drawing.Point(153, 24)
        Me.CheckDigitItem.Name = "CheckDigitItem"
        Me.CheckDigitItem.Size = New System.Drawing.Size(181, 24)
        Me.CheckDigitItem.Text = "CheckDigitItem"
        Me.CheckDigitItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'AccountNumberItem
        '
        Me.AccountNumberItem.Control = Me.AccountNumberEdit
        Me.AccountNumberItem.CustomizationFormText = "AccountNumberItem"
        Me.AccountNumberItem.Location = New System.Drawing.Point(0, 24)
        Me.AccountNumberItem.Name = "AccountNumberItem"
        Me.AccountNumberItem.Size = New System.Drawing.Size(153, 24)
        Me.AccountNumberItem.Text = "AccountNumberItem"
        Me.AccountNumberItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'OpeningBalanceItem
        '
        Me.OpeningBalanceItem.Control = Me.OpeningBalanceEdit
        Me.OpeningBalanceItem.CustomizationFormText = "OpeningBalanceItem"
        Me.OpeningBalanceItem.Location = New System.Drawing.Point(334, 24)
        Me.OpeningBalanceItem.Name = "OpeningBalanceItem"
        Me.OpeningBalanceItem.Size = New System.Drawing.Size(153, 24)
        Me.OpeningBalanceItem.Text = "OpeningBalanceItem"
        Me.OpeningBalanceItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'AccountTypeItem
        '
        Me.AccountTypeItem.Control = Me.AccountTypeEdit
        Me.AccountTypeItem.CustomizationFormText = "AccountTypeItem"
        Me.AccountTypeItem.Location = New System.Drawing.Point(487, 24)
        Me.AccountTypeItem.Name = "AccountTypeItem"
        Me.AccountTypeItem.Size = New System.Drawing.Size(153, 24)
        Me.AccountTypeItem.Text = "AccountTypeItem"
        Me.AccountTypeItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'CurrencyItem
        '
        Me.CurrencyItem.Control = Me.CurrencyEdit
        Me.CurrencyItem.CustomizationFormText = "CurrencyItem"
        Me.CurrencyItem.Location = New System.Drawing.Point(640, 24)
        Me.CurrencyItem.Name = "CurrencyItem"
        Me.CurrencyItem.Size = New System.Drawing.Size(153, 24)
        Me.CurrencyItem.Text = "CurrencyItem"
        Me.CurrencyItem.TextSize = New System.Drawing.Size(84, 13)
        '
        'BankGroup
        '
        Me.BankGroup.CustomizationFormText = "BankGroup"
        Me.BankGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PhoneItem, Me.FaxItem, Me.WebSiteItem, Me.AddressItem, Me.BankSpacerItem})
        Me.BankGroup.Location = New System.Drawing.Point(0, 246)
        Me.BankGroup.Name = "BankGroup"
        Me.BankGroup.Size = New System.Drawing.Size(817, 101)
        Me.BankGroup.Text = "BankGroup"
        '
        'PhoneItem
        '
        Me.PhoneItem.Control = Me.PhoneEdit
        Me.PhoneItem.CustomizationFormText = "eMail"
        Me.PhoneItem.Location = New System.Drawing.Point(0, 0)
        Me.PhoneItem.Name = "PhoneItem"
        Me.PhoneItem.Size = New System.Drawing.Size(397, 24)
        Me.PhoneItem.Text = "eMail"
        Me.PhoneItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'FaxItem
        '
        Me.FaxItem.Control = Me.FaxEdit
        Me.FaxItem.CustomizationFormText = "paeseesteso"
        Me.FaxItem.Location = New System.Drawing.Point(397, 0)
        Me.FaxItem.Name = "FaxItem"
        Me.FaxItem.Size = New System.Drawing.Size(396, 24)
        Me.FaxItem.Text = "paeseesteso"
        Me.FaxItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'WebSiteItem
        '
        Me.WebSiteItem.Control = Me.WebSiteEdit
        Me.WebSiteItem.CustomizationFormText = "iva"
        Me.WebSiteItem.Location = New System.Drawing.Point(0, 24)
        Me.WebSiteItem.Name = "WebSiteItem"
        Me.WebSiteItem.Size = New System.Drawing.Size(397, 24)
        Me.WebSiteItem.Text = "iva"
        Me.WebSiteItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = "AddressItem"
        Me.AddressItem.Location = New System.Drawing.Point(397, 24)
        Me.AddressItem.Name = "AddressItem"
        Me.AddressItem.Size = New System.Drawing.Size(396, 24)
        Me.AddressItem.Text = "AddressItem"
        Me.AddressItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'BankSpacerItem
        '
        Me.BankSpacerItem.AllowHotTrack = False
        Me.BankSpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.BankSpacerItem.Location = New System.Drawing.Point(0, 48)
        Me.BankSpacerItem.Name = "EmptySpaceItem1"
        Me.BankSpacerItem.Size = New System.Drawing.Size(793, 10)
        Me.BankSpacerItem.Text = "EmptySpaceItem1"
        Me.BankSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'LogoItem
        '
        Me.LogoItem.Control = Me.LogoPicture
        Me.LogoItem.CustomizationFormText = "foto Azienda"
        Me.LogoItem.Location = New System.Drawing.Point(545, 0)
        Me.LogoItem.Name = "LayoutControlItem25"
        Me.LogoItem.Size = New System.Drawing.Size(272, 155)
        Me.LogoItem.Text = "logo Azienda"
        Me.LogoItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.LogoItem.TextSize = New System.Drawing.Size(268, 13)
        '
        'ResourcesTab
        '
        Me.ResourcesTab.CustomizationFormText = "immagini e logo"
        Me.ResourcesTab.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ResourceGridItem, Me.AddAccountItem, Me.ButtonSpacerItem, Me.DeleteButtonItem})
        Me.ResourcesTab.Location = New System.Drawing.Point(0, 0)
        Me.ResourcesTab.Name = "LayoutControlGroup4"
        Me.ResourcesTab.Size = New System.Drawing.Size(817, 347)
        Me.ResourcesTab.Text = "immagini e logo"
        '
        'ResourceGridItem
        '
        Me.ResourceGridItem.Control = Me.ResourceGrid
        Me.ResourceGridItem.CustomizationFormText = "LayoutControlItem15"
        Me.ResourceGridItem.Location = New System.Drawing.Point(0, 42)
        Me.ResourceGridItem.Name = "LayoutControlItem15"
        Me.ResourceGridItem.Size = New System.Drawing.Size(817, 305)
        Me.ResourceGridItem.Text = "LayoutControlItem15"
        Me.ResourceGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ResourceGridItem.TextToControlDistance = 0
        Me.ResourceGridItem.TextVisible = False
        '
        'AddAccountItem
        '
        Me.AddAccountItem.Control = Me.AddAccountButton
        Me.AddAccountItem.CustomizationFormText = "LayoutControlItem17"
        Me.AddAccountItem.Location = New System.Drawing.Point(0, 0)
        Me.AddAccountItem.Name = "LayoutControlItem17"
        Me.AddAccountItem.Size = New System.Drawing.Size(73, 42)
        Me.AddAccountItem.Text = "LayoutControlItem17"
        Me.AddAccountItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddAccountItem.TextToControlDistance = 0
        Me.AddAccountItem.TextVisible = False
        '
        'ButtonSpacerItem
        '
        Me.ButtonSpacerItem.AllowHotTrack = False
        Me.ButtonSpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.ButtonSpacerItem.Location = New System.Drawing.Point(73, 0)
        Me.ButtonSpacerItem.Name = "EmptySpaceItem2"
        Me.ButtonSpacerItem.Size = New System.Drawing.Size(677, 42)
        Me.ButtonSpacerItem.Text = "EmptySpaceItem2"
        Me.ButtonSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Appearance.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.HeaderPanel.Appearance.Options.UseFont = True
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.HeaderPanel.Name = "titoloScheda1"
        Me.HeaderPanel.Size = New System.Drawing.Size(878, 71)
        Me.HeaderPanel.TabIndex = 21
        '
        'DeleteResourceButton
        '
        Me.DeleteResourceButton.Image = ImageResources.CloseHS
        Me.DeleteResourceButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DeleteResourceButton.Location = New System.Drawing.Point(774, 42)
        Me.DeleteResourceButton.Name = "esciButton1"
        Me.DeleteResourceButton.Size = New System.Drawing.Size(63, 38)
        Me.DeleteResourceButton.StyleController = Me.MainLayout
        ToolTipTitleItem2.Text = "aggiungi/modifica"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "aggiungi nuovo titolo"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DeleteResourceButton.SuperTip = SuperToolTip2
        Me.DeleteResourceButton.TabIndex = 59
        Me.DeleteResourceButton.Text = "AGGIUNGI"
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Control = Me.DeleteResourceButton
        Me.DeleteButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.DeleteButtonItem.Location = New System.Drawing.Point(750, 0)
        Me.DeleteButtonItem.Name = "LayoutControlItem2"
        Me.DeleteButtonItem.Size = New System.Drawing.Size(67, 42)
        Me.DeleteButtonItem.Text = "LayoutControlItem2"
        Me.DeleteButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteButtonItem.TextToControlDistance = 0
        Me.DeleteButtonItem.TextVisible = False
        '
        'CompanyDetailsControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "CompanyDetailsControl"
        Me.Size = New System.Drawing.Size(878, 481)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.CurrencyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountTypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpeningBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckDigitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalRegimeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalRegimeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebSiteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalRegimeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckDigitItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpeningBalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountTypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrencyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebSiteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourcesTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddAccountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents CompanyCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents MainLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CompanyNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StreetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CapEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WebSiteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HeaderPanel As HeaderBar
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents StartDateItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents EndDateItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FiscalRegimeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FiscalRegimeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ProvinceCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ResourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResourceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents ResourcesTab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ResourceGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CompanyTab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CompanyNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StreetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CapItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProvinceCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContactsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FiscalRegimeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BankGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PhoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FaxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebSiteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BankSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LogoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddAccountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ResourceCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BankColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AccountNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckDigitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckDigitItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AccountNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OpeningBalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpeningBalanceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CurrencyEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AccountTypeEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AccountTypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CurrencyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteResourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButtonItem As DevExpress.XtraLayout.LayoutControlItem

End Class
