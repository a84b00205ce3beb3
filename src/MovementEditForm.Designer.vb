<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MovementEditForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.AddCustomerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PaymentTypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerLookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentTypeLookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NotesEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddCustomerButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Customers = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeLookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddCustomerButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Customers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.AddCustomerButton)
        Me.LayoutControl.Controls.Add(Me.NotesEdit)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.DateEdit)
        Me.LayoutControl.Controls.Add(Me.PaymentTypeLookUp)
        Me.LayoutControl.Controls.Add(Me.CustomerLookUp)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelDialogButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-533, 480, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(527, 282)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'AddCustomerButton
        '
        Me.AddCustomerButton.AllowFocus = False
        Me.AddCustomerButton.Image = CType(ImageResources.aacu, System.Drawing.Image)
        Me.AddCustomerButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddCustomerButton.Location = New System.Drawing.Point(468, 12)
        Me.AddCustomerButton.Name = "vPaga"
        Me.AddCustomerButton.Size = New System.Drawing.Size(47, 22)
        Me.AddCustomerButton.StyleController = Me.LayoutControl
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358825836)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358825793)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AddCustomerButton.SuperTip = SuperToolTip1
        Me.AddCustomerButton.TabIndex = 11
        Me.AddCustomerButton.TabStop = False
        Me.AddCustomerButton.Text = "SimpleButton1"
        '
        'NotesEdit
        '
        Me.NotesEdit.Location = New System.Drawing.Point(12, 102)
        Me.NotesEdit.Name = "memoEdit"
        Me.NotesEdit.Size = New System.Drawing.Size(503, 126)
        Me.NotesEdit.StyleController = Me.LayoutControl
        Me.NotesEdit.TabIndex = 10
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(98, 62)
        Me.AmountEdit.Name = "importoDovuto"
        Me.AmountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "C2"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditFormat.FormatString = "f2"
        Me.AmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(163, 20)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 9
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule1.ErrorText = "Importo non corretto"
        ConditionValidationRule1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValidationProvider.SetValidationRule(Me.AmountEdit, ConditionValidationRule1)
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.EnterMoveNextControl = True
        Me.DateEdit.Location = New System.Drawing.Point(351, 62)
        Me.DateEdit.Name = "data"
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Size = New System.Drawing.Size(164, 20)
        Me.DateEdit.StyleController = Me.LayoutControl
        Me.DateEdit.TabIndex = 8
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Data non impostata"
        Me.ValidationProvider.SetValidationRule(Me.DateEdit, ConditionValidationRule2)
        '
        'PaymentTypeLookUp
        '
        Me.PaymentTypeLookUp.EnterMoveNextControl = True
        Me.PaymentTypeLookUp.Location = New System.Drawing.Point(98, 38)
        Me.PaymentTypeLookUp.Name = "tipo"
        Me.PaymentTypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentTypeLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Value", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Gid", "Gid", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.PaymentTypeLookUp.Properties.DataSource = Me.PaymentTypes
        Me.PaymentTypeLookUp.Properties.DisplayMember = "descrizione"
        Me.PaymentTypeLookUp.Properties.ValueMember = "gid"
        Me.PaymentTypeLookUp.Size = New System.Drawing.Size(417, 20)
        Me.PaymentTypeLookUp.StyleController = Me.LayoutControl
        Me.PaymentTypeLookUp.TabIndex = 7
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Tipo pagamento non impostato"
        Me.ValidationProvider.SetValidationRule(Me.PaymentTypeLookUp, ConditionValidationRule3)
        '
        'CustomerLookUp
        '
        Me.CustomerLookUp.EnterMoveNextControl = True
        Me.CustomerLookUp.Location = New System.Drawing.Point(98, 12)
        Me.CustomerLookUp.Name = "clienteSelector"
        Me.CustomerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idCliente", "Codice", 15, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.[Far]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", 54, "Cognome e Nome")})
        Me.CustomerLookUp.Properties.DataSource = Me.Customers
        Me.CustomerLookUp.Properties.DisplayMember = "descrizione"
        Me.CustomerLookUp.Properties.ValueMember = "gid"
        Me.CustomerLookUp.Size = New System.Drawing.Size(366, 20)
        Me.CustomerLookUp.StyleController = Me.LayoutControl
        Me.CustomerLookUp.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Cliente non impostato"
        Me.ValidationProvider.SetValidationRule(Me.CustomerLookUp, ConditionValidationRule4)
        '
        'OkButton
        '
        Me.OkButton.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(265, 232)
        Me.OkButton.Name = "btnSave"
        Me.OkButton.Size = New System.Drawing.Size(250, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 5
        Me.OkButton.Text = "&Avanti"
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CancelDialogButton.Location = New System.Drawing.Point(12, 232)
        Me.CancelDialogButton.Name = "btnCancel"
        Me.CancelDialogButton.Size = New System.Drawing.Size(249, 38)
        Me.CancelDialogButton.StyleController = Me.LayoutControl
        Me.CancelDialogButton.TabIndex = 4
        Me.CancelDialogButton.Text = "Annu&lla"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CancelButtonItem, Me.OkButtonItem, Me.CustomerLookUpItem, Me.PaymentTypeLookUpItem, Me.DateEditItem, Me.NotesEditItem, Me.AmountEditItem, Me.AddCustomerButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(527, 282)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelDialogButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 220)
        Me.CancelButtonItem.Name = "LayoutControlItem1"
        Me.CancelButtonItem.Size = New System.Drawing.Size(253, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem1"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.OkButtonItem.Location = New System.Drawing.Point(253, 220)
        Me.OkButtonItem.Name = "LayoutControlItem2"
        Me.OkButtonItem.Size = New System.Drawing.Size(254, 42)
        Me.OkButtonItem.Text = "LayoutControlItem2"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'CustomerLookUpItem
        '
        Me.CustomerLookUpItem.Control = Me.CustomerLookUp
        Me.CustomerLookUpItem.CustomizationFormText = "Cliente pagante"
        Me.CustomerLookUpItem.Location = New System.Drawing.Point(0, 0)
        Me.CustomerLookUpItem.Name = "LayoutControlItem3"
        Me.CustomerLookUpItem.Size = New System.Drawing.Size(456, 26)
        Me.CustomerLookUpItem.Text = "Cliente pagante"
        Me.CustomerLookUpItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'PaymentTypeLookUpItem
        '
        Me.PaymentTypeLookUpItem.Control = Me.PaymentTypeLookUp
        Me.PaymentTypeLookUpItem.CustomizationFormText = "Tipo"
        Me.PaymentTypeLookUpItem.Location = New System.Drawing.Point(0, 26)
        Me.PaymentTypeLookUpItem.Name = "LayoutControlItem5"
        Me.PaymentTypeLookUpItem.Size = New System.Drawing.Size(507, 24)
        Me.PaymentTypeLookUpItem.Text = "Tipo"
        Me.PaymentTypeLookUpItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'DateEditItem
        '
        Me.DateEditItem.Control = Me.DateEdit
        Me.DateEditItem.CustomizationFormText = "Data"
        Me.DateEditItem.Location = New System.Drawing.Point(253, 50)
        Me.DateEditItem.Name = "LayoutControlItem4"
        Me.DateEditItem.Size = New System.Drawing.Size(254, 24)
        Me.DateEditItem.Text = "Data"
        Me.DateEditItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'NotesEditItem
        '
        Me.NotesEditItem.Control = Me.NotesEdit
        Me.NotesEditItem.CustomizationFormText = "Note"
        Me.NotesEditItem.Location = New System.Drawing.Point(0, 74)
        Me.NotesEditItem.Name = "LayoutControlItem6"
        Me.NotesEditItem.Size = New System.Drawing.Size(507, 146)
        Me.NotesEditItem.Text = "Note"
        Me.NotesEditItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NotesEditItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'AmountEditItem
        '
        Me.AmountEditItem.Control = Me.AmountEdit
        Me.AmountEditItem.CustomizationFormText = "Importo"
        Me.AmountEditItem.Location = New System.Drawing.Point(0, 50)
        Me.AmountEditItem.Name = "LayoutControlItem7"
        Me.AmountEditItem.Size = New System.Drawing.Size(253, 24)
        Me.AmountEditItem.Text = "Importo"
        Me.AmountEditItem.TextSize = New System.Drawing.Size(83, 13)
        '
        'AddCustomerButtonItem
        '
        Me.AddCustomerButtonItem.Control = Me.AddCustomerButton
        Me.AddCustomerButtonItem.CustomizationFormText = "vPagaBTN"
        Me.AddCustomerButtonItem.Location = New System.Drawing.Point(456, 0)
        Me.AddCustomerButtonItem.Name = "vPagaBTN"
        Me.AddCustomerButtonItem.Size = New System.Drawing.Size(51, 26)
        Me.AddCustomerButtonItem.Text = "vPagaBTN"
        Me.AddCustomerButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddCustomerButtonItem.TextToControlDistance = 0
        Me.AddCustomerButtonItem.TextVisible = False
        '
        'PaymentTypes
        '
        Me.PaymentTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoPagamento)
        Me.PaymentTypes.Session = Me.Session
        '
        'Customers
        '
        Me.Customers.CriteriaString = ResourceStringResolver.GetString(358825546)
        Me.Customers.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Customers.Session = Me.Session
        '
        'MovementEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 282)
        Me.Controls.Add(Me.LayoutControl)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "newPAGAMENTO"
        Me.SetAutoMaximized(True)
        Me.Text = "Acconto versamento"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeLookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddCustomerButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Customers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Customers As DevExpress.Xpo.XPCollection
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PaymentTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaymentTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents PaymentTypeLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NotesEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents AddCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddCustomerButtonItem As DevExpress.XtraLayout.LayoutControlItem


End Class
