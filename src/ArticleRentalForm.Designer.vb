<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleRentalForm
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArticleRentalForm))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.IntervalEdit = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActionButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.DaysEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.CancelDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateModeButton = New DevExpress.XtraEditors.CheckButton()
        Me.PeriodModeButton = New DevExpress.XtraEditors.CheckButton()
        Me.RightHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftHintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightHintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PeriodButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DaysItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.IntervalItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DaysEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftHintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightHintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DaysItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.QuantityEdit)
        Me.LayoutControl.Controls.Add(Me.IntervalEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.DaysEdit)
        Me.LayoutControl.Controls.Add(Me.EndDateEdit)
        Me.LayoutControl.Controls.Add(Me.CancelDialogButton)
        Me.LayoutControl.Controls.Add(Me.DateModeButton)
        Me.LayoutControl.Controls.Add(Me.PeriodModeButton)
        Me.LayoutControl.Controls.Add(Me.RightHintLabel)
        Me.LayoutControl.Controls.Add(Me.LeftHintLabel)
        Me.LayoutControl.Controls.Add(Me.TitleLabel)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1143, 263, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(615, 484)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.QuantityEdit.Location = New System.Drawing.Point(466, 378)
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.QuantityEdit.Properties.Appearance.FontSizeDelta = 2
        Me.QuantityEdit.Properties.Appearance.Options.UseFont = True
        Me.QuantityEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, String.Empty, -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.QuantityEdit.Properties.EditValueChangedDelay = 800
        Me.QuantityEdit.Properties.IsFloatValue = False
        Me.QuantityEdit.Properties.Mask.EditMask = "N00"
        Me.QuantityEdit.Size = New System.Drawing.Size(137, 24)
        Me.QuantityEdit.StyleController = Me.LayoutControl
        Me.QuantityEdit.TabIndex = 8
        '
        'IntervalEdit
        '
        Me.IntervalEdit.EditValue = CType(0, Short)
        Me.IntervalEdit.Location = New System.Drawing.Point(200, 378)
        Me.IntervalEdit.Name = "IntervalEdit"
        Me.IntervalEdit.Properties.Appearance.FontSizeDelta = 2
        Me.IntervalEdit.Properties.Appearance.Options.UseFont = True
        Me.IntervalEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.IntervalEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Giorno", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Settimana", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mese", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Anno", CType(3, Short), -1)})
        Me.IntervalEdit.Size = New System.Drawing.Size(262, 24)
        Me.IntervalEdit.StyleController = Me.LayoutControl
        Me.IntervalEdit.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Necessaria la selezione dell'intervallo di tariffazione"
        Me.ValidationProvider.SetValidationRule(Me.IntervalEdit, ConditionValidationRule1)
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(12, 378)
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.DescriptionEdit.Properties.Appearance.FontSizeDelta = 2
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.DescriptionEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DescriptionEdit.Properties.EditFormat.FormatString = "c5"
        Me.DescriptionEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DescriptionEdit.Size = New System.Drawing.Size(184, 24)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Necessario indicare il prezzo dell'articolo"
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule2)
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(309, 434)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(294, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 13
        Me.OkButton.Text = "Applica"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(24, 175)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ActionButtonEdit})
        Me.GridControl.Size = New System.Drawing.Size(567, 167)
        Me.GridControl.TabIndex = 12
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NameColumn, Me.PriceColumn, Me.ActionColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'NameColumn
        '
        Me.NameColumn.Caption = "Periodo"
        Me.NameColumn.FieldName = "Nome"
        Me.NameColumn.Name = "NameColumn"
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        '
        'PriceColumn
        '
        Me.PriceColumn.Caption = "Prezzo"
        Me.PriceColumn.DisplayFormat.FormatString = "c2"
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = "prezzoAddNoIVAMutliplo"
        Me.PriceColumn.Name = "PriceColumn"
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 1
        '
        'ActionColumn
        '
        Me.ActionColumn.Caption = "Azioni"
        Me.ActionColumn.ColumnEdit = Me.ActionButtonEdit
        Me.ActionColumn.Name = "ActionColumn"
        Me.ActionColumn.Visible = True
        Me.ActionColumn.VisibleIndex = 2
        '
        'ActionButtonEdit
        '
        Me.ActionButtonEdit.AutoHeight = False
        Me.ActionButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, String.Empty, -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.OkIcon, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, String.Empty, Nothing, Nothing, True)})
        Me.ActionButtonEdit.Name = "ActionButtonEdit"
        Me.ActionButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'DaysEdit
        '
        Me.DaysEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DaysEdit.EnterMoveNextControl = True
        Me.DaysEdit.Location = New System.Drawing.Point(128, 406)
        Me.DaysEdit.Name = "DaysEdit"
        Me.DaysEdit.Properties.Appearance.FontSizeDelta = 2
        Me.DaysEdit.Properties.Appearance.Options.UseFont = True
        Me.DaysEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, String.Empty, -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, String.Empty, Nothing, Nothing, True)})
        Me.DaysEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.DaysEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DaysEdit.Size = New System.Drawing.Size(177, 24)
        Me.DaysEdit.StyleController = Me.LayoutControl
        Me.DaysEdit.TabIndex = 11
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.EnterMoveNextControl = True
        Me.EndDateEdit.Location = New System.Drawing.Point(425, 406)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.Appearance.FontSizeDelta = 2
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(178, 24)
        Me.EndDateEdit.StyleController = Me.LayoutControl
        Me.EndDateEdit.TabIndex = 10
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Necessaria la data di fine"
        Me.ValidationProvider.SetValidationRule(Me.EndDateEdit, ConditionValidationRule3)
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Image = ImageResources.CancelIcon
        Me.CancelDialogButton.Location = New System.Drawing.Point(12, 434)
        Me.CancelDialogButton.Name = "CancelDialogButton"
        Me.CancelDialogButton.Size = New System.Drawing.Size(293, 38)
        Me.CancelDialogButton.StyleController = Me.LayoutControl
        Me.CancelDialogButton.TabIndex = 9
        Me.CancelDialogButton.Text = "Annulla"
        '
        'DateModeButton
        '
        Me.DateModeButton.GroupIndex = 1
        Me.DateModeButton.Image = ImageResources.CustomRentalIcon
        Me.DateModeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DateModeButton.Location = New System.Drawing.Point(309, 57)
        Me.DateModeButton.Name = "DateModeButton"
        Me.DateModeButton.Size = New System.Drawing.Size(294, 83)
        Me.DateModeButton.StyleController = Me.LayoutControl
        Me.DateModeButton.TabIndex = 8
        Me.DateModeButton.TabStop = False
        Me.DateModeButton.Text = "Personalizzato"
        '
        'PeriodModeButton
        '
        Me.PeriodModeButton.Checked = True
        Me.PeriodModeButton.GroupIndex = 1
        Me.PeriodModeButton.Image = ImageResources.DefaultRentalIcon
        Me.PeriodModeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PeriodModeButton.Location = New System.Drawing.Point(12, 57)
        Me.PeriodModeButton.Name = "PeriodModeButton"
        Me.PeriodModeButton.Size = New System.Drawing.Size(293, 83)
        Me.PeriodModeButton.StyleController = Me.LayoutControl
        Me.PeriodModeButton.TabIndex = 7
        Me.PeriodModeButton.Text = "Predefinito"
        '
        'RightHintLabel
        '
        Me.RightHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RightHintLabel.Location = New System.Drawing.Point(309, 40)
        Me.RightHintLabel.Name = "RightHintLabel"
        Me.RightHintLabel.Size = New System.Drawing.Size(294, 13)
        Me.RightHintLabel.StyleController = Me.LayoutControl
        Me.RightHintLabel.TabIndex = 6
        Me.RightHintLabel.Text = "Noleggio personalizzato"
        '
        'LeftHintLabel
        '
        Me.LeftHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LeftHintLabel.Location = New System.Drawing.Point(12, 40)
        Me.LeftHintLabel.Name = "LeftHintLabel"
        Me.LeftHintLabel.Size = New System.Drawing.Size(293, 13)
        Me.LeftHintLabel.StyleController = Me.LayoutControl
        Me.LeftHintLabel.TabIndex = 5
        Me.LeftHintLabel.Text = "Predefinito"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Appearance.BackColor2 = System.Drawing.Color.Gray
        Me.TitleLabel.Appearance.FontSizeDelta = 4
        Me.TitleLabel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Appearance.Image = CType(resources.GetObject("__nc42ce0faf6c427a1f31baae4.Appearance.Image"), System.Drawing.Image)
        Me.TitleLabel.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.TitleLabel.IndentBetweenImageAndText = 5
        Me.TitleLabel.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Padding = New System.Windows.Forms.Padding(10, 2, 0, 2)
        Me.TitleLabel.Size = New System.Drawing.Size(591, 24)
        Me.TitleLabel.StyleController = Me.LayoutControl
        Me.TitleLabel.TabIndex = 4
        Me.TitleLabel.Text = "Imposta Noleggio Articolo"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.LeftHintItem, Me.RightHintItem, Me.PeriodButtonItem, Me.DateButtonItem, Me.CancelItem, Me.EndDateItem, Me.DaysItem, Me.GridGroup, Me.OkItem, Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(615, 484)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleLabel
        Me.TitleItem.CustomizationFormText = "TitleItem"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "TitleItem"
        Me.TitleItem.Size = New System.Drawing.Size(595, 28)
        Me.TitleItem.Text = "TitleItem"
        Me.TitleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TitleItem.TextToControlDistance = 0
        Me.TitleItem.TextVisible = False
        '
        'LeftHintItem
        '
        Me.LeftHintItem.Control = Me.LeftHintLabel
        Me.LeftHintItem.CustomizationFormText = "Noleggio predefinito"
        Me.LeftHintItem.Location = New System.Drawing.Point(0, 28)
        Me.LeftHintItem.Name = "LeftHintItem"
        Me.LeftHintItem.Size = New System.Drawing.Size(297, 17)
        Me.LeftHintItem.Text = "Noleggio predefinito"
        Me.LeftHintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LeftHintItem.TextToControlDistance = 0
        Me.LeftHintItem.TextVisible = False
        '
        'RightHintItem
        '
        Me.RightHintItem.Control = Me.RightHintLabel
        Me.RightHintItem.CustomizationFormText = "LayoutControlItem2"
        Me.RightHintItem.Location = New System.Drawing.Point(297, 28)
        Me.RightHintItem.Name = "LayoutControlItem2"
        Me.RightHintItem.Size = New System.Drawing.Size(298, 17)
        Me.RightHintItem.Text = "LayoutControlItem2"
        Me.RightHintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RightHintItem.TextToControlDistance = 0
        Me.RightHintItem.TextVisible = False
        '
        'PeriodButtonItem
        '
        Me.PeriodButtonItem.Control = Me.PeriodModeButton
        Me.PeriodButtonItem.CustomizationFormText = "PeriodButtonItem"
        Me.PeriodButtonItem.Location = New System.Drawing.Point(0, 45)
        Me.PeriodButtonItem.MinSize = New System.Drawing.Size(83, 26)
        Me.PeriodButtonItem.Name = "PeriodButtonItem"
        Me.PeriodButtonItem.Size = New System.Drawing.Size(297, 87)
        Me.PeriodButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PeriodButtonItem.Text = "PeriodButtonItem"
        Me.PeriodButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PeriodButtonItem.TextToControlDistance = 0
        Me.PeriodButtonItem.TextVisible = False
        '
        'DateButtonItem
        '
        Me.DateButtonItem.Control = Me.DateModeButton
        Me.DateButtonItem.CustomizationFormText = "DateButtonItem"
        Me.DateButtonItem.Location = New System.Drawing.Point(297, 45)
        Me.DateButtonItem.MinSize = New System.Drawing.Size(83, 26)
        Me.DateButtonItem.Name = "DateButtonItem"
        Me.DateButtonItem.Size = New System.Drawing.Size(298, 87)
        Me.DateButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.DateButtonItem.Text = "DateButtonItem"
        Me.DateButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DateButtonItem.TextToControlDistance = 0
        Me.DateButtonItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelDialogButton
        Me.CancelItem.CustomizationFormText = "Noleggio predefinito"
        Me.CancelItem.Location = New System.Drawing.Point(0, 422)
        Me.CancelItem.Name = "Noleggio predefinito"
        Me.CancelItem.Size = New System.Drawing.Size(297, 42)
        Me.CancelItem.Text = "Noleggio predefinito"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'EndDateItem
        '
        Me.EndDateItem.AppearanceItemCaption.FontSizeDelta = 2
        Me.EndDateItem.AppearanceItemCaption.Options.UseFont = True
        Me.EndDateItem.Control = Me.EndDateEdit
        Me.EndDateItem.CustomizationFormText = "Data di fine"
        Me.EndDateItem.Location = New System.Drawing.Point(297, 394)
        Me.EndDateItem.Name = "EndDateItem"
        Me.EndDateItem.Size = New System.Drawing.Size(298, 28)
        Me.EndDateItem.Text = "Data di fine"
        Me.EndDateItem.TextSize = New System.Drawing.Size(113, 17)
        '
        'DaysItem
        '
        Me.DaysItem.AppearanceItemCaption.FontSizeDelta = 2
        Me.DaysItem.AppearanceItemCaption.Options.UseFont = True
        Me.DaysItem.Control = Me.DaysEdit
        Me.DaysItem.CustomizationFormText = "Importo totale"
        Me.DaysItem.Location = New System.Drawing.Point(0, 394)
        Me.DaysItem.MinSize = New System.Drawing.Size(170, 24)
        Me.DaysItem.Name = "DaysItem"
        Me.DaysItem.Size = New System.Drawing.Size(297, 28)
        Me.DaysItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.DaysItem.Text = "Importo totale"
        Me.DaysItem.TextSize = New System.Drawing.Size(113, 17)
        '
        'GridGroup
        '
        Me.GridGroup.CustomizationFormText = "GridGroup"
        Me.GridGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.GridGroup.Location = New System.Drawing.Point(0, 132)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(595, 214)
        Me.GridGroup.Text = "Opzioni noleggio"
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "GridItem"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "GridItem"
        Me.GridItem.Size = New System.Drawing.Size(571, 171)
        Me.GridItem.Text = "GridItem"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem3"
        Me.OkItem.Location = New System.Drawing.Point(297, 422)
        Me.OkItem.Name = "LayoutControlItem3"
        Me.OkItem.Size = New System.Drawing.Size(298, 42)
        Me.OkItem.Text = "LayoutControlItem3"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = "Opzioni noleggio BANNER"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.IntervalItem, Me.QuantityItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 346)
        Me.DetailsGroup.Name = "Opzioni noleggio BANNER"
        Me.DetailsGroup.Size = New System.Drawing.Size(595, 48)
        Me.DetailsGroup.Text = "Opzioni noleggio BANNER"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.FontSizeDelta = 2
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Prezzo"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "DescriptionItem"
        Me.DescriptionItem.Size = New System.Drawing.Size(188, 48)
        Me.DescriptionItem.Text = "Prezzo"
        Me.DescriptionItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.DescriptionItem.TextSize = New System.Drawing.Size(113, 17)
        '
        'IntervalItem
        '
        Me.IntervalItem.AppearanceItemCaption.FontSizeDelta = 2
        Me.IntervalItem.AppearanceItemCaption.Options.UseFont = True
        Me.IntervalItem.Control = Me.IntervalEdit
        Me.IntervalItem.CustomizationFormText = "Periodo"
        Me.IntervalItem.Location = New System.Drawing.Point(188, 0)
        Me.IntervalItem.Name = "IntervalItem"
        Me.IntervalItem.Size = New System.Drawing.Size(266, 48)
        Me.IntervalItem.Text = "Periodo"
        Me.IntervalItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.IntervalItem.TextSize = New System.Drawing.Size(113, 17)
        '
        'QuantityItem
        '
        Me.QuantityItem.AppearanceItemCaption.FontSizeDelta = 2
        Me.QuantityItem.AppearanceItemCaption.Options.UseFont = True
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = "Quantità"
        Me.QuantityItem.Location = New System.Drawing.Point(454, 0)
        Me.QuantityItem.Name = "QuantityItem"
        Me.QuantityItem.Size = New System.Drawing.Size(141, 48)
        Me.QuantityItem.Text = "Quantità"
        Me.QuantityItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.QuantityItem.TextSize = New System.Drawing.Size(113, 17)
        '
        'ArticleRentalForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 484)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ArticleRentalForm"
        Me.Text = "Imposta Noleggio Articolo"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DaysEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftHintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightHintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DaysItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CancelDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateModeButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PeriodModeButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents RightHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftHintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightHintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PeriodButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DaysEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DaysItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActionButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents IntervalEdit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents IntervalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
