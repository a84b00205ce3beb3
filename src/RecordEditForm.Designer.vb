<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm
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
        Me.components = New System.ComponentModel.Container
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl
        Me.StatusCombo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditor = New DevExpress.XtraEditors.LookUpEdit
        Me.ModeCombo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ModeItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Records = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.StatusCombo)
        Me.MainLayout.Controls.Add(Me.QuantitySpin)
        Me.MainLayout.Controls.Add(Me.OkButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.LookUpEditor)
        Me.MainLayout.Controls.Add(Me.ModeCombo)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(697, 212)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'StatusCombo
        '
        Me.StatusCombo.EditValue = "Percentuale"
        Me.StatusCombo.Location = New System.Drawing.Point(472, 60)
        Me.StatusCombo.Name = "comboTipo"
        Me.StatusCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusCombo.Properties.Items.AddRange(New Object() {"Percentuale", "Natura", "Imponibile", "Imposta"})
        Me.StatusCombo.Size = New System.Drawing.Size(213, 20)
        Me.StatusCombo.StyleController = Me.MainLayout
        Me.StatusCombo.TabIndex = 9
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Between
        ConditionValidationRule1.ErrorText = "Il valore inserito non è corretto"
        ConditionValidationRule1.Value1 = "Imponibile"
        ConditionValidationRule1.Value2 = "Percentuale"
        Me.ValidationProvider.SetValidationRule(Me.StatusCombo, ConditionValidationRule1)
        '
        'QuantitySpin
        '
        Me.QuantitySpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantitySpin.Location = New System.Drawing.Point(134, 60)
        Me.QuantitySpin.Name = "spinId"
        Me.QuantitySpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantitySpin.Size = New System.Drawing.Size(212, 20)
        Me.QuantitySpin.StyleController = Me.MainLayout
        Me.QuantitySpin.TabIndex = 8
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Between
        ConditionValidationRule2.ErrorText = "Il valore inserito non è corretto"
        ConditionValidationRule2.Value1 = CType(-100, Short)
        ConditionValidationRule2.Value2 = CType(100, Short)
        Me.ValidationProvider.SetValidationRule(Me.QuantitySpin, ConditionValidationRule2)
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(350, 162)
        Me.OkButton.Name = "btSeleziona"
        Me.OkButton.Size = New System.Drawing.Size(335, 38)
        Me.OkButton.StyleController = Me.MainLayout
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Seleziona Aliquota"
        '
        'CancelButton
        '
        Me.CancelButton.CausesValidation = False
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 162)
        Me.CancelButton.Name = "btReset"
        Me.CancelButton.Size = New System.Drawing.Size(334, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Annulla"
        '
        'LookUpEditor
        '
        Me.LookUpEditor.Location = New System.Drawing.Point(134, 36)
        Me.LookUpEditor.Name = "lookTipoIva"
        Me.LookUpEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditor.Size = New System.Drawing.Size(551, 20)
        Me.LookUpEditor.StyleController = Me.MainLayout
        Me.LookUpEditor.TabIndex = 5
        '
        'ModeCombo
        '
        Me.ModeCombo.EditValue = "Normale"
        Me.ModeCombo.Location = New System.Drawing.Point(134, 12)
        Me.ModeCombo.Name = "comboTipoPartita"
        Me.ModeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeCombo.Properties.Items.AddRange(New Object() {"Normale", "Rivalsa", "Agevolato"})
        Me.ModeCombo.Size = New System.Drawing.Size(551, 20)
        Me.ModeCombo.StyleController = Me.MainLayout
        Me.ModeCombo.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ModeItem, Me.LookUpItem, Me.CancelItem, Me.OkItem, Me.SpacerItem, Me.QuantityItem, Me.StatusItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(697, 212)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ModeItem
        '
        Me.ModeItem.Control = Me.ModeCombo
        Me.ModeItem.CustomizationFormText = "Tipo Partita"
        Me.ModeItem.Location = New System.Drawing.Point(0, 0)
        Me.ModeItem.Name = "LayoutControlItem1"
        Me.ModeItem.Size = New System.Drawing.Size(677, 24)
        Me.ModeItem.Text = "Tipo Partita"
        Me.ModeItem.TextSize = New System.Drawing.Size(119, 13)
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.LookUpEditor
        Me.LookUpItem.CustomizationFormText = "Tipo Iva"
        Me.LookUpItem.Location = New System.Drawing.Point(0, 24)
        Me.LookUpItem.Name = "LayoutControlItem2"
        Me.LookUpItem.Size = New System.Drawing.Size(677, 24)
        Me.LookUpItem.Text = "Tipo Iva"
        Me.LookUpItem.TextSize = New System.Drawing.Size(119, 13)
        Me.LookUpItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "lciTipo"
        Me.CancelItem.Location = New System.Drawing.Point(0, 150)
        Me.CancelItem.Name = "lciTipo"
        Me.CancelItem.Size = New System.Drawing.Size(338, 42)
        Me.CancelItem.Text = "lciTipo"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "lciSeleziona"
        Me.OkItem.Location = New System.Drawing.Point(338, 150)
        Me.OkItem.Name = "lciSeleziona"
        Me.OkItem.Size = New System.Drawing.Size(339, 42)
        Me.OkItem.Text = "lciSeleziona"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 72)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(677, 78)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantitySpin
        Me.QuantityItem.CustomizationFormText = "Cod Id"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 48)
        Me.QuantityItem.Name = "lciReset"
        Me.QuantityItem.Size = New System.Drawing.Size(338, 24)
        Me.QuantityItem.Text = "Cod Id"
        Me.QuantityItem.TextSize = New System.Drawing.Size(119, 13)
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StatusCombo
        Me.StatusItem.CustomizationFormText = "Tipo"
        Me.StatusItem.Location = New System.Drawing.Point(338, 48)
        Me.StatusItem.Name = "LayoutControlItem3"
        Me.StatusItem.Size = New System.Drawing.Size(339, 24)
        Me.StatusItem.Text = "Tipo"
        Me.StatusItem.TextSize = New System.Drawing.Size(119, 13)
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Records
        '
        Me.Records.Session = Me.Session
        '
        'testataEdit
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 212)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "testataEdit"
        Me.SetAutoMaximized(True)
        Me.Text = "testataEdit"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LookUpEditor As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ModeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Records As DevExpress.Xpo.XPCollection
    Friend WithEvents StatusCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents QuantitySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem

End Class
