<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerPickerForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim conditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim conditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Clients = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CodeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ModeRadioGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClientLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SpinItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RadioItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Clients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ModeRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Clients
        '
        Me.Clients.CriteriaString = ""
        Me.Clients.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Clients.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'CodeSpinEdit
        '
        Me.CodeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CodeSpinEdit.Location = New System.Drawing.Point(100, 12)
        Me.CodeSpinEdit.Name = "CodeSpinEdit"
        Me.CodeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeSpinEdit.Size = New System.Drawing.Size(211, 20)
        Me.CodeSpinEdit.StyleController = Me.LayoutControl
        Me.CodeSpinEdit.TabIndex = 4
        conditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        conditionValidationRule1.ErrorText = "Valore deve essere maggiore di 0"
        conditionValidationRule1.Value1 = 1
        Me.ValidationProvider.SetValidationRule(Me.CodeSpinEdit, conditionValidationRule1)
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ModeRadioGroup)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CodeSpinEdit)
        Me.LayoutControl.Controls.Add(Me.ClientLookUp)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        '
        '
        '
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1083, 211, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(626, 226)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ModeRadioGroup
        '
        Me.ModeRadioGroup.EditValue = "Valuta il costo per pezzo"
        Me.ModeRadioGroup.Location = New System.Drawing.Point(100, 60)
        Me.ModeRadioGroup.MenuManager = Me.BarManager
        Me.ModeRadioGroup.Name = "ModeRadioGroup"
        Me.ModeRadioGroup.Properties.Columns = 3
        Me.ModeRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Valuta il costo per pezzo", "Valuta il costo per pezzo"), New DevExpress.XtraEditors.Controls.RadioGroupItem("dividi corrispondente", "dividi il costo"), New DevExpress.XtraEditors.Controls.RadioGroupItem("No conversione", "No conversione")})
        Me.ModeRadioGroup.Size = New System.Drawing.Size(514, 25)
        Me.ModeRadioGroup.StyleController = Me.LayoutControl
        Me.ModeRadioGroup.TabIndex = 9
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.StatusItem})
        Me.BarManager.MaxItemId = 1
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StatusItem
        '
        Me.StatusItem.Caption = "messaggio di stato"
        Me.StatusItem.Id = 0
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(626, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 226)
        Me.BottomDock.Size = New System.Drawing.Size(626, 25)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 226)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(626, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 226)
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 176)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(298, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "Annulla"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(314, 176)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(300, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "&Procedi"
        '
        'ClientLookUp
        '
        Me.ClientLookUp.Location = New System.Drawing.Point(100, 36)
        Me.ClientLookUp.Name = "ClientLookUp"
        Me.ClientLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idCliente", "Codice", 54, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Nome cliente", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cognomecliente", "cognomecliente", 46, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ClientLookUp.Properties.DataSource = Me.Clients
        Me.ClientLookUp.Properties.DisplayMember = "descrizione"
        Me.ClientLookUp.Properties.NullText = ""
        Me.ClientLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ClientLookUp.Properties.ValueMember = "ID"
        Me.ClientLookUp.Size = New System.Drawing.Size(514, 20)
        Me.ClientLookUp.StyleController = Me.LayoutControl
        Me.ClientLookUp.TabIndex = 5
        conditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        conditionValidationRule2.ErrorText = "Campo Obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.ClientLookUp, conditionValidationRule2)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SpinItem, Me.LookUpItem, Me.BottomSpaceItem, Me.OkButtonItem, Me.CancelButtonItem, Me.RightSpaceItem, Me.RadioItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(626, 226)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'SpinItem
        '
        Me.SpinItem.Control = Me.CodeSpinEdit
        Me.SpinItem.CustomizationFormText = "Q.tà :"
        Me.SpinItem.Location = New System.Drawing.Point(0, 0)
        Me.SpinItem.Name = "SpinItem"
        Me.SpinItem.Size = New System.Drawing.Size(303, 24)
        Me.SpinItem.Text = "Q.tà :"
        Me.SpinItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.ClientLookUp
        Me.LookUpItem.CustomizationFormText = "Codice"
        Me.LookUpItem.Location = New System.Drawing.Point(0, 24)
        Me.LookUpItem.Name = "LookUpItem"
        Me.LookUpItem.Size = New System.Drawing.Size(606, 24)
        Me.LookUpItem.Text = "Codice"
        Me.LookUpItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 77)
        Me.BottomSpaceItem.Name = "EmptySpaceItem1"
        Me.BottomSpaceItem.Size = New System.Drawing.Size(606, 87)
        Me.BottomSpaceItem.Text = "EmptySpaceItem1"
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "hh"
        Me.OkButtonItem.Location = New System.Drawing.Point(302, 164)
        Me.OkButtonItem.Name = "hh"
        Me.OkButtonItem.Size = New System.Drawing.Size(304, 42)
        Me.OkButtonItem.Text = "hh"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "uu"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 164)
        Me.CancelButtonItem.Name = "uu"
        Me.CancelButtonItem.Size = New System.Drawing.Size(302, 42)
        Me.CancelButtonItem.Text = "uu"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'RightSpaceItem
        '
        Me.RightSpaceItem.AllowHotTrack = False
        Me.RightSpaceItem.CustomizationFormText = "EmptySpaceItem2"
        Me.RightSpaceItem.Location = New System.Drawing.Point(303, 0)
        Me.RightSpaceItem.Name = "EmptySpaceItem2"
        Me.RightSpaceItem.Size = New System.Drawing.Size(303, 24)
        Me.RightSpaceItem.Text = "EmptySpaceItem2"
        Me.RightSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'RadioItem
        '
        Me.RadioItem.Control = Me.ModeRadioGroup
        Me.RadioItem.CustomizationFormText = "Modo di calcolo costo"
        Me.RadioItem.Location = New System.Drawing.Point(0, 48)
        Me.RadioItem.Name = "RadioItem"
        Me.RadioItem.Size = New System.Drawing.Size(606, 29)
        Me.RadioItem.Text = "Modo di calcolo costo"
        Me.RadioItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'avviso_cambio_Unita_di_misura
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 251)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Name = "avviso_cambio_Unita_di_misura"
        Me.Text = "Seleziona nuovo cliente"
        CType(Me.Clients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ModeRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SpinItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Clients As DevExpress.Xpo.XPCollection
    Friend WithEvents ClientLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RightSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ModeRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RadioItem As DevExpress.XtraLayout.LayoutControlItem
End Class
