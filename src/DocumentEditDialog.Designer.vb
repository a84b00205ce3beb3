<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class DocumentEditDialog
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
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
        Dim ts As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentEditDialog))
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.NewCustomerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CreditCardButton = New DevExpress.XtraEditors.CheckButton()
        Me.DebitCardButton = New DevExpress.XtraEditors.CheckButton()
        Me.CashButton = New DevExpress.XtraEditors.CheckButton()
        Me.StatusCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DocumentTypeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CustomerLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.CustomersView = New DevExpress.Xpo.XPView(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.CustomersGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HeaderLabel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.DocumentTypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerLookupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PaymentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CashItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DebitCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CreditCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NewCustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TransferButton = New DevExpress.XtraEditors.CheckButton()
        Me.TransferItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChequeButton = New DevExpress.XtraEditors.CheckButton()
        Me.ChequeItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentTypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentTypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DebitCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewCustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransferItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChequeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ChequeButton)
        Me.LayoutControl.Controls.Add(Me.TransferButton)
        Me.LayoutControl.Controls.Add(Me.NewCustomerButton)
        Me.LayoutControl.Controls.Add(Me.CreditCardButton)
        Me.LayoutControl.Controls.Add(Me.DebitCardButton)
        Me.LayoutControl.Controls.Add(Me.CashButton)
        Me.LayoutControl.Controls.Add(Me.StatusCombo)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.DocumentTypeCombo)
        Me.LayoutControl.Controls.Add(Me.CustomerLookup)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-541, 291, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(609, 306)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl"
        '
        'NewCustomerButton
        '
        Me.NewCustomerButton.Image = ImageResources.NewCustomerIcon
        Me.NewCustomerButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.NewCustomerButton.Location = New System.Drawing.Point(547, 77)
        Me.NewCustomerButton.Name = "NewCustomerButton"
        Me.NewCustomerButton.Size = New System.Drawing.Size(50, 22)
        Me.NewCustomerButton.StyleController = Me.LayoutControl
        ToolTipTitleItem1.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = CType(resources.GetObject("ToolTipTitleItem1.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "Salva Cliente"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Conferma le modifiche apportate al cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dopo il salvataggio è possibile ulteri" & _
    "ormente modificare il cliente dalla lista Elenco Clienti."
        ts.Items.Add(ToolTipTitleItem1)
        ts.Items.Add(ToolTipItem1)
        Me.NewCustomerButton.SuperTip = ts
        Me.NewCustomerButton.TabIndex = 12
        '
        'CreditCardButton
        '
        Me.CreditCardButton.GroupIndex = 1
        Me.CreditCardButton.Image = ImageResources.CreditCardIcon
        Me.CreditCardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.CreditCardButton.Location = New System.Drawing.Point(258, 134)
        Me.CreditCardButton.Name = "CreditCardButton"
        Me.CreditCardButton.Size = New System.Drawing.Size(118, 71)
        Me.CreditCardButton.StyleController = Me.LayoutControl
        Me.CreditCardButton.TabIndex = 11
        Me.CreditCardButton.TabStop = False
        Me.CreditCardButton.Text = "Altro"
        '
        'DebitCardButton
        '
        Me.DebitCardButton.GroupIndex = 1
        Me.DebitCardButton.Image = ImageResources.DebitCardIcon
        Me.DebitCardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.DebitCardButton.Location = New System.Drawing.Point(146, 134)
        Me.DebitCardButton.Name = "DebitCardButton"
        Me.DebitCardButton.Size = New System.Drawing.Size(108, 71)
        Me.DebitCardButton.StyleController = Me.LayoutControl
        Me.DebitCardButton.TabIndex = 10
        Me.DebitCardButton.TabStop = False
        Me.DebitCardButton.Text = "Assegno B"
        '
        'CashButton
        '
        Me.CashButton.GroupIndex = 1
        Me.CashButton.Image = ImageResources.CashIcon
        Me.CashButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.CashButton.Location = New System.Drawing.Point(24, 134)
        Me.CashButton.Name = "CashButton"
        Me.CashButton.Size = New System.Drawing.Size(118, 71)
        Me.CashButton.StyleController = Me.LayoutControl
        Me.CashButton.TabIndex = 9
        Me.CashButton.TabStop = False
        Me.CashButton.Text = "Carta Credito"
        '
        'StatusCombo
        '
        Me.StatusCombo.Location = New System.Drawing.Point(102, 29)
        Me.StatusCombo.Name = "StatusCombo"
        Me.StatusCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusCombo.Properties.Items.AddRange(New Object() {"FATTURA", "SCONTRINO", "DDT", ""})
        Me.StatusCombo.Size = New System.Drawing.Size(495, 20)
        Me.StatusCombo.StyleController = Me.LayoutControl
        Me.StatusCombo.TabIndex = 8
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 256)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(290, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "Cancel"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(306, 256)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(291, 38)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 6
        Me.ConfirmButton.Text = "OK"
        '
        'DocumentTypeCombo
        '
        Me.DocumentTypeCombo.Location = New System.Drawing.Point(102, 53)
        Me.DocumentTypeCombo.Name = "DocumentTypeCombo"
        Me.DocumentTypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DocumentTypeCombo.Properties.Items.AddRange(New Object() {"Nazionale", "Regionale", "Provinciale"})
        Me.DocumentTypeCombo.Size = New System.Drawing.Size(495, 20)
        Me.DocumentTypeCombo.StyleController = Me.LayoutControl
        Me.DocumentTypeCombo.TabIndex = 4
        '
        'CustomerLookup
        '
        Me.CustomerLookup.Location = New System.Drawing.Point(102, 77)
        Me.CustomerLookup.Name = "CustomerLookup"
        Me.CustomerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookup.Properties.DataSource = Me.CustomersView
        Me.CustomerLookup.Properties.DisplayMember = "descrizione"
        Me.CustomerLookup.Properties.NullText = ""
        Me.CustomerLookup.Properties.ValueMember = "gid"
        Me.CustomerLookup.Properties.View = Me.CustomersGridView
        Me.CustomerLookup.Size = New System.Drawing.Size(441, 20)
        Me.CustomerLookup.StyleController = Me.LayoutControl
        Me.CustomerLookup.TabIndex = 5
        '
        'CustomersView
        '
        Me.CustomersView.CriteriaString = "1 = 1"
        Me.CustomersView.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.CustomersView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("gid", DevExpress.Xpo.SortDirection.None, "gid", False, True), New DevExpress.Xpo.ViewProperty("idCliente", DevExpress.Xpo.SortDirection.None, "idCliente", False, True), New DevExpress.Xpo.ViewProperty("indirizzo", DevExpress.Xpo.SortDirection.None, "indirizzo", False, True), New DevExpress.Xpo.ViewProperty("descrizione2", DevExpress.Xpo.SortDirection.None, "descrizione2", False, True), New DevExpress.Xpo.ViewProperty("CF", DevExpress.Xpo.SortDirection.None, "CF", False, True), New DevExpress.Xpo.ViewProperty("PIVA", DevExpress.Xpo.SortDirection.None, "PIVA", False, True), New DevExpress.Xpo.ViewProperty("idTipoCliente", DevExpress.Xpo.SortDirection.None, "idTipoCliente", False, True), New DevExpress.Xpo.ViewProperty("descrizione", DevExpress.Xpo.SortDirection.None, "descrizione", False, True)})
        Me.CustomersView.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'CustomersGridView
        '
        Me.CustomersGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn})
        Me.CustomersGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.CustomersGridView.Name = "CustomersGridView"
        Me.CustomersGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CustomersGridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = "idCliente"
        Me.FirstColumn.Name = "FirstColumn"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        Me.FirstColumn.Width = 109
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = "descrizione"
        Me.SecondColumn.Name = "SecondColumn"
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 1
        Me.SecondColumn.Width = 761
        '
        'ThirdColumn
        '
        Me.ThirdColumn.FieldName = "PIVA"
        Me.ThirdColumn.Name = "ThirdColumn"
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 2
        Me.ThirdColumn.Width = 762
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HeaderLabel, Me.DocumentTypeItem, Me.CustomerLookupItem, Me.ConfirmButtonItem, Me.CancelButtonItem, Me.StatusItem, Me.EmptySpaceItem, Me.PaymentGroup, Me.NewCustomerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(609, 306)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AllowHotTrack = False
        Me.HeaderLabel.CustomizationFormText = "Generic SimpleLabelItem"
        Me.HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(589, 17)
        Me.HeaderLabel.Text = "Documento"
        Me.HeaderLabel.TextSize = New System.Drawing.Size(87, 13)
        '
        'DocumentTypeItem
        '
        Me.DocumentTypeItem.Control = Me.DocumentTypeCombo
        Me.DocumentTypeItem.CustomizationFormText = "Tipo Listino"
        Me.DocumentTypeItem.Location = New System.Drawing.Point(0, 41)
        Me.DocumentTypeItem.Name = "DocumentTypeItem"
        Me.DocumentTypeItem.Size = New System.Drawing.Size(589, 24)
        Me.DocumentTypeItem.Text = "Tipo Listino"
        Me.DocumentTypeItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'CustomerLookupItem
        '
        Me.CustomerLookupItem.Control = Me.CustomerLookup
        Me.CustomerLookupItem.CustomizationFormText = "Cliente"
        Me.CustomerLookupItem.Location = New System.Drawing.Point(0, 65)
        Me.CustomerLookupItem.Name = "CustomerLookupItem"
        Me.CustomerLookupItem.Size = New System.Drawing.Size(535, 26)
        Me.CustomerLookupItem.Text = "Cliente"
        Me.CustomerLookupItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'ConfirmButtonItem
        '
        Me.ConfirmButtonItem.Control = Me.ConfirmButton
        Me.ConfirmButtonItem.CustomizationFormText = "ConfirmButtonItem"
        Me.ConfirmButtonItem.Location = New System.Drawing.Point(294, 244)
        Me.ConfirmButtonItem.Name = "ConfirmButtonItem"
        Me.ConfirmButtonItem.Size = New System.Drawing.Size(295, 42)
        Me.ConfirmButtonItem.Text = "ConfirmButtonItem"
        Me.ConfirmButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmButtonItem.TextToControlDistance = 0
        Me.ConfirmButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "CancelButtonItem"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 244)
        Me.CancelButtonItem.Name = "CancelButtonItem"
        Me.CancelButtonItem.Size = New System.Drawing.Size(294, 42)
        Me.CancelButtonItem.Text = "CancelButtonItem"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StatusCombo
        Me.StatusItem.CustomizationFormText = "Num. Doc"
        Me.StatusItem.Location = New System.Drawing.Point(0, 17)
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.Size = New System.Drawing.Size(589, 24)
        Me.StatusItem.Text = "Num. Doc"
        Me.StatusItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem
        '
        Me.EmptySpaceItem.AllowHotTrack = False
        Me.EmptySpaceItem.CustomizationFormText = "EmptySpaceItem"
        Me.EmptySpaceItem.Location = New System.Drawing.Point(0, 209)
        Me.EmptySpaceItem.Name = "EmptySpaceItem"
        Me.EmptySpaceItem.Size = New System.Drawing.Size(589, 35)
        Me.EmptySpaceItem.Text = "EmptySpaceItem"
        Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PaymentGroup
        '
        Me.PaymentGroup.CustomizationFormText = "Tipo Pagamento"
        Me.PaymentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CashItem, Me.DebitCardItem, Me.CreditCardItem, Me.TransferItem, Me.ChequeItem})
        Me.PaymentGroup.Location = New System.Drawing.Point(0, 91)
        Me.PaymentGroup.Name = "PaymentGroup"
        Me.PaymentGroup.Size = New System.Drawing.Size(589, 118)
        Me.PaymentGroup.Text = "Tipo Pagamento"
        '
        'CashItem
        '
        Me.CashItem.Control = Me.CashButton
        Me.CashItem.CustomizationFormText = "CashItem"
        Me.CashItem.Location = New System.Drawing.Point(0, 0)
        Me.CashItem.Name = "CashItem"
        Me.CashItem.Size = New System.Drawing.Size(122, 75)
        Me.CashItem.Text = "CashItem"
        Me.CashItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CashItem.TextToControlDistance = 0
        Me.CashItem.TextVisible = False
        '
        'DebitCardItem
        '
        Me.DebitCardItem.Control = Me.DebitCardButton
        Me.DebitCardItem.CustomizationFormText = "DebitCardItem"
        Me.DebitCardItem.Location = New System.Drawing.Point(122, 0)
        Me.DebitCardItem.Name = "DebitCardItem"
        Me.DebitCardItem.Size = New System.Drawing.Size(112, 75)
        Me.DebitCardItem.Text = "DebitCardItem"
        Me.DebitCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DebitCardItem.TextToControlDistance = 0
        Me.DebitCardItem.TextVisible = False
        '
        'CreditCardItem
        '
        Me.CreditCardItem.Control = Me.CreditCardButton
        Me.CreditCardItem.CustomizationFormText = "CreditCardItem"
        Me.CreditCardItem.Location = New System.Drawing.Point(234, 0)
        Me.CreditCardItem.Name = "CreditCardItem"
        Me.CreditCardItem.Size = New System.Drawing.Size(122, 75)
        Me.CreditCardItem.Text = "CreditCardItem"
        Me.CreditCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CreditCardItem.TextToControlDistance = 0
        Me.CreditCardItem.TextVisible = False
        '
        'NewCustomerItem
        '
        Me.NewCustomerItem.Control = Me.NewCustomerButton
        Me.NewCustomerItem.CustomizationFormText = "TransferItem"
        Me.NewCustomerItem.Location = New System.Drawing.Point(535, 65)
        Me.NewCustomerItem.Name = "NewCustomerItem"
        Me.NewCustomerItem.Size = New System.Drawing.Size(54, 26)
        Me.NewCustomerItem.Text = "NewCustomerItem"
        Me.NewCustomerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NewCustomerItem.TextToControlDistance = 0
        Me.NewCustomerItem.TextVisible = False
        '
        'TransferButton
        '
        Me.TransferButton.GroupIndex = 1
        Me.TransferButton.Image = ImageResources.TransferIcon
        Me.TransferButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TransferButton.Location = New System.Drawing.Point(380, 134)
        Me.TransferButton.Name = "TransferButton"
        Me.TransferButton.Size = New System.Drawing.Size(113, 71)
        Me.TransferButton.StyleController = Me.LayoutControl
        Me.TransferButton.TabIndex = 12
        Me.TransferButton.TabStop = False
        Me.TransferButton.Text = "Bonifico"
        '
        'TransferItem
        '
        Me.TransferItem.Control = Me.TransferButton
        Me.TransferItem.CustomizationFormText = "TransferItem"
        Me.TransferItem.Location = New System.Drawing.Point(356, 0)
        Me.TransferItem.Name = "TransferItem"
        Me.TransferItem.Size = New System.Drawing.Size(117, 75)
        Me.TransferItem.Text = "TransferItem"
        Me.TransferItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TransferItem.TextToControlDistance = 0
        Me.TransferItem.TextVisible = False
        '
        'ChequeButton
        '
        Me.ChequeButton.GroupIndex = 1
        Me.ChequeButton.Image = ImageResources.ChequeIcon
        Me.ChequeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.ChequeButton.Location = New System.Drawing.Point(497, 134)
        Me.ChequeButton.Name = "ChequeButton"
        Me.ChequeButton.Size = New System.Drawing.Size(88, 71)
        Me.ChequeButton.StyleController = Me.LayoutControl
        Me.ChequeButton.TabIndex = 13
        Me.ChequeButton.TabStop = False
        Me.ChequeButton.Text = "Assegno P"
        '
        'ChequeItem
        '
        Me.ChequeItem.Control = Me.ChequeButton
        Me.ChequeItem.CustomizationFormText = "ChequeItem"
        Me.ChequeItem.Location = New System.Drawing.Point(473, 0)
        Me.ChequeItem.Name = "ChequeItem"
        Me.ChequeItem.Size = New System.Drawing.Size(92, 75)
        Me.ChequeItem.Text = "ChequeItem"
        Me.ChequeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ChequeItem.TextToControlDistance = 0
        Me.ChequeItem.TextVisible = False
        '
        'DocumentEditDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 306)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "DocumentEditDialog"
        Me.Text = " Nuovo Documento"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentTypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentTypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DebitCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewCustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransferItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChequeItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HeaderLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents DocumentTypeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DocumentTypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerLookupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ConfirmButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents CustomersView As DevExpress.Xpo.XPView
    Friend WithEvents StatusCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreditCardButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents DebitCardButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents CashButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PaymentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CashItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DebitCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreditCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents CustomersGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NewCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewCustomerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TransferButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents TransferItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ChequeButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ChequeItem As DevExpress.XtraLayout.LayoutControlItem
End Class
