Partial Class RentalOptionsForm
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantitySpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.AmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeComboBox = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TypeComboItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RateTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantitySpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.RateTextEdit)
        Me.LayoutControl.Controls.Add(Me.QuantitySpinEdit)
        Me.LayoutControl.Controls.Add(Me.AmountTextEdit)
        Me.LayoutControl.Controls.Add(Me.TypeComboBox)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1125, 226, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(479, 180)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(241, 130)
        Me.OkButton.Name = "btnOK"
        Me.OkButton.Size = New System.Drawing.Size(226, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 10
        Me.OkButton.Text = "OK"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 130)
        Me.CancelButton.Name = "btnAnnulla"
        Me.CancelButton.Size = New System.Drawing.Size(225, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 9
        Me.CancelButton.Text = "Annulla"
        '
        'RateTextEdit
        '
        Me.RateTextEdit.Location = New System.Drawing.Point(334, 36)
        Me.RateTextEdit.Name = "txtCoeff"
        Me.RateTextEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.RateTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RateTextEdit.Properties.EditFormat.FormatString = "n2"
        Me.RateTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RateTextEdit.Size = New System.Drawing.Size(133, 20)
        Me.RateTextEdit.StyleController = Me.LayoutControl
        Me.RateTextEdit.TabIndex = 8
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule1.ErrorText = "Specificare un valore"
        ConditionValidationRule1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValidationProvider.SetValidationRule(Me.RateTextEdit, ConditionValidationRule1)
        '
        'QuantitySpinEdit
        '
        Me.QuantitySpinEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.QuantitySpinEdit.Location = New System.Drawing.Point(334, 12)
        Me.QuantitySpinEdit.Name = "txtQty"
        Me.QuantitySpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, "", Nothing, Nothing, True)})
        Me.QuantitySpinEdit.Properties.IsFloatValue = False
        Me.QuantitySpinEdit.Properties.Mask.EditMask = "n0"
        Me.QuantitySpinEdit.Size = New System.Drawing.Size(133, 20)
        Me.QuantitySpinEdit.StyleController = Me.LayoutControl
        Me.QuantitySpinEdit.TabIndex = 7
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "Quantità non valida"
        ConditionValidationRule2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValidationProvider.SetValidationRule(Me.QuantitySpinEdit, ConditionValidationRule2)
        '
        'AmountTextEdit
        '
        Me.AmountTextEdit.Location = New System.Drawing.Point(105, 36)
        Me.AmountTextEdit.Name = "txtDesc"
        Me.AmountTextEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.AmountTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountTextEdit.Properties.EditFormat.FormatString = "n2"
        Me.AmountTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountTextEdit.Size = New System.Drawing.Size(132, 20)
        Me.AmountTextEdit.StyleController = Me.LayoutControl
        Me.AmountTextEdit.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = "Specificare un valore"
        ConditionValidationRule3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValidationProvider.SetValidationRule(Me.AmountTextEdit, ConditionValidationRule3)
        '
        'TypeComboBox
        '
        Me.TypeComboBox.EditValue = CType(0S, Short)
        Me.TypeComboBox.Location = New System.Drawing.Point(105, 12)
        Me.TypeComboBox.Name = "txtOpzione"
        Me.TypeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeComboBox.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Non incide sul totale", CType(0S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Incide sul totale", CType(1S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Incide su ogni ora", CType(2S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Incide su ogni giorno", CType(3S, Short), -1)})
        Me.TypeComboBox.Size = New System.Drawing.Size(132, 20)
        Me.TypeComboBox.StyleController = Me.LayoutControl
        Me.TypeComboBox.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Selezionare un valore"
        Me.ValidationProvider.SetValidationRule(Me.TypeComboBox, ConditionValidationRule4)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TypeComboItem, Me.AmountItem, Me.SpacerItem, Me.QuantityItem, Me.RateItem, Me.CancelButtonItem, Me.OkButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(479, 180)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'TypeComboItem
        '
        Me.TypeComboItem.Control = Me.TypeComboBox
        Me.TypeComboItem.CustomizationFormText = "Opzione"
        Me.TypeComboItem.Location = New System.Drawing.Point(0, 0)
        Me.TypeComboItem.Name = "liOpzione"
        Me.TypeComboItem.Size = New System.Drawing.Size(229, 24)
        Me.TypeComboItem.Text = "Opzione"
        Me.TypeComboItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountTextEdit
        Me.AmountItem.CustomizationFormText = "Prezzo di vendita"
        Me.AmountItem.Location = New System.Drawing.Point(0, 24)
        Me.AmountItem.Name = "liDesc"
        Me.AmountItem.Size = New System.Drawing.Size(229, 24)
        Me.AmountItem.Text = "Prezzo di vendita"
        Me.AmountItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 48)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(459, 70)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantitySpinEdit
        Me.QuantityItem.CustomizationFormText = "Quantità"
        Me.QuantityItem.Location = New System.Drawing.Point(229, 0)
        Me.QuantityItem.Name = "liPrice"
        Me.QuantityItem.Size = New System.Drawing.Size(230, 24)
        Me.QuantityItem.Text = "Quantità"
        Me.QuantityItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'RateItem
        '
        Me.RateItem.Control = Me.RateTextEdit
        Me.RateItem.CustomizationFormText = "Moltiplicatore"
        Me.RateItem.Location = New System.Drawing.Point(229, 24)
        Me.RateItem.Name = "liQty"
        Me.RateItem.Size = New System.Drawing.Size(230, 24)
        Me.RateItem.Text = "Moltiplicatore"
        Me.RateItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 118)
        Me.CancelButtonItem.Name = "LayoutControlItem1"
        Me.CancelButtonItem.Size = New System.Drawing.Size(229, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem1"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.OkButtonItem.Location = New System.Drawing.Point(229, 118)
        Me.OkButtonItem.Name = "LayoutControlItem2"
        Me.OkButtonItem.Size = New System.Drawing.Size(230, 42)
        Me.OkButtonItem.Text = "LayoutControlItem2"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'RentalOptionsForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 180)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ui"
        Me.Text = "Modifica"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RateTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantitySpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents TypeComboItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantitySpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RateTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents Session As DevExpress.Xpo.Session
End Class
