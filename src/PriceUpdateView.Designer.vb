<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceUpdateView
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton
        Me.AcquisitionVatCheck = New DevExpress.XtraEditors.CheckEdit
        Me.SellingVatCheck = New DevExpress.XtraEditors.CheckEdit
        Me.Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl
        Me.PrimaryLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.ModeRadioGroup = New DevExpress.XtraEditors.RadioGroup
        Me.FilePathEdit = New DevExpress.XtraEditors.ButtonEdit
        Me.SellingPriceLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.AcquisitionPriceLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.FilePathItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ModeItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.MiddleGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.SellingPriceItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.AcquisitionPriceItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SellingVatItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.AcquisitionVatItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.PrimaryLookupItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.RunButtonItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.AcquisitionVatCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SellingVatCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SellingPriceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcquisitionPriceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SellingPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcquisitionPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SellingVatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcquisitionVatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryLookupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RunButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.RunButton)
        Me.LayoutControl.Controls.Add(Me.AcquisitionVatCheck)
        Me.LayoutControl.Controls.Add(Me.SellingVatCheck)
        Me.LayoutControl.Controls.Add(Me.Spreadsheet)
        Me.LayoutControl.Controls.Add(Me.PrimaryLookup)
        Me.LayoutControl.Controls.Add(Me.ModeRadioGroup)
        Me.LayoutControl.Controls.Add(Me.FilePathEdit)
        Me.LayoutControl.Controls.Add(Me.SellingPriceLookup)
        Me.LayoutControl.Controls.Add(Me.AcquisitionPriceLookup)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(927, 396)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'RunButton
        '
        Me.RunButton.Image = ImageResources.OkIcon
        Me.RunButton.Location = New System.Drawing.Point(12, 346)
        Me.RunButton.Name = ResourceStringResolver.GetString(358810253)
        Me.RunButton.Size = New System.Drawing.Size(903, 38)
        Me.RunButton.StyleController = Me.LayoutControl
        Me.RunButton.TabIndex = 13
        Me.RunButton.Text = ResourceStringResolver.GetString(358747047)
        '
        'AcquisitionVatCheck
        '
        Me.AcquisitionVatCheck.Location = New System.Drawing.Point(521, 175)
        Me.AcquisitionVatCheck.Name = ResourceStringResolver.GetString(358897424)
        Me.AcquisitionVatCheck.Properties.Caption = ResourceStringResolver.GetString(358989488)
        Me.AcquisitionVatCheck.Size = New System.Drawing.Size(382, 19)
        Me.AcquisitionVatCheck.StyleController = Me.LayoutControl
        Me.AcquisitionVatCheck.TabIndex = 12
        '
        'SellingVatCheck
        '
        Me.SellingVatCheck.Location = New System.Drawing.Point(114, 175)
        Me.SellingVatCheck.Name = ResourceStringResolver.GetString(358897612)
        Me.SellingVatCheck.Properties.Caption = ResourceStringResolver.GetString(358989488)
        Me.SellingVatCheck.Size = New System.Drawing.Size(313, 19)
        Me.SellingVatCheck.StyleController = Me.LayoutControl
        Me.SellingVatCheck.TabIndex = 11
        '
        'Spreadsheet
        '
        Me.Spreadsheet.Location = New System.Drawing.Point(12, 210)
        Me.Spreadsheet.Name = ResourceStringResolver.GetString(358760752)
        Me.Spreadsheet.Size = New System.Drawing.Size(903, 132)
        Me.Spreadsheet.TabIndex = 8
        Me.Spreadsheet.Text = ResourceStringResolver.GetString(358760752)
        '
        'PrimaryLookup
        '
        Me.PrimaryLookup.Location = New System.Drawing.Point(102, 96)
        Me.PrimaryLookup.Name = ResourceStringResolver.GetString(358989476)
        Me.PrimaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookup.Size = New System.Drawing.Size(813, 20)
        Me.PrimaryLookup.StyleController = Me.LayoutControl
        Me.PrimaryLookup.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358823734)
        Me.ValidationProvider.SetValidationRule(Me.PrimaryLookup, ConditionValidationRule1)
        '
        'ModeRadioGroup
        '
        Me.ModeRadioGroup.EditValue = ResourceStringResolver.GetString(358647573)
        Me.ModeRadioGroup.Location = New System.Drawing.Point(12, 54)
        Me.ModeRadioGroup.Name = ResourceStringResolver.GetString(358989468)
        Me.ModeRadioGroup.Properties.Columns = 3
        Me.ModeRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358647573), ResourceStringResolver.GetString(358989449)), New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358647565), ResourceStringResolver.GetString(358808266)), New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358640600), ResourceStringResolver.GetString(358989543))})
        Me.ModeRadioGroup.Size = New System.Drawing.Size(903, 38)
        Me.ModeRadioGroup.StyleController = Me.LayoutControl
        Me.ModeRadioGroup.TabIndex = 7
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(102, 12)
        Me.FilePathEdit.Name = ResourceStringResolver.GetString(358989520)
        Me.FilePathEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, ResourceStringResolver.GetString(358989506), -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.aacr, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, System.String.Empty, Nothing, Nothing, True)})
        Me.FilePathEdit.Size = New System.Drawing.Size(813, 22)
        Me.FilePathEdit.StyleController = Me.LayoutControl
        Me.FilePathEdit.TabIndex = 4
        '
        'SellingPriceLookup
        '
        Me.SellingPriceLookup.Location = New System.Drawing.Point(114, 151)
        Me.SellingPriceLookup.Name = ResourceStringResolver.GetString(358989362)
        Me.SellingPriceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SellingPriceLookup.Properties.NullText = ""
        Me.SellingPriceLookup.Size = New System.Drawing.Size(313, 20)
        Me.SellingPriceLookup.StyleController = Me.LayoutControl
        Me.SellingPriceLookup.TabIndex = 9
        '
        'AcquisitionPriceLookup
        '
        Me.AcquisitionPriceLookup.Location = New System.Drawing.Point(521, 151)
        Me.AcquisitionPriceLookup.Name = ResourceStringResolver.GetString(358989347)
        Me.AcquisitionPriceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AcquisitionPriceLookup.Properties.NullText = ""
        Me.AcquisitionPriceLookup.Size = New System.Drawing.Size(382, 20)
        Me.AcquisitionPriceLookup.StyleController = Me.LayoutControl
        Me.AcquisitionPriceLookup.TabIndex = 10
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FilePathItem, Me.ModeItem, Me.SpreadsheetItem, Me.MiddleGroup, Me.PrimaryLookupItem, Me.RunButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(927, 396)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'FilePathItem
        '
        Me.FilePathItem.Control = Me.FilePathEdit
        Me.FilePathItem.CustomizationFormText = ResourceStringResolver.GetString(358989329)
        Me.FilePathItem.Location = New System.Drawing.Point(0, 0)
        Me.FilePathItem.Name = ResourceStringResolver.GetString(358645100)
        Me.FilePathItem.Size = New System.Drawing.Size(907, 26)
        Me.FilePathItem.Text = ResourceStringResolver.GetString(358989329)
        Me.FilePathItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'ModeItem
        '
        Me.ModeItem.Control = Me.ModeRadioGroup
        Me.ModeItem.CustomizationFormText = ResourceStringResolver.GetString(358989430)
        Me.ModeItem.Location = New System.Drawing.Point(0, 26)
        Me.ModeItem.Name = ResourceStringResolver.GetString(358645061)
        Me.ModeItem.Size = New System.Drawing.Size(907, 58)
        Me.ModeItem.Text = ResourceStringResolver.GetString(358989430)
        Me.ModeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ModeItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.Spreadsheet
        Me.SpreadsheetItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 198)
        Me.SpreadsheetItem.Name = ResourceStringResolver.GetString(358644883)
        Me.SpreadsheetItem.Size = New System.Drawing.Size(907, 136)
        Me.SpreadsheetItem.Text = ResourceStringResolver.GetString(358644883)
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpreadsheetItem.TextToControlDistance = 0
        Me.SpreadsheetItem.TextVisible = False
        '
        'MiddleGroup
        '
        Me.MiddleGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.MiddleGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SellingPriceItem, Me.AcquisitionPriceItem, Me.SellingVatItem, Me.AcquisitionVatItem})
        Me.MiddleGroup.Location = New System.Drawing.Point(0, 108)
        Me.MiddleGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.MiddleGroup.Size = New System.Drawing.Size(907, 90)
        Me.MiddleGroup.Text = ResourceStringResolver.GetString(358802516)
        '
        'SellingPriceItem
        '
        Me.SellingPriceItem.Control = Me.SellingPriceLookup
        Me.SellingPriceItem.CustomizationFormText = ResourceStringResolver.GetString(358989413)
        Me.SellingPriceItem.Location = New System.Drawing.Point(0, 0)
        Me.SellingPriceItem.Name = ResourceStringResolver.GetString(358644872)
        Me.SellingPriceItem.Size = New System.Drawing.Size(407, 24)
        Me.SellingPriceItem.Text = ResourceStringResolver.GetString(358989413)
        Me.SellingPriceItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'AcquisitionPriceItem
        '
        Me.AcquisitionPriceItem.Control = Me.AcquisitionPriceLookup
        Me.AcquisitionPriceItem.CustomizationFormText = ResourceStringResolver.GetString(358989406)
        Me.AcquisitionPriceItem.Location = New System.Drawing.Point(407, 0)
        Me.AcquisitionPriceItem.Name = ResourceStringResolver.GetString(358644961)
        Me.AcquisitionPriceItem.Size = New System.Drawing.Size(476, 24)
        Me.AcquisitionPriceItem.Text = ResourceStringResolver.GetString(358989406)
        Me.AcquisitionPriceItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'SellingVatItem
        '
        Me.SellingVatItem.Control = Me.SellingVatCheck
        Me.SellingVatItem.CustomizationFormText = ResourceStringResolver.GetString(358650708)
        Me.SellingVatItem.Location = New System.Drawing.Point(0, 24)
        Me.SellingVatItem.Name = ResourceStringResolver.GetString(358644934)
        Me.SellingVatItem.Size = New System.Drawing.Size(407, 23)
        Me.SellingVatItem.Text = ResourceStringResolver.GetString(358650708)
        Me.SellingVatItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'AcquisitionVatItem
        '
        Me.AcquisitionVatItem.Control = Me.AcquisitionVatCheck
        Me.AcquisitionVatItem.CustomizationFormText = ResourceStringResolver.GetString(358650708)
        Me.AcquisitionVatItem.Location = New System.Drawing.Point(407, 24)
        Me.AcquisitionVatItem.Name = ResourceStringResolver.GetString(358644799)
        Me.AcquisitionVatItem.Size = New System.Drawing.Size(476, 23)
        Me.AcquisitionVatItem.Text = ResourceStringResolver.GetString(358650708)
        Me.AcquisitionVatItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'PrimaryLookupItem
        '
        Me.PrimaryLookupItem.Control = Me.PrimaryLookup
        Me.PrimaryLookupItem.CustomizationFormText = ResourceStringResolver.GetString(358989430)
        Me.PrimaryLookupItem.Location = New System.Drawing.Point(0, 84)
        Me.PrimaryLookupItem.Name = ResourceStringResolver.GetString(358644922)
        Me.PrimaryLookupItem.Size = New System.Drawing.Size(907, 24)
        Me.PrimaryLookupItem.Text = ResourceStringResolver.GetString(358989430)
        Me.PrimaryLookupItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'RunButtonItem
        '
        Me.RunButtonItem.Control = Me.RunButton
        Me.RunButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.RunButtonItem.Location = New System.Drawing.Point(0, 334)
        Me.RunButtonItem.Name = ResourceStringResolver.GetString(358644039)
        Me.RunButtonItem.Size = New System.Drawing.Size(907, 42)
        Me.RunButtonItem.Text = ResourceStringResolver.GetString(358644039)
        Me.RunButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RunButtonItem.TextToControlDistance = 0
        Me.RunButtonItem.TextVisible = False
        '
        'PriceUpdateView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358625628)
        Me.Size = New System.Drawing.Size(927, 396)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.AcquisitionVatCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SellingVatCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SellingPriceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcquisitionPriceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SellingPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcquisitionPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SellingVatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcquisitionVatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryLookupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RunButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents FilePathItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ModeRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spreadsheet As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents PrimaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MiddleGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PrimaryLookupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AcquisitionVatCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SellingVatCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SellingPriceLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AcquisitionPriceLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SellingPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AcquisitionPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SellingVatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AcquisitionVatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
