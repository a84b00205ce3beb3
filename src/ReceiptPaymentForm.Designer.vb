<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReceiptPaymentForm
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CustomerPaymentButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelFormButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemainingLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CardButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MealVoucherButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GiftCardButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OtherPaymentButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RemoveColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RemoveButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.CashButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CashButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.TotalLabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OtherPaymentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GiftCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MealVoucherItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RemainingLabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerPaymentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemoveButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OtherPaymentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GiftCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MealVoucherItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemainingLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerPaymentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.CustomerPaymentButton)
        Me.MainLayout.Controls.Add(Me.OkButton)
        Me.MainLayout.Controls.Add(Me.CancelFormButton)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.RemainingLabel)
        Me.MainLayout.Controls.Add(Me.CustomerButton)
        Me.MainLayout.Controls.Add(Me.CardButton)
        Me.MainLayout.Controls.Add(Me.MealVoucherButton)
        Me.MainLayout.Controls.Add(Me.GiftCardButton)
        Me.MainLayout.Controls.Add(Me.OtherPaymentButton)
        Me.MainLayout.Controls.Add(Me.TotalLabel)
        Me.MainLayout.Controls.Add(Me.ItemGrid)
        Me.MainLayout.Controls.Add(Me.CashButton)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1101, 452, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(819, 517)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'CustomerPaymentButton
        '
        Me.CustomerPaymentButton.Image = ImageResources.gift_card
        Me.CustomerPaymentButton.Location = New System.Drawing.Point(12, 397)
        Me.CustomerPaymentButton.Name = "btn_gift_card"
        Me.CustomerPaymentButton.Size = New System.Drawing.Size(191, 54)
        Me.CustomerPaymentButton.StyleController = Me.MainLayout
        Me.CustomerPaymentButton.TabIndex = 12
        Me.CustomerPaymentButton.Tag = "1"
        Me.CustomerPaymentButton.Text = "Gift Card"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.cliente_2
        Me.OkButton.Location = New System.Drawing.Point(12, 465)
        Me.OkButton.Name = "btn_cliente_anonimo"
        Me.OkButton.Size = New System.Drawing.Size(195, 40)
        Me.OkButton.StyleController = Me.MainLayout
        Me.OkButton.TabIndex = 16
        Me.OkButton.Text = "Anonimo"
        '
        'CancelFormButton
        '
        Me.CancelFormButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelFormButton.Image = ImageResources.CancelIcon
        Me.CancelFormButton.Location = New System.Drawing.Point(211, 465)
        Me.CancelFormButton.Name = "SimpleButton10"
        Me.CancelFormButton.Size = New System.Drawing.Size(196, 38)
        Me.CancelFormButton.StyleController = Me.MainLayout
        Me.CancelFormButton.TabIndex = 15
        Me.CancelFormButton.Text = "Chiudi"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(411, 465)
        Me.ConfirmButton.Name = "SimpleButton11"
        Me.ConfirmButton.Size = New System.Drawing.Size(396, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        Me.ConfirmButton.TabIndex = 14
        Me.ConfirmButton.Text = "Salva"
        '
        'RemainingLabel
        '
        Me.RemainingLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.RemainingLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RemainingLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RemainingLabel.Location = New System.Drawing.Point(212, 418)
        Me.RemainingLabel.Name = "LabelControl5"
        Me.RemainingLabel.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.RemainingLabel.Size = New System.Drawing.Size(595, 33)
        Me.RemainingLabel.StyleController = Me.MainLayout
        Me.RemainingLabel.TabIndex = 13
        '
        'CustomerButton
        '
        Me.CustomerButton.Image = ImageResources.conto_ritirare_18x18
        Me.CustomerButton.Location = New System.Drawing.Point(12, 339)
        Me.CustomerButton.Name = "btn_conto_ritirare"
        Me.CustomerButton.Size = New System.Drawing.Size(191, 54)
        Me.CustomerButton.StyleController = Me.MainLayout
        Me.CustomerButton.TabIndex = 11
        Me.CustomerButton.Tag = "4"
        Me.CustomerButton.Text = "Ritirare"
        '
        'CardButton
        '
        Me.CardButton.Image = ImageResources.conto_potare_18x18
        Me.CardButton.Location = New System.Drawing.Point(12, 281)
        Me.CardButton.Name = "btn_conto_potare"
        Me.CardButton.Size = New System.Drawing.Size(191, 54)
        Me.CardButton.StyleController = Me.MainLayout
        Me.CardButton.TabIndex = 10
        Me.CardButton.Tag = "3"
        Me.CardButton.Text = "Potare"
        '
        'MealVoucherButton
        '
        Me.MealVoucherButton.Image = ImageResources.conto_23x23
        Me.MealVoucherButton.Location = New System.Drawing.Point(12, 223)
        Me.MealVoucherButton.Name = "btn_nessuno"
        Me.MealVoucherButton.Size = New System.Drawing.Size(191, 54)
        Me.MealVoucherButton.StyleController = Me.MainLayout
        Me.MealVoucherButton.TabIndex = 9
        Me.MealVoucherButton.Tag = "2"
        Me.MealVoucherButton.Text = "Nessuno"
        '
        'GiftCardButton
        '
        Me.GiftCardButton.Image = ImageResources.conto_incasso_18x18
        Me.GiftCardButton.Location = New System.Drawing.Point(12, 165)
        Me.GiftCardButton.Name = "btn_conto_incasso"
        Me.GiftCardButton.Size = New System.Drawing.Size(191, 54)
        Me.GiftCardButton.StyleController = Me.MainLayout
        Me.GiftCardButton.TabIndex = 8
        Me.GiftCardButton.Tag = "1"
        Me.GiftCardButton.Text = "Incasso"
        '
        'OtherPaymentButton
        '
        Me.OtherPaymentButton.Image = ImageResources.conto_adeguamento_18x18
        Me.OtherPaymentButton.Location = New System.Drawing.Point(12, 107)
        Me.OtherPaymentButton.Name = "btn_conto_adeguamento"
        Me.OtherPaymentButton.Size = New System.Drawing.Size(191, 54)
        Me.OtherPaymentButton.StyleController = Me.MainLayout
        Me.OtherPaymentButton.TabIndex = 7
        Me.OtherPaymentButton.Tag = "2"
        Me.OtherPaymentButton.Text = "Adeguamento"
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.TotalLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TotalLabel.Location = New System.Drawing.Point(12, 12)
        Me.TotalLabel.Name = "LabelControl2"
        Me.TotalLabel.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.TotalLabel.Size = New System.Drawing.Size(795, 33)
        Me.TotalLabel.StyleController = Me.MainLayout
        Me.TotalLabel.TabIndex = 6
        Me.TotalLabel.Text = "0,00€"
        '
        'ItemGrid
        '
        Me.ItemGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemGrid.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ItemGrid.Location = New System.Drawing.Point(212, 49)
        Me.ItemGrid.MainView = Me.ItemView
        Me.ItemGrid.Name = "GridControl1"
        Me.ItemGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RemoveButtonEdit})
        Me.ItemGrid.Size = New System.Drawing.Size(595, 365)
        Me.ItemGrid.TabIndex = 5
        Me.ItemGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemView})
        '
        'ItemView
        '
        Me.ItemView.Appearance.HeaderPanel.FontSizeDelta = 2
        Me.ItemView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemView.Appearance.Row.FontSizeDelta = 2
        Me.ItemView.Appearance.Row.Options.UseFont = True
        Me.ItemView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DescriptionColumn, Me.AmountColumn, Me.RemoveColumn})
        Me.ItemView.GridControl = Me.ItemGrid
        Me.ItemView.Name = "GridView1"
        Me.ItemView.OptionsView.ShowGroupPanel = False
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Tipo"
        Me.DescriptionColumn.FieldName = "tipo"
        Me.DescriptionColumn.Name = "GridCategory"
        Me.DescriptionColumn.OptionsColumn.AllowEdit = False
        Me.DescriptionColumn.OptionsColumn.ReadOnly = True
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 242
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = "Importo"
        Me.AmountColumn.DisplayFormat.FormatString = "C"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "importo"
        Me.AmountColumn.Name = "GridPrezzoVendita"
        Me.AmountColumn.OptionsColumn.AllowEdit = False
        Me.AmountColumn.OptionsColumn.ReadOnly = True
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 1
        Me.AmountColumn.Width = 177
        '
        'RemoveColumn
        '
        Me.RemoveColumn.Caption = "Elimina"
        Me.RemoveColumn.ColumnEdit = Me.RemoveButtonEdit
        Me.RemoveColumn.Name = "GridValore"
        Me.RemoveColumn.Visible = True
        Me.RemoveColumn.VisibleIndex = 2
        Me.RemoveColumn.Width = 121
        '
        'RemoveButtonEdit
        '
        Me.RemoveButtonEdit.AutoHeight = False
        Me.RemoveButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.clearall_16x16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RemoveButtonEdit.Name = "RepositoryItemButtonEdit1"
        Me.RemoveButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'CashButton
        '
        Me.CashButton.Image = ImageResources.conto_euro_18x18
        Me.CashButton.Location = New System.Drawing.Point(12, 49)
        Me.CashButton.Name = "btn_contanti"
        Me.CashButton.Size = New System.Drawing.Size(191, 54)
        Me.CashButton.StyleController = Me.MainLayout
        Me.CashButton.TabIndex = 4
        Me.CashButton.Tag = "0"
        Me.CashButton.Text = "Contanti"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CashButtonItem, Me.GridItem, Me.SplitterItem, Me.TotalLabelItem, Me.OtherPaymentItem, Me.GiftCardItem, Me.MealVoucherItem, Me.CardItem, Me.CustomerItem, Me.RemainingLabelItem, Me.CancelButtonItem, Me.ConfirmButtonItem, Me.OkButtonItem, Me.CustomerPaymentItem, Me.EmptySpaceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(819, 517)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CashButtonItem
        '
        Me.CashButtonItem.Control = Me.CashButton
        Me.CashButtonItem.CustomizationFormText = "Nuovo"
        Me.CashButtonItem.Location = New System.Drawing.Point(0, 37)
        Me.CashButtonItem.Name = "Nuovo"
        Me.CashButtonItem.Size = New System.Drawing.Size(195, 58)
        Me.CashButtonItem.Text = "Nuovo"
        Me.CashButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CashButtonItem.TextToControlDistance = 0
        Me.CashButtonItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ItemGrid
        Me.GridItem.CustomizationFormText = "Prodotti"
        Me.GridItem.Location = New System.Drawing.Point(200, 37)
        Me.GridItem.Name = "Prodotti"
        Me.GridItem.Size = New System.Drawing.Size(599, 369)
        Me.GridItem.Text = "Prodotti"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem.Location = New System.Drawing.Point(195, 37)
        Me.SplitterItem.Name = "SplitterItem1"
        Me.SplitterItem.Size = New System.Drawing.Size(5, 406)
        '
        'TotalLabelItem
        '
        Me.TotalLabelItem.Control = Me.TotalLabel
        Me.TotalLabelItem.CustomizationFormText = "Totale_e"
        Me.TotalLabelItem.Location = New System.Drawing.Point(0, 0)
        Me.TotalLabelItem.Name = "Totale_e"
        Me.TotalLabelItem.Size = New System.Drawing.Size(799, 37)
        Me.TotalLabelItem.Text = "Totale_e"
        Me.TotalLabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TotalLabelItem.TextToControlDistance = 0
        Me.TotalLabelItem.TextVisible = False
        '
        'OtherPaymentItem
        '
        Me.OtherPaymentItem.Control = Me.OtherPaymentButton
        Me.OtherPaymentItem.CustomizationFormText = "LayoutControlItem6"
        Me.OtherPaymentItem.Location = New System.Drawing.Point(0, 95)
        Me.OtherPaymentItem.Name = "LayoutControlItem6"
        Me.OtherPaymentItem.Size = New System.Drawing.Size(195, 58)
        Me.OtherPaymentItem.Text = "LayoutControlItem6"
        Me.OtherPaymentItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OtherPaymentItem.TextToControlDistance = 0
        Me.OtherPaymentItem.TextVisible = False
        '
        'GiftCardItem
        '
        Me.GiftCardItem.Control = Me.GiftCardButton
        Me.GiftCardItem.CustomizationFormText = "LayoutControlItem_fast"
        Me.GiftCardItem.Location = New System.Drawing.Point(0, 153)
        Me.GiftCardItem.Name = "LayoutControlItem_fast"
        Me.GiftCardItem.Size = New System.Drawing.Size(195, 58)
        Me.GiftCardItem.Text = "LayoutControlItem_fast"
        Me.GiftCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GiftCardItem.TextToControlDistance = 0
        Me.GiftCardItem.TextVisible = False
        '
        'MealVoucherItem
        '
        Me.MealVoucherItem.Control = Me.MealVoucherButton
        Me.MealVoucherItem.CustomizationFormText = "LayoutControlItem_fax"
        Me.MealVoucherItem.Location = New System.Drawing.Point(0, 211)
        Me.MealVoucherItem.Name = "LayoutControlItem_fax"
        Me.MealVoucherItem.Size = New System.Drawing.Size(195, 58)
        Me.MealVoucherItem.Text = "LayoutControlItem_fax"
        Me.MealVoucherItem.TextSize = New System.Drawing.Size(0, 0)
        Me.MealVoucherItem.TextToControlDistance = 0
        Me.MealVoucherItem.TextVisible = False
        '
        'CardItem
        '
        Me.CardItem.Control = Me.CardButton
        Me.CardItem.CustomizationFormText = "LayoutControlItem_contoli"
        Me.CardItem.Location = New System.Drawing.Point(0, 269)
        Me.CardItem.Name = "LayoutControlItem_contoli"
        Me.CardItem.Size = New System.Drawing.Size(195, 58)
        Me.CardItem.Text = "LayoutControlItem_contoli"
        Me.CardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CardItem.TextToControlDistance = 0
        Me.CardItem.TextVisible = False
        '
        'CustomerItem
        '
        Me.CustomerItem.Control = Me.CustomerButton
        Me.CustomerItem.CustomizationFormText = "LayoutControlItem_ff"
        Me.CustomerItem.Location = New System.Drawing.Point(0, 327)
        Me.CustomerItem.Name = "LayoutControlItem_ff"
        Me.CustomerItem.Size = New System.Drawing.Size(195, 58)
        Me.CustomerItem.Text = "LayoutControlItem_ff"
        Me.CustomerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomerItem.TextToControlDistance = 0
        Me.CustomerItem.TextVisible = False
        '
        'RemainingLabelItem
        '
        Me.RemainingLabelItem.Control = Me.RemainingLabel
        Me.RemainingLabelItem.CustomizationFormText = "LayoutControlItem_sku"
        Me.RemainingLabelItem.Location = New System.Drawing.Point(200, 406)
        Me.RemainingLabelItem.Name = "LayoutControlItem_sku"
        Me.RemainingLabelItem.Size = New System.Drawing.Size(599, 37)
        Me.RemainingLabelItem.Text = "LayoutControlItem_sku"
        Me.RemainingLabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RemainingLabelItem.TextToControlDistance = 0
        Me.RemainingLabelItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelFormButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem_note"
        Me.CancelButtonItem.Location = New System.Drawing.Point(199, 453)
        Me.CancelButtonItem.Name = "LayoutControlItem_note"
        Me.CancelButtonItem.Size = New System.Drawing.Size(200, 44)
        Me.CancelButtonItem.Text = "LayoutControlItem_note"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'ConfirmButtonItem
        '
        Me.ConfirmButtonItem.Control = Me.ConfirmButton
        Me.ConfirmButtonItem.CustomizationFormText = "LayoutControlItem_nu"
        Me.ConfirmButtonItem.Location = New System.Drawing.Point(399, 453)
        Me.ConfirmButtonItem.Name = "LayoutControlItem_nu"
        Me.ConfirmButtonItem.Size = New System.Drawing.Size(400, 44)
        Me.ConfirmButtonItem.Text = "LayoutControlItem_nu"
        Me.ConfirmButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmButtonItem.TextToControlDistance = 0
        Me.ConfirmButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "Anonimo"
        Me.OkButtonItem.Location = New System.Drawing.Point(0, 453)
        Me.OkButtonItem.Name = "Anonimo"
        Me.OkButtonItem.Size = New System.Drawing.Size(199, 44)
        Me.OkButtonItem.Text = "Anonimo"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'CustomerPaymentItem
        '
        Me.CustomerPaymentItem.Control = Me.CustomerPaymentButton
        Me.CustomerPaymentItem.CustomizationFormText = "LayoutControlItem_gc"
        Me.CustomerPaymentItem.Location = New System.Drawing.Point(0, 385)
        Me.CustomerPaymentItem.Name = "LayoutControlItem_gc"
        Me.CustomerPaymentItem.Size = New System.Drawing.Size(195, 58)
        Me.CustomerPaymentItem.Text = "LayoutControlItem_gc"
        Me.CustomerPaymentItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomerPaymentItem.TextToControlDistance = 0
        Me.CustomerPaymentItem.TextVisible = False
        '
        'EmptySpaceItem
        '
        Me.EmptySpaceItem.AllowHotTrack = False
        Me.EmptySpaceItem.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem.Location = New System.Drawing.Point(0, 443)
        Me.EmptySpaceItem.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem.Size = New System.Drawing.Size(799, 10)
        Me.EmptySpaceItem.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ReceiptPaymentForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 517)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "ReceiptPaymentForm"
        Me.Text = "Form1"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemoveButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OtherPaymentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GiftCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MealVoucherItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemainingLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerPaymentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CashButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CashButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents TotalLabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OtherPaymentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OtherPaymentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RemoveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RemoveButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GiftCardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GiftCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MealVoucherButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MealVoucherItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelFormButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemainingLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RemainingLabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerPaymentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerPaymentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
