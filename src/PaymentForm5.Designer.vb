<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentForm5
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.dataLayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.NotesEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DiscountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentsGrid = New DevExpress.XtraGrid.GridControl()
        Me.PaymentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypeRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PaymentTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DueDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaidDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SchemeEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PaymentSchemes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SelectCustomerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomerEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Customers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SelectCustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DueDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DiscountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SchemeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SaveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NotesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.dataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dataLayoutControl1.SuspendLayout()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentSchemes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Customers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectCustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dataLayoutControl1
        '
        Me.dataLayoutControl1.Controls.Add(Me.NotesEdit)
        Me.dataLayoutControl1.Controls.Add(Me.SaveButton)
        Me.dataLayoutControl1.Controls.Add(Me.CancelButton)
        Me.dataLayoutControl1.Controls.Add(Me.DiscountEdit)
        Me.dataLayoutControl1.Controls.Add(Me.PaymentsGrid)
        Me.dataLayoutControl1.Controls.Add(Me.SchemeEdit)
        Me.dataLayoutControl1.Controls.Add(Me.AmountEdit)
        Me.dataLayoutControl1.Controls.Add(Me.DueDateEdit)
        Me.dataLayoutControl1.Controls.Add(Me.NoteEdit)
        Me.dataLayoutControl1.Controls.Add(Me.SelectCustomerButton)
        Me.dataLayoutControl1.Controls.Add(Me.CustomerEdit)
        Me.dataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.dataLayoutControl1.Name = "dataLayoutControl1"
        Me.dataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1196, 260, 250, 350)
        Me.dataLayoutControl1.Root = Me.RootGroup
        Me.dataLayoutControl1.Size = New System.Drawing.Size(755, 471)
        Me.dataLayoutControl1.TabIndex = 0
        Me.dataLayoutControl1.Text = "dataLayoutControl1"
        '
        'NotesEdit
        '
        Me.NotesEdit.Location = New System.Drawing.Point(12, 126)
        Me.NotesEdit.Name = "memoEdit1"
        Me.NotesEdit.Size = New System.Drawing.Size(731, 60)
        Me.NotesEdit.StyleController = Me.dataLayoutControl1
        Me.NotesEdit.TabIndex = 61
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.OkIcon
        Me.SaveButton.Location = New System.Drawing.Point(379, 421)
        Me.SaveButton.Name = "btnIva"
        Me.SaveButton.Size = New System.Drawing.Size(364, 38)
        Me.SaveButton.StyleController = Me.dataLayoutControl1
        Me.SaveButton.TabIndex = 60
        Me.SaveButton.Text = "Salva pagamenti"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 421)
        Me.CancelButton.Name = "btnSalva"
        Me.CancelButton.Size = New System.Drawing.Size(363, 38)
        Me.CancelButton.StyleController = Me.dataLayoutControl1
        Me.CancelButton.TabIndex = 59
        Me.CancelButton.Text = "Annulla"
        '
        'DiscountEdit
        '
        Me.DiscountEdit.Location = New System.Drawing.Point(428, 62)
        Me.DiscountEdit.Name = "SpinEdit1"
        Me.DiscountEdit.Properties.DisplayFormat.FormatString = "c"
        Me.DiscountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DiscountEdit.Properties.EditFormat.FormatString = "n2"
        Me.DiscountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DiscountEdit.Size = New System.Drawing.Size(315, 20)
        Me.DiscountEdit.StyleController = Me.dataLayoutControl1
        Me.DiscountEdit.TabIndex = 19
        '
        'PaymentsGrid
        '
        Me.PaymentsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.PaymentsGrid.Location = New System.Drawing.Point(12, 206)
        Me.PaymentsGrid.MainView = Me.PaymentsView
        Me.PaymentsGrid.Name = "gridControl2"
        Me.PaymentsGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TypeRepository, Me.StatusRepository})
        Me.PaymentsGrid.Size = New System.Drawing.Size(731, 211)
        Me.PaymentsGrid.TabIndex = 58
        Me.PaymentsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PaymentsView})
        '
        'PaymentsView
        '
        Me.PaymentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TypeColumn, Me.AmountColumn, Me.DueDateColumn, Me.PaidDateColumn, Me.StatusColumn, Me.NoteColumn, Me.ReferenceColumn})
        Me.PaymentsView.GridControl = Me.PaymentsGrid
        Me.PaymentsView.Name = "gridView2"
        Me.PaymentsView.OptionsView.ShowGroupPanel = False
        '
        'TypeColumn
        '
        Me.TypeColumn.Caption = "Tipo Pagamento"
        Me.TypeColumn.ColumnEdit = Me.TypeRepository
        Me.TypeColumn.FieldName = "idTipoPagamento!"
        Me.TypeColumn.Name = "GridColumn_idTipoPagamento"
        Me.TypeColumn.Visible = True
        Me.TypeColumn.VisibleIndex = 0
        Me.TypeColumn.Width = 87
        '
        'TypeRepository
        '
        Me.TypeRepository.AutoHeight = False
        Me.TypeRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeRepository.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sigla", "sigla", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.TypeRepository.DataSource = Me.PaymentTypes
        Me.TypeRepository.DisplayMember = "descrizione"
        Me.TypeRepository.Name = "RepositoryItemButtonEdit2"
        Me.TypeRepository.ValueMember = "gid"
        '
        'PaymentTypes
        '
        Me.PaymentTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoPagamento)
        Me.PaymentTypes.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = "nScadenza"
        Me.AmountColumn.DisplayFormat.FormatString = "c"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "nScadenza"
        Me.AmountColumn.Name = "GridColumn_nScadenza"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 1
        Me.AmountColumn.Width = 88
        '
        'DueDateColumn
        '
        Me.DueDateColumn.Caption = "Data scadenza"
        Me.DueDateColumn.DisplayFormat.FormatString = "d"
        Me.DueDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DueDateColumn.FieldName = "dataScadenza"
        Me.DueDateColumn.Name = "GridColumn_dataScadenza"
        Me.DueDateColumn.Visible = True
        Me.DueDateColumn.VisibleIndex = 2
        Me.DueDateColumn.Width = 102
        '
        'PaidDateColumn
        '
        Me.PaidDateColumn.Caption = "Importo dovuto"
        Me.PaidDateColumn.DisplayFormat.FormatString = "c"
        Me.PaidDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PaidDateColumn.FieldName = "importoDovuto"
        Me.PaidDateColumn.Name = "GridColumn_importoDovuto"
        Me.PaidDateColumn.Visible = True
        Me.PaidDateColumn.VisibleIndex = 4
        Me.PaidDateColumn.Width = 107
        '
        'StatusColumn
        '
        Me.StatusColumn.Caption = "Incassata in data"
        Me.StatusColumn.ColumnEdit = Me.StatusRepository
        Me.StatusColumn.FieldName = "dataPagamento"
        Me.StatusColumn.Name = "GridColumn_dataPagamento"
        Me.StatusColumn.Width = 157
        '
        'StatusRepository
        '
        Me.StatusRepository.AutoHeight = False
        Me.StatusRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusRepository.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sigla", "sigla", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.StatusRepository.DisplayMember = "sigla"
        Me.StatusRepository.Name = "RepositoryItemButtonEdit1"
        Me.StatusRepository.ValueMember = "gid"
        '
        'NoteColumn
        '
        Me.NoteColumn.Caption = "importoRicevuto"
        Me.NoteColumn.FieldName = "importoRicevuto"
        Me.NoteColumn.Name = "GridColumn_importoRicevuto"
        Me.NoteColumn.Width = 167
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.Caption = "Pagata"
        Me.ReferenceColumn.FieldName = "pagata"
        Me.ReferenceColumn.Name = "GridColumn_pagata"
        Me.ReferenceColumn.Visible = True
        Me.ReferenceColumn.VisibleIndex = 3
        '
        'SchemeEdit
        '
        Me.SchemeEdit.EnterMoveNextControl = True
        Me.SchemeEdit.Location = New System.Drawing.Point(110, 86)
        Me.SchemeEdit.Name = "xpLookUpEdit2"
        Me.SchemeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SchemeEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sigla", "sigla", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", ResourceStringResolver.GetString(358838391), 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358838369), ResourceStringResolver.GetString(358838357), 42, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.SchemeEdit.Properties.DataSource = Me.PaymentSchemes
        Me.SchemeEdit.Properties.DisplayMember = "sigla"
        Me.SchemeEdit.Properties.ValueMember = "gid"
        Me.SchemeEdit.Size = New System.Drawing.Size(633, 20)
        Me.SchemeEdit.StyleController = Me.dataLayoutControl1
        Me.SchemeEdit.TabIndex = 8
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Campo obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.SchemeEdit, ConditionValidationRule1)
        '
        'PaymentSchemes
        '
        Me.PaymentSchemes.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.PaymentSchemes.Session = Me.Session
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.Location = New System.Drawing.Point(110, 62)
        Me.AmountEdit.Name = "spinEdit2"
        Me.AmountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "c"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditFormat.FormatString = "n2"
        Me.AmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(216, 20)
        Me.AmountEdit.StyleController = Me.dataLayoutControl1
        Me.AmountEdit.TabIndex = 15
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "Campo obbligatorio"
        ConditionValidationRule2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValidationProvider.SetValidationRule(Me.AmountEdit, ConditionValidationRule2)
        '
        'DueDateEdit
        '
        Me.DueDateEdit.EditValue = Nothing
        Me.DueDateEdit.Location = New System.Drawing.Point(428, 38)
        Me.DueDateEdit.Name = "dateEdit1"
        Me.DueDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DueDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DueDateEdit.Size = New System.Drawing.Size(315, 20)
        Me.DueDateEdit.StyleController = Me.dataLayoutControl1
        Me.DueDateEdit.TabIndex = 14
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Campo obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.DueDateEdit, ConditionValidationRule3)
        '
        'NoteEdit
        '
        Me.NoteEdit.Location = New System.Drawing.Point(110, 38)
        Me.NoteEdit.Name = "textEdit2"
        Me.NoteEdit.Size = New System.Drawing.Size(216, 20)
        Me.NoteEdit.StyleController = Me.dataLayoutControl1
        Me.NoteEdit.TabIndex = 13
        '
        'SelectCustomerButton
        '
        Me.SelectCustomerButton.AllowFocus = False
        Me.SelectCustomerButton.Image = ImageResources.SearchIcon
        Me.SelectCustomerButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SelectCustomerButton.Location = New System.Drawing.Point(697, 12)
        Me.SelectCustomerButton.Name = "simpleButtonAnnulla"
        Me.SelectCustomerButton.Size = New System.Drawing.Size(46, 22)
        Me.SelectCustomerButton.StyleController = Me.dataLayoutControl1
        ToolTipTitleItem1.Text = "Cancella codice fiscale"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Togli i dati per riempirli successivamente"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SelectCustomerButton.SuperTip = SuperToolTip1
        Me.SelectCustomerButton.TabIndex = 12
        Me.SelectCustomerButton.TabStop = False
        Me.SelectCustomerButton.Text = "simpleButton1"
        '
        'CustomerEdit
        '
        Me.CustomerEdit.EnterMoveNextControl = True
        Me.CustomerEdit.Location = New System.Drawing.Point(110, 12)
        Me.CustomerEdit.Name = "lookUpEditArticolo"
        Me.CustomerEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618925), "misura", 15, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Categoria", 54, ResourceStringResolver.GetString(358825519))})
        Me.CustomerEdit.Properties.DataSource = Me.Customers
        Me.CustomerEdit.Properties.DisplayMember = "Categoria"
        Me.CustomerEdit.Properties.ValueMember = "gid"
        Me.CustomerEdit.Size = New System.Drawing.Size(583, 20)
        Me.CustomerEdit.StyleController = Me.dataLayoutControl1
        Me.CustomerEdit.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Campo obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.CustomerEdit, ConditionValidationRule4)
        '
        'Customers
        '
        Me.Customers.CriteriaString = ResourceStringResolver.GetString(358825546)
        Me.Customers.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Customers.Session = Me.Session
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Layout"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CustomerItem, Me.SelectCustomerItem, Me.NoteItem, Me.DueDateItem, Me.AmountItem, Me.GridItem, Me.DiscountItem, Me.SchemeItem, Me.SaveItem, Me.CancelItem, Me.NotesItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Layout"
        Me.RootGroup.Size = New System.Drawing.Size(755, 471)
        Me.RootGroup.Text = "Layout"
        Me.RootGroup.TextVisible = False
        '
        'CustomerItem
        '
        Me.CustomerItem.Control = Me.CustomerEdit
        Me.CustomerItem.CustomizationFormText = "Cliente"
        Me.CustomerItem.Location = New System.Drawing.Point(0, 0)
        Me.CustomerItem.Name = "LayoutControlItem8"
        Me.CustomerItem.Size = New System.Drawing.Size(685, 26)
        Me.CustomerItem.Text = "Cliente"
        Me.CustomerItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'SelectCustomerItem
        '
        Me.SelectCustomerItem.Control = Me.SelectCustomerButton
        Me.SelectCustomerItem.CustomizationFormText = "LayoutControlItem2"
        Me.SelectCustomerItem.Location = New System.Drawing.Point(685, 0)
        Me.SelectCustomerItem.Name = "LayoutControlItem2"
        Me.SelectCustomerItem.Size = New System.Drawing.Size(50, 26)
        Me.SelectCustomerItem.Text = "LayoutControlItem2"
        Me.SelectCustomerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SelectCustomerItem.TextToControlDistance = 0
        Me.SelectCustomerItem.TextVisible = False
        '
        'NoteItem
        '
        Me.NoteItem.Control = Me.NoteEdit
        Me.NoteItem.CustomizationFormText = "Ordine n°"
        Me.NoteItem.Location = New System.Drawing.Point(0, 26)
        Me.NoteItem.Name = "LayoutControlItem4"
        Me.NoteItem.Size = New System.Drawing.Size(318, 24)
        Me.NoteItem.Text = "Ordine n°"
        Me.NoteItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'DueDateItem
        '
        Me.DueDateItem.Control = Me.DueDateEdit
        Me.DueDateItem.CustomizationFormText = "Data inserimento ordine"
        Me.DueDateItem.Location = New System.Drawing.Point(318, 26)
        Me.DueDateItem.Name = "LayoutControlItem5"
        Me.DueDateItem.Size = New System.Drawing.Size(417, 24)
        Me.DueDateItem.Text = "Data inserimento ordine"
        Me.DueDateItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = "Acconto"
        Me.AmountItem.Location = New System.Drawing.Point(0, 50)
        Me.AmountItem.Name = "LayoutControlItem6"
        Me.AmountItem.Size = New System.Drawing.Size(318, 24)
        Me.AmountItem.Text = "Acconto"
        Me.AmountItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'GridItem
        '
        Me.GridItem.Control = Me.PaymentsGrid
        Me.GridItem.CustomizationFormText = "Pagamenti pianificati a scadenziario"
        Me.GridItem.Location = New System.Drawing.Point(0, 178)
        Me.GridItem.Name = "layoutControlItem9"
        Me.GridItem.Size = New System.Drawing.Size(735, 231)
        Me.GridItem.Text = "Pagamenti pianificati a scadenziario"
        Me.GridItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.GridItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'DiscountItem
        '
        Me.DiscountItem.Control = Me.DiscountEdit
        Me.DiscountItem.CustomizationFormText = "Importo"
        Me.DiscountItem.Location = New System.Drawing.Point(318, 50)
        Me.DiscountItem.Name = "LayoutControlItem9"
        Me.DiscountItem.Size = New System.Drawing.Size(417, 24)
        Me.DiscountItem.Text = "Importo"
        Me.DiscountItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'SchemeItem
        '
        Me.SchemeItem.Control = Me.SchemeEdit
        Me.SchemeItem.CustomizationFormText = "Tipo Cliente"
        Me.SchemeItem.Location = New System.Drawing.Point(0, 74)
        Me.SchemeItem.Name = "LayoutControlItem256"
        Me.SchemeItem.Size = New System.Drawing.Size(735, 24)
        Me.SchemeItem.Text = "Tipo Cliente"
        Me.SchemeItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'SaveItem
        '
        Me.SaveItem.Control = Me.SaveButton
        Me.SaveItem.CustomizationFormText = "layoutControlItem1"
        Me.SaveItem.Location = New System.Drawing.Point(367, 409)
        Me.SaveItem.Name = "layoutControlItem1"
        Me.SaveItem.Size = New System.Drawing.Size(368, 42)
        Me.SaveItem.Text = "layoutControlItem1"
        Me.SaveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SaveItem.TextToControlDistance = 0
        Me.SaveItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelItem.Location = New System.Drawing.Point(0, 409)
        Me.CancelItem.Name = "LayoutControlItem1"
        Me.CancelItem.Size = New System.Drawing.Size(367, 42)
        Me.CancelItem.Text = "LayoutControlItem1"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'NotesItem
        '
        Me.NotesItem.Control = Me.NotesEdit
        Me.NotesItem.CustomizationFormText = "Note"
        Me.NotesItem.Location = New System.Drawing.Point(0, 98)
        Me.NotesItem.Name = "LayoutControlItem3"
        Me.NotesItem.Size = New System.Drawing.Size(735, 80)
        Me.NotesItem.Text = "Note"
        Me.NotesItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NotesItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'PaymentForm5
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 471)
        Me.Controls.Add(Me.dataLayoutControl1)
        Me.KeyPreview = True
        Me.Name = "PaymentForm5"
        Me.Text = "Inserimento scadenza"
        CType(Me.dataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dataLayoutControl1.ResumeLayout(False)
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentSchemes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Customers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectCustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dataLayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents CustomerEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CustomerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SelectCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectCustomerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentSchemes As DevExpress.Xpo.XPCollection
    Friend WithEvents Customers As DevExpress.Xpo.XPCollection
    Friend WithEvents DueDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DueDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SchemeEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SchemeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PaymentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TypeRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DueDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaidDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DiscountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents NotesItem As DevExpress.XtraLayout.LayoutControlItem
End Class
