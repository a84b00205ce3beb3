<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentForm4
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.CancelPaymentButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CreditCardButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BancomatButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CashButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemGrid = New NumericKeypad()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CashItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BancomatItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CreditCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TopSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MiddleSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FooterSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BalanceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DesignSession = New DevExpress.Xpo.Session(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BancomatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DesignSession, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomizationMenu = False
        Me.LayoutControl.Controls.Add(Me.BalanceEdit)
        Me.LayoutControl.Controls.Add(Me.CustomerEdit)
        Me.LayoutControl.Controls.Add(Me.CancelPaymentButton)
        Me.LayoutControl.Controls.Add(Me.CreditCardButton)
        Me.LayoutControl.Controls.Add(Me.BancomatButton)
        Me.LayoutControl.Controls.Add(Me.CashButton)
        Me.LayoutControl.Controls.Add(Me.TitleLabel)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.ItemGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(878, 243, 250, 350)
        Me.LayoutControl.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Root = Me.LayoutControlGroup2
        Me.LayoutControl.Size = New System.Drawing.Size(868, 416)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'BalanceEdit
        '
        Me.BalanceEdit.Location = New System.Drawing.Point(12, 92)
        Me.BalanceEdit.Name = ResourceStringResolver.GetString(358765561)
        Me.BalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BalanceEdit.Properties.DisplayFormat.FormatString = "N2"
        Me.BalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Size = New System.Drawing.Size(419, 28)
        Me.BalanceEdit.StyleController = Me.LayoutControl
        Me.BalanceEdit.TabIndex = 0
        '
        'CustomerEdit
        '
        Me.CustomerEdit.Location = New System.Drawing.Point(12, 144)
        Me.CustomerEdit.Name = ResourceStringResolver.GetString(358765545)
        Me.CustomerEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CustomerEdit.Properties.Appearance.Options.UseFont = True
        Me.CustomerEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CustomerEdit.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.CustomerEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, ResourceStringResolver.GetString(358765510), -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.customerSearch_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.CustomerEdit.Size = New System.Drawing.Size(419, 38)
        Me.CustomerEdit.StyleController = Me.LayoutControl
        Me.CustomerEdit.TabIndex = 1
        '
        'CancelPaymentButton
        '
        Me.CancelPaymentButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelPaymentButton.Image = ImageResources.CancelIcon
        Me.CancelPaymentButton.Location = New System.Drawing.Point(12, 366)
        Me.CancelPaymentButton.Name = ResourceStringResolver.GetString(358766544)
        Me.CancelPaymentButton.Size = New System.Drawing.Size(419, 38)
        Me.CancelPaymentButton.StyleController = Me.LayoutControl
        Me.CancelPaymentButton.TabIndex = 6
        Me.CancelPaymentButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'CreditCardButton
        '
        Me.CreditCardButton.Image = ImageResources.cartaCred_16
        Me.CreditCardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CreditCardButton.Location = New System.Drawing.Point(271, 281)
        Me.CreditCardButton.Name = "btnCRED"
        Me.CreditCardButton.Size = New System.Drawing.Size(160, 71)
        Me.CreditCardButton.StyleController = Me.LayoutControl
        Me.CreditCardButton.TabIndex = 5
        Me.CreditCardButton.Text = "C. CREDITO F12"
        '
        'BancomatButton
        '
        Me.BancomatButton.Image = ImageResources.atm_32
        Me.BancomatButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BancomatButton.Location = New System.Drawing.Point(156, 281)
        Me.BancomatButton.Name = "btnBancomat"
        Me.BancomatButton.Size = New System.Drawing.Size(111, 71)
        Me.BancomatButton.StyleController = Me.LayoutControl
        Me.BancomatButton.TabIndex = 4
        Me.BancomatButton.Text = "BANCOMAT F4"
        '
        'CashButton
        '
        Me.CashButton.Image = ImageResources.cash1_2
        Me.CashButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CashButton.Location = New System.Drawing.Point(12, 281)
        Me.CashButton.Name = "btnContanti"
        Me.CashButton.Size = New System.Drawing.Size(140, 71)
        Me.CashButton.StyleController = Me.LayoutControl
        Me.CashButton.TabIndex = 3
        Me.CashButton.Tag = "Contanti"
        Me.CashButton.Text = "CONTANTI F2"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Appearance.Image = ImageResources.itemSearch2_24
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.TitleLabel.IndentBetweenImageAndText = 10
        Me.TitleLabel.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Padding = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.TitleLabel.Size = New System.Drawing.Size(419, 46)
        Me.TitleLabel.StyleController = Me.LayoutControl
        Me.TitleLabel.TabIndex = 3
        Me.TitleLabel.Text = "DATI ARTICOLO"
        '
        'AmountEdit
        '
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(12, 230)
        Me.AmountEdit.Name = "txtConto"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountEdit.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AmountEdit.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "N2"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.AmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(419, 36)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 2
        '
        'ItemGrid
        '
        Me.ItemGrid.SetNegative(False)
        Me.ItemGrid.Location = New System.Drawing.Point(435, 12)
        Me.ItemGrid.Name = "tick"
        Me.ItemGrid.Size = New System.Drawing.Size(421, 392)
        Me.ItemGrid.TabIndex = 4
        Me.ItemGrid.TabStop = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.AmountItem, Me.TitleItem, Me.CashItem, Me.BancomatItem, Me.CreditCardItem, Me.TopSpacer, Me.BottomSpacer, Me.CancelItem, Me.MiddleSpacer, Me.CustomerItem, Me.FooterSpacer, Me.BalanceItem})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(868, 416)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ItemGrid
        Me.GridItem.CustomizationFormText = "LayoutControlItem5"
        Me.GridItem.Location = New System.Drawing.Point(423, 0)
        Me.GridItem.Name = "LayoutControlItem5"
        Me.GridItem.Size = New System.Drawing.Size(425, 396)
        Me.GridItem.Text = "LayoutControlItem5"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'AmountItem
        '
        Me.AmountItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.AmountItem.AppearanceItemCaption.Options.UseFont = True
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = ResourceStringResolver.GetString(358765234)
        Me.AmountItem.Location = New System.Drawing.Point(0, 190)
        Me.AmountItem.Name = ResourceStringResolver.GetString(358765228)
        Me.AmountItem.Size = New System.Drawing.Size(423, 68)
        Me.AmountItem.Text = ResourceStringResolver.GetString(358765234)
        Me.AmountItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.AmountItem.TextSize = New System.Drawing.Size(141, 25)
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleLabel
        Me.TitleItem.CustomizationFormText = "LayoutControlItem9"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "LayoutControlItem9"
        Me.TitleItem.Size = New System.Drawing.Size(423, 50)
        Me.TitleItem.Text = "LayoutControlItem9"
        Me.TitleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TitleItem.TextToControlDistance = 0
        Me.TitleItem.TextVisible = False
        '
        'CashItem
        '
        Me.CashItem.Control = Me.CashButton
        Me.CashItem.CustomizationFormText = "LayoutControlItem7"
        Me.CashItem.Location = New System.Drawing.Point(0, 269)
        Me.CashItem.Name = "LayoutControlItem7"
        Me.CashItem.Size = New System.Drawing.Size(144, 75)
        Me.CashItem.Text = "LayoutControlItem7"
        Me.CashItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CashItem.TextToControlDistance = 0
        Me.CashItem.TextVisible = False
        '
        'BancomatItem
        '
        Me.BancomatItem.Control = Me.BancomatButton
        Me.BancomatItem.CustomizationFormText = "LayoutControlItem4"
        Me.BancomatItem.Location = New System.Drawing.Point(144, 269)
        Me.BancomatItem.Name = "LayoutControlItem4"
        Me.BancomatItem.Size = New System.Drawing.Size(115, 75)
        Me.BancomatItem.Text = "LayoutControlItem4"
        Me.BancomatItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BancomatItem.TextToControlDistance = 0
        Me.BancomatItem.TextVisible = False
        '
        'CreditCardItem
        '
        Me.CreditCardItem.Control = Me.CreditCardButton
        Me.CreditCardItem.CustomizationFormText = "LayoutControlItem12"
        Me.CreditCardItem.Location = New System.Drawing.Point(259, 269)
        Me.CreditCardItem.Name = "LayoutControlItem12"
        Me.CreditCardItem.Size = New System.Drawing.Size(164, 75)
        Me.CreditCardItem.Text = "LayoutControlItem12"
        Me.CreditCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CreditCardItem.TextToControlDistance = 0
        Me.CreditCardItem.TextVisible = False
        '
        'TopSpacer
        '
        Me.TopSpacer.AllowHotTrack = False
        Me.TopSpacer.CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.TopSpacer.Location = New System.Drawing.Point(0, 258)
        Me.TopSpacer.Name = ResourceStringResolver.GetString(358639172)
        Me.TopSpacer.Size = New System.Drawing.Size(423, 11)
        Me.TopSpacer.Text = ResourceStringResolver.GetString(358639172)
        Me.TopSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpacer
        '
        Me.BottomSpacer.AllowHotTrack = False
        Me.BottomSpacer.CustomizationFormText = "EmptySpaceItem3"
        Me.BottomSpacer.Location = New System.Drawing.Point(0, 344)
        Me.BottomSpacer.Name = "EmptySpaceItem3"
        Me.BottomSpacer.Size = New System.Drawing.Size(423, 10)
        Me.BottomSpacer.Text = "EmptySpaceItem3"
        Me.BottomSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelPaymentButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.CancelItem.Location = New System.Drawing.Point(0, 354)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644934)
        Me.CancelItem.Size = New System.Drawing.Size(423, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644934)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'MiddleSpacer
        '
        Me.MiddleSpacer.AllowHotTrack = False
        Me.MiddleSpacer.CustomizationFormText = "EmptySpaceItem1"
        Me.MiddleSpacer.Location = New System.Drawing.Point(0, 50)
        Me.MiddleSpacer.Name = "EmptySpaceItem1"
        Me.MiddleSpacer.Size = New System.Drawing.Size(423, 10)
        Me.MiddleSpacer.Text = "EmptySpaceItem1"
        Me.MiddleSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'CustomerItem
        '
        Me.CustomerItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CustomerItem.AppearanceItemCaption.Options.UseFont = True
        Me.CustomerItem.Control = Me.CustomerEdit
        Me.CustomerItem.CustomizationFormText = ResourceStringResolver.GetString(358710736)
        Me.CustomerItem.Location = New System.Drawing.Point(0, 112)
        Me.CustomerItem.Name = ResourceStringResolver.GetString(358645061)
        Me.CustomerItem.Size = New System.Drawing.Size(423, 62)
        Me.CustomerItem.Text = ResourceStringResolver.GetString(358710736)
        Me.CustomerItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CustomerItem.TextSize = New System.Drawing.Size(141, 17)
        '
        'FooterSpacer
        '
        Me.FooterSpacer.AllowHotTrack = False
        Me.FooterSpacer.CustomizationFormText = ResourceStringResolver.GetString(358639038)
        Me.FooterSpacer.Location = New System.Drawing.Point(0, 174)
        Me.FooterSpacer.Name = ResourceStringResolver.GetString(358639038)
        Me.FooterSpacer.Size = New System.Drawing.Size(423, 16)
        Me.FooterSpacer.Text = ResourceStringResolver.GetString(358639038)
        Me.FooterSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'BalanceItem
        '
        Me.BalanceItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BalanceItem.AppearanceItemCaption.Options.UseFont = True
        Me.BalanceItem.Control = Me.BalanceEdit
        Me.BalanceItem.CustomizationFormText = ResourceStringResolver.GetString(358765213)
        Me.BalanceItem.Location = New System.Drawing.Point(0, 60)
        Me.BalanceItem.Name = ResourceStringResolver.GetString(358644799)
        Me.BalanceItem.Size = New System.Drawing.Size(423, 52)
        Me.BalanceItem.Text = ResourceStringResolver.GetString(358765213)
        Me.BalanceItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.BalanceItem.TextSize = New System.Drawing.Size(141, 17)
        '
        'DesignSession
        '
        Me.DesignSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DesignSession.TrackPropertiesModifications = False
        '
        'PaymentForm4
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 416)
        Me.Controls.Add(Me.LayoutControl)
        Me.KeyPreview = True
        Me.Name = "puacconto"
        Me.Text = "Acconto su ordini WEB"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BancomatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DesignSession, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemGrid As NumericKeypad
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreditCardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BancomatButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CashButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CashItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BancomatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreditCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelPaymentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TopSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MiddleSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CustomerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FooterSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DesignSession As DevExpress.Xpo.Session
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceItem As DevExpress.XtraLayout.LayoutControlItem
End Class
