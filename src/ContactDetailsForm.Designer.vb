<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactDetailsForm
    Inherits MainForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'Non sostituire questo codice
    'Esegui lo sviluppo di Windows Form per modificare i controlli del form.
    'Non modificare questo metodo tramite l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.MaskedNumberEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantityEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.RankEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PickerEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ImagePathEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PickerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RankItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImagePathItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.MaskedNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ActiveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaskedNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RankEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RankItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagePathItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaskedNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ActiveCheckEdit)
        Me.LayoutControl.Controls.Add(Me.MaskedNumberEdit)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.QuantityEdit)
        Me.LayoutControl.Controls.Add(Me.RankEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.FaxEdit)
        Me.LayoutControl.Controls.Add(Me.PickerEdit)
        Me.LayoutControl.Controls.Add(Me.CodeEdit)
        Me.LayoutControl.Controls.Add(Me.ImagePathEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(447, 535)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ActiveCheckEdit
        '
        Me.ActiveCheckEdit.Location = New System.Drawing.Point(12, 338)
        Me.ActiveCheckEdit.Name = "CheckPrinterOptmization"
        Me.ActiveCheckEdit.Properties.Caption = "Ottimizzazione adattiva dello stato della stampante"
        Me.ActiveCheckEdit.Size = New System.Drawing.Size(423, 19)
        Me.ActiveCheckEdit.StyleController = Me.LayoutControl
        Me.ActiveCheckEdit.TabIndex = 14
        '
        'MaskedNumberEdit
        '
        Me.MaskedNumberEdit.EditValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.MaskedNumberEdit.Location = New System.Drawing.Point(12, 274)
        Me.MaskedNumberEdit.Name = "SpinRigheScontrino"
        Me.MaskedNumberEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MaskedNumberEdit.Properties.IsFloatValue = False
        Me.MaskedNumberEdit.Properties.Mask.EditMask = "F0"
        Me.MaskedNumberEdit.Size = New System.Drawing.Size(423, 20)
        Me.MaskedNumberEdit.StyleController = Me.LayoutControl
        Me.MaskedNumberEdit.TabIndex = 13
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(216, 485)
        Me.OkButton.Name = "BtnSelectConnection"
        Me.OkButton.Size = New System.Drawing.Size(219, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 12
        Me.OkButton.Text = "Seleziona DataSource"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 485)
        Me.CancelButton.Name = "BtnSelector"
        Me.CancelButton.Size = New System.Drawing.Size(200, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 11
        Me.CancelButton.Text = "Annulla"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.QuantityEdit.Location = New System.Drawing.Point(12, 314)
        Me.QuantityEdit.Name = "SpinRigheFattura"
        Me.QuantityEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantityEdit.Size = New System.Drawing.Size(423, 20)
        Me.QuantityEdit.StyleController = Me.LayoutControl
        Me.QuantityEdit.TabIndex = 9
        '
        'RankEdit
        '
        Me.RankEdit.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.RankEdit.Location = New System.Drawing.Point(12, 234)
        Me.RankEdit.Name = "SpinRigheOrdine"
        Me.RankEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RankEdit.Size = New System.Drawing.Size(423, 20)
        Me.RankEdit.StyleController = Me.LayoutControl
        Me.RankEdit.TabIndex = 8
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(12, 150)
        Me.DescriptionEdit.Name = "TxtIntestazione"
        Me.DescriptionEdit.Size = New System.Drawing.Size(423, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 7
        '
        'FaxEdit
        '
        Me.FaxEdit.Location = New System.Drawing.Point(12, 68)
        Me.FaxEdit.Name = "TxtFax"
        Me.FaxEdit.Size = New System.Drawing.Size(423, 20)
        Me.FaxEdit.StyleController = Me.LayoutControl
        Me.FaxEdit.TabIndex = 5
        '
        'PickerEdit
        '
        Me.PickerEdit.Location = New System.Drawing.Point(12, 108)
        Me.PickerEdit.Name = "TxtCellulare"
        Me.PickerEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.images, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.PickerEdit.Size = New System.Drawing.Size(423, 22)
        Me.PickerEdit.StyleController = Me.LayoutControl
        Me.PickerEdit.TabIndex = 6
        '
        'CodeEdit
        '
        Me.CodeEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CodeEdit.Location = New System.Drawing.Point(12, 28)
        Me.CodeEdit.Name = "TxtTelefono"
        Me.CodeEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.CodeEdit.Size = New System.Drawing.Size(423, 20)
        Me.CodeEdit.StyleController = Me.LayoutControl
        Me.CodeEdit.TabIndex = 4
        '
        'ImagePathEdit
        '
        Me.ImagePathEdit.EditValue = ""
        Me.ImagePathEdit.Location = New System.Drawing.Point(12, 192)
        Me.ImagePathEdit.Name = "TxtImg"
        Me.ImagePathEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.images, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.ImagePathEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.ImagePathEdit.Size = New System.Drawing.Size(423, 22)
        Me.ImagePathEdit.StyleController = Me.LayoutControl
        Me.ImagePathEdit.TabIndex = 10
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CodeItem, Me.PickerItem, Me.DescriptionItem, Me.RankItem, Me.QuantityItem, Me.ImagePathItem, Me.CancelItem, Me.OkItem, Me.SpacerItem, Me.ActiveItem, Me.FaxItem, Me.MaskedNumberItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(447, 535)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "Telefono"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "Line"
        Me.CodeItem.Size = New System.Drawing.Size(427, 40)
        Me.CodeItem.Text = "Telefono"
        Me.CodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CodeItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'PickerItem
        '
        Me.PickerItem.Control = Me.PickerEdit
        Me.PickerItem.CustomizationFormText = "Cellulare"
        Me.PickerItem.Location = New System.Drawing.Point(0, 80)
        Me.PickerItem.Name = "itxtInfo"
        Me.PickerItem.Size = New System.Drawing.Size(427, 42)
        Me.PickerItem.Text = "Cellulare"
        Me.PickerItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PickerItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Intestazione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 122)
        Me.DescriptionItem.Name = "itxtCellulare"
        Me.DescriptionItem.Size = New System.Drawing.Size(427, 40)
        Me.DescriptionItem.Text = "Intestazione"
        Me.DescriptionItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.DescriptionItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'RankItem
        '
        Me.RankItem.Control = Me.RankEdit
        Me.RankItem.CustomizationFormText = "Margin"
        Me.RankItem.Location = New System.Drawing.Point(0, 206)
        Me.RankItem.Name = "imargin"
        Me.RankItem.Size = New System.Drawing.Size(427, 40)
        Me.RankItem.Text = "Margin"
        Me.RankItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.RankItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = "days"
        Me.QuantityItem.Location = New System.Drawing.Point(0, 286)
        Me.QuantityItem.Name = "idays"
        Me.QuantityItem.Size = New System.Drawing.Size(427, 40)
        Me.QuantityItem.Text = "days"
        Me.QuantityItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.QuantityItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'ImagePathItem
        '
        Me.ImagePathItem.Control = Me.ImagePathEdit
        Me.ImagePathItem.CustomizationFormText = "Immagine"
        Me.ImagePathItem.Location = New System.Drawing.Point(0, 162)
        Me.ImagePathItem.Name = "itxtTelefono"
        Me.ImagePathItem.Size = New System.Drawing.Size(427, 44)
        Me.ImagePathItem.Text = "Immagine"
        Me.ImagePathItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ImagePathItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ImagePathItem.TextSize = New System.Drawing.Size(237, 13)
        Me.ImagePathItem.TextToControlDistance = 5
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "ibtncancel"
        Me.CancelItem.Location = New System.Drawing.Point(0, 473)
        Me.CancelItem.Name = "ibtncancel"
        Me.CancelItem.Size = New System.Drawing.Size(204, 42)
        Me.CancelItem.Text = "ibtncancel"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "ibtnok"
        Me.OkItem.Location = New System.Drawing.Point(204, 473)
        Me.OkItem.Name = "ibtnok"
        Me.OkItem.Size = New System.Drawing.Size(223, 42)
        Me.OkItem.Text = "ibtnok"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "Modalità del sistema"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 349)
        Me.SpacerItem.Name = "Modalità del sistema"
        Me.SpacerItem.Size = New System.Drawing.Size(427, 124)
        Me.SpacerItem.Text = "Modalità del sistema"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'MaskedNumberItem
        '
        Me.MaskedNumberItem.Control = Me.MaskedNumberEdit
        Me.MaskedNumberItem.CustomizationFormText = "Righe Scontrino"
        Me.MaskedNumberItem.Location = New System.Drawing.Point(0, 246)
        Me.MaskedNumberItem.Name = "iRigheScontrino"
        Me.MaskedNumberItem.Size = New System.Drawing.Size(427, 40)
        Me.MaskedNumberItem.Text = "Righe Scontrino"
        Me.MaskedNumberItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.MaskedNumberItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'FaxItem
        '
        Me.FaxItem.Control = Me.FaxEdit
        Me.FaxItem.CustomizationFormText = "Fax"
        Me.FaxItem.Location = New System.Drawing.Point(0, 40)
        Me.FaxItem.Name = "itxtfax"
        Me.FaxItem.Size = New System.Drawing.Size(427, 40)
        Me.FaxItem.Text = "Fax"
        Me.FaxItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.FaxItem.TextSize = New System.Drawing.Size(200, 13)
        '
        'ActiveItem
        '
        Me.ActiveItem.Control = Me.ActiveCheckEdit
        Me.ActiveItem.CustomizationFormText = "iCheckPrinterOptmization"
        Me.ActiveItem.Location = New System.Drawing.Point(0, 326)
        Me.ActiveItem.Name = "iCheckPrinterOptmization"
        Me.ActiveItem.Size = New System.Drawing.Size(427, 23)
        Me.ActiveItem.Text = "iCheckPrinterOptmization"
        Me.ActiveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActiveItem.TextToControlDistance = 0
        Me.ActiveItem.TextVisible = False
        '
        'ContactDetailsForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 535)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ImpostazioniStampe"
        Me.SetAutoMaximized(True)
        Me.Text = "Stampe Sistema"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ActiveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaskedNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RankEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RankItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePathItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaskedNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickerEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FaxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PickerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RankEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RankItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImagePathItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImagePathEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MaskedNumberEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MaskedNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActiveCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
End Class
