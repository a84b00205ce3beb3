<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GiftCardPaymentForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GiftCardPaymentForm))
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExpiryDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValidUntilEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReleaseDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CashButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BancomatButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemainingBalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CreditCardButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DocumentControl = New NumericKeypad()
        Me.DocumentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DocumentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RemainingItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ReleaseDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExpiryDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HolderItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidUntilItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BalanceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferenceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BancomatItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CashItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CreditCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CloseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XpoSession = New DevExpress.Xpo.Session(Me.components)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.HolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidUntilEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReleaseDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemainingBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemainingItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReleaseDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HolderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidUntilItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BancomatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoSession, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.CloseButton)
        Me.MainLayout.Controls.Add(Me.HolderEdit)
        Me.MainLayout.Controls.Add(Me.ReferenceEdit)
        Me.MainLayout.Controls.Add(Me.NoteEdit)
        Me.MainLayout.Controls.Add(Me.BalanceEdit)
        Me.MainLayout.Controls.Add(Me.ExpiryDateEdit)
        Me.MainLayout.Controls.Add(Me.ValidUntilEdit)
        Me.MainLayout.Controls.Add(Me.ReleaseDateEdit)
        Me.MainLayout.Controls.Add(Me.CashButton)
        Me.MainLayout.Controls.Add(Me.BancomatButton)
        Me.MainLayout.Controls.Add(Me.RemainingBalanceEdit)
        Me.MainLayout.Controls.Add(Me.CreditCardButton)
        Me.MainLayout.Controls.Add(Me.CodeEdit)
        Me.MainLayout.Controls.Add(Me.AmountEdit)
        Me.MainLayout.Controls.Add(Me.DocumentControl)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DocumentGroup})
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(201, 583, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(565, 495)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(459, 406)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CloseButton.Name = "txbCliente"
        Me.CloseButton.Padding = New System.Windows.Forms.Padding(12, 7, 6, 7)
        Me.CloseButton.Size = New System.Drawing.Size(94, 77)
        Me.CloseButton.StyleController = Me.MainLayout
        Me.CloseButton.TabIndex = 17
        Me.CloseButton.Text = "OK"
        '
        'HolderEdit
        '
        Me.HolderEdit.Location = New System.Drawing.Point(113, 138)
        Me.HolderEdit.Name = "txnGiftCard"
        Me.HolderEdit.Properties.ReadOnly = True
        Me.HolderEdit.Size = New System.Drawing.Size(433, 20)
        Me.HolderEdit.StyleController = Me.MainLayout
        Me.HolderEdit.TabIndex = 16
        Me.HolderEdit.TabStop = False
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Location = New System.Drawing.Point(12, 333)
        Me.ReferenceEdit.Name = "txxValoreNonUtilizzato"
        Me.ReferenceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ReferenceEdit.Properties.Appearance.Options.UseFont = True
        Me.ReferenceEdit.Size = New System.Drawing.Size(541, 30)
        Me.ReferenceEdit.StyleController = Me.MainLayout
        Me.ReferenceEdit.TabIndex = 15
        '
        'NoteEdit
        '
        Me.NoteEdit.Location = New System.Drawing.Point(12, 283)
        Me.NoteEdit.Name = "txvInData"
        Me.NoteEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.NoteEdit.Properties.Appearance.Options.UseFont = True
        Me.NoteEdit.Size = New System.Drawing.Size(541, 30)
        Me.NoteEdit.StyleController = Me.MainLayout
        Me.NoteEdit.TabIndex = 14
        '
        'BalanceEdit
        '
        Me.BalanceEdit.Location = New System.Drawing.Point(378, 162)
        Me.BalanceEdit.Name = "txtScadenza"
        Me.BalanceEdit.Properties.DisplayFormat.FormatString = "g"
        Me.BalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Size = New System.Drawing.Size(168, 20)
        Me.BalanceEdit.StyleController = Me.MainLayout
        Me.BalanceEdit.TabIndex = 13
        Me.BalanceEdit.TabStop = False
        '
        'ExpiryDateEdit
        '
        Me.ExpiryDateEdit.Location = New System.Drawing.Point(113, 186)
        Me.ExpiryDateEdit.Name = "txvRilasciataInData"
        Me.ExpiryDateEdit.Properties.DisplayFormat.FormatString = "g"
        Me.ExpiryDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ExpiryDateEdit.Properties.ReadOnly = True
        Me.ExpiryDateEdit.Size = New System.Drawing.Size(167, 20)
        Me.ExpiryDateEdit.StyleController = Me.MainLayout
        Me.ExpiryDateEdit.TabIndex = 12
        Me.ExpiryDateEdit.TabStop = False
        '
        'ValidUntilEdit
        '
        Me.ValidUntilEdit.Location = New System.Drawing.Point(378, 186)
        Me.ValidUntilEdit.Name = "txnIntestatario"
        Me.ValidUntilEdit.Properties.DisplayFormat.FormatString = "g"
        Me.ValidUntilEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ValidUntilEdit.Properties.ReadOnly = True
        Me.ValidUntilEdit.Size = New System.Drawing.Size(168, 20)
        Me.ValidUntilEdit.StyleController = Me.MainLayout
        Me.ValidUntilEdit.TabIndex = 11
        Me.ValidUntilEdit.TabStop = False
        '
        'ReleaseDateEdit
        '
        Me.ReleaseDateEdit.Location = New System.Drawing.Point(113, 162)
        Me.ReleaseDateEdit.Name = ResourceStringResolver.GetString(358904185)
        Me.ReleaseDateEdit.Properties.DisplayFormat.FormatString = "g"
        Me.ReleaseDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ReleaseDateEdit.Properties.ReadOnly = True
        Me.ReleaseDateEdit.Size = New System.Drawing.Size(167, 20)
        Me.ReleaseDateEdit.StyleController = Me.MainLayout
        Me.ReleaseDateEdit.TabIndex = 10
        Me.ReleaseDateEdit.TabStop = False
        '
        'CashButton
        '
        Me.CashButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CashButton.Appearance.Options.UseFont = True
        Me.CashButton.Image = CType(resources.GetObject("BtnFcf.Image"), System.Drawing.Image)
        Me.CashButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CashButton.Location = New System.Drawing.Point(12, 406)
        Me.CashButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CashButton.Name = "BtnFcf"
        Me.CashButton.Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.CashButton.Size = New System.Drawing.Size(112, 77)
        Me.CashButton.StyleController = Me.MainLayout
        Me.CashButton.TabIndex = 7
        Me.CashButton.Text = "Contanti"
        '
        'BancomatButton
        '
        Me.BancomatButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.BancomatButton.Appearance.Options.UseFont = True
        Me.BancomatButton.Image = CType(resources.GetObject("btnCFP.Image"), System.Drawing.Image)
        Me.BancomatButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BancomatButton.Location = New System.Drawing.Point(128, 406)
        Me.BancomatButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BancomatButton.Name = "btnCFP"
        Me.BancomatButton.Padding = New System.Windows.Forms.Padding(12, 7, 6, 7)
        Me.BancomatButton.Size = New System.Drawing.Size(109, 77)
        Me.BancomatButton.StyleController = Me.MainLayout
        Me.BancomatButton.TabIndex = 8
        Me.BancomatButton.Text = "Bancomat"
        '
        'RemainingBalanceEdit
        '
        Me.RemainingBalanceEdit.Location = New System.Drawing.Point(12, 233)
        Me.RemainingBalanceEdit.Name = "CF"
        Me.RemainingBalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.RemainingBalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.RemainingBalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RemainingBalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RemainingBalanceEdit.Properties.DisplayFormat.FormatString = "g"
        Me.RemainingBalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RemainingBalanceEdit.Properties.ReadOnly = True
        Me.RemainingBalanceEdit.Size = New System.Drawing.Size(541, 30)
        Me.RemainingBalanceEdit.StyleController = Me.MainLayout
        Me.RemainingBalanceEdit.TabIndex = 7
        Me.RemainingBalanceEdit.TabStop = False
        '
        'CreditCardButton
        '
        Me.CreditCardButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CreditCardButton.Appearance.Options.UseFont = True
        Me.CreditCardButton.Image = CType(resources.GetObject("CFS.Image"), System.Drawing.Image)
        Me.CreditCardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CreditCardButton.Location = New System.Drawing.Point(241, 406)
        Me.CreditCardButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CreditCardButton.Name = "CFS"
        Me.CreditCardButton.Padding = New System.Windows.Forms.Padding(12, 7, 6, 7)
        Me.CreditCardButton.Size = New System.Drawing.Size(116, 77)
        Me.CreditCardButton.StyleController = Me.MainLayout
        Me.CreditCardButton.TabIndex = 9
        Me.CreditCardButton.Text = "Credito"
        '
        'CodeEdit
        '
        Me.CodeEdit.EnterMoveNextControl = True
        Me.CodeEdit.Location = New System.Drawing.Point(12, 78)
        Me.CodeEdit.Name = "txxValorePagamento"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Size = New System.Drawing.Size(541, 30)
        Me.CodeEdit.StyleController = Me.MainLayout
        Me.CodeEdit.TabIndex = 6
        '
        'AmountEdit
        '
        Me.AmountEdit.Location = New System.Drawing.Point(12, 28)
        Me.AmountEdit.Name = "txnValoreDocumento"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "g"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Size = New System.Drawing.Size(541, 30)
        Me.AmountEdit.StyleController = Me.MainLayout
        Me.AmountEdit.TabIndex = 5
        Me.AmountEdit.TabStop = False
        '
        'DocumentControl
        '
        Me.DocumentControl.SetNegative(False)
        Me.DocumentControl.Location = New System.Drawing.Point(419, 12)
        Me.DocumentControl.Name = "XtraEmissioneDocumentoEstesa1"
        Me.DocumentControl.Size = New System.Drawing.Size(456, 471)
        Me.DocumentControl.TabIndex = 4
        Me.DocumentControl.TabStop = False
        '
        'DocumentGroup
        '
        Me.DocumentGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.DocumentGroup.GroupBordersVisible = False
        Me.DocumentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DocumentItem})
        Me.DocumentGroup.Location = New System.Drawing.Point(407, 0)
        Me.DocumentGroup.Name = "LayoutControlGroup1"
        Me.DocumentGroup.Size = New System.Drawing.Size(460, 475)
        Me.DocumentGroup.Text = "LayoutControlGroup1"
        Me.DocumentGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'DocumentItem
        '
        Me.DocumentItem.Control = Me.DocumentControl
        Me.DocumentItem.CustomizationFormText = "EmptySpaceItem8"
        Me.DocumentItem.Location = New System.Drawing.Point(0, 0)
        Me.DocumentItem.Name = "EmptySpaceItem8"
        Me.DocumentItem.Size = New System.Drawing.Size(460, 475)
        Me.DocumentItem.Text = "EmptySpaceItem8"
        Me.DocumentItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DocumentItem.TextToControlDistance = 0
        Me.DocumentItem.TextVisible = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Nome_Cliente"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup, Me.SpacerItem, Me.BancomatItem, Me.CashItem, Me.CreditCardItem, Me.ButtonSpacer, Me.CloseItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Nome_Cliente"
        Me.RootGroup.Size = New System.Drawing.Size(565, 495)
        Me.RootGroup.Text = "Nome_Cliente"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AmountItem, Me.CodeItem, Me.RemainingItem, Me.PaymentGroup, Me.NoteItem, Me.ReferenceItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.DetailsGroup.Size = New System.Drawing.Size(545, 355)
        Me.DetailsGroup.Text = ResourceStringResolver.GetString(358746363)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = "Quantita"
        Me.AmountItem.Location = New System.Drawing.Point(0, 0)
        Me.AmountItem.Name = "LayoutControlItem30"
        Me.AmountItem.Size = New System.Drawing.Size(545, 50)
        Me.AmountItem.Text = "Costo Articolo"
        Me.AmountItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.AmountItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "Codice a barre"
        Me.CodeItem.Location = New System.Drawing.Point(0, 50)
        Me.CodeItem.Name = "LayoutControlItem26"
        Me.CodeItem.Size = New System.Drawing.Size(545, 50)
        Me.CodeItem.Text = "Codice a barre"
        Me.CodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CodeItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'RemainingItem
        '
        Me.RemainingItem.Control = Me.RemainingBalanceEdit
        Me.RemainingItem.CustomizationFormText = "Caratteri rimanenti: "
        Me.RemainingItem.Location = New System.Drawing.Point(0, 205)
        Me.RemainingItem.Name = "LayoutControlItem7"
        Me.RemainingItem.Size = New System.Drawing.Size(545, 50)
        Me.RemainingItem.Text = "Caratteri rimanenti: "
        Me.RemainingItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.RemainingItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'PaymentGroup
        '
        Me.PaymentGroup.CustomizationFormText = "LayoutControlGroup_Senza Nome"
        Me.PaymentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ReleaseDateItem, Me.ExpiryDateItem, Me.HolderItem, Me.ValidUntilItem, Me.BalanceItem})
        Me.PaymentGroup.Location = New System.Drawing.Point(0, 100)
        Me.PaymentGroup.Name = "LayoutControlGroup_Senza_Nome"
        Me.PaymentGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.PaymentGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.PaymentGroup.Size = New System.Drawing.Size(545, 105)
        Me.PaymentGroup.Text = "LayoutControlGroup_Senza_Nome"
        '
        'ReleaseDateItem
        '
        Me.ReleaseDateItem.Control = Me.ReleaseDateEdit
        Me.ReleaseDateItem.CustomizationFormText = "Valore"
        Me.ReleaseDateItem.Location = New System.Drawing.Point(0, 24)
        Me.ReleaseDateItem.Name = "LayoutControlItem27"
        Me.ReleaseDateItem.Size = New System.Drawing.Size(265, 24)
        Me.ReleaseDateItem.Text = "Valore"
        Me.ReleaseDateItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'ExpiryDateItem
        '
        Me.ExpiryDateItem.Control = Me.ExpiryDateEdit
        Me.ExpiryDateItem.CustomizationFormText = "Scadenza"
        Me.ExpiryDateItem.Location = New System.Drawing.Point(0, 48)
        Me.ExpiryDateItem.Name = "LayoutControlItem31"
        Me.ExpiryDateItem.Size = New System.Drawing.Size(265, 24)
        Me.ExpiryDateItem.Text = "Rilasciato in data"
        Me.ExpiryDateItem.TextSize = New System.Drawing.Size(91, 13)
        Me.ExpiryDateItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'HolderItem
        '
        Me.HolderItem.Control = Me.HolderEdit
        Me.HolderItem.CustomizationFormText = "Data e ora "
        Me.HolderItem.Location = New System.Drawing.Point(0, 0)
        Me.HolderItem.Name = "LayoutControlItem1"
        Me.HolderItem.Size = New System.Drawing.Size(531, 24)
        Me.HolderItem.Text = "Intestatario"
        Me.HolderItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'ValidUntilItem
        '
        Me.ValidUntilItem.Control = Me.ValidUntilEdit
        Me.ValidUntilItem.CustomizationFormText = "N.ro documento "
        Me.ValidUntilItem.Location = New System.Drawing.Point(265, 48)
        Me.ValidUntilItem.Name = "LayoutControlItem2"
        Me.ValidUntilItem.Size = New System.Drawing.Size(266, 24)
        Me.ValidUntilItem.Text = "Rilasciata in data"
        Me.ValidUntilItem.TextSize = New System.Drawing.Size(91, 13)
        Me.ValidUntilItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BalanceItem
        '
        Me.BalanceItem.Control = Me.BalanceEdit
        Me.BalanceItem.CustomizationFormText = "Operatore:"
        Me.BalanceItem.Location = New System.Drawing.Point(265, 24)
        Me.BalanceItem.Name = "LayoutControlItem4"
        Me.BalanceItem.Size = New System.Drawing.Size(266, 24)
        Me.BalanceItem.Text = "Scadenza"
        Me.BalanceItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'NoteItem
        '
        Me.NoteItem.Control = Me.NoteEdit
        Me.NoteItem.CustomizationFormText = "Valore"
        Me.NoteItem.Location = New System.Drawing.Point(0, 255)
        Me.NoteItem.Name = "tfAData"
        Me.NoteItem.Size = New System.Drawing.Size(545, 50)
        Me.NoteItem.Text = "Valore utilizzato"
        Me.NoteItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NoteItem.TextSize = New System.Drawing.Size(91, 13)
        Me.NoteItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ReferenceItem
        '
        Me.ReferenceItem.Control = Me.ReferenceEdit
        Me.ReferenceItem.CustomizationFormText = "Valore non utilizzato"
        Me.ReferenceItem.Location = New System.Drawing.Point(0, 305)
        Me.ReferenceItem.Name = "LayoutControlItem3"
        Me.ReferenceItem.Size = New System.Drawing.Size(545, 50)
        Me.ReferenceItem.Text = "Valore non utilizzato"
        Me.ReferenceItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ReferenceItem.TextSize = New System.Drawing.Size(91, 13)
        Me.ReferenceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem18"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 355)
        Me.SpacerItem.Name = "EmptySpaceItem18"
        Me.SpacerItem.Size = New System.Drawing.Size(545, 39)
        Me.SpacerItem.Text = "EmptySpaceItem18"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'BancomatItem
        '
        Me.BancomatItem.Control = Me.BancomatButton
        Me.BancomatItem.CustomizationFormText = "LayoutControlItem5"
        Me.BancomatItem.Location = New System.Drawing.Point(116, 394)
        Me.BancomatItem.Name = "LayoutControlItem5"
        Me.BancomatItem.Size = New System.Drawing.Size(113, 81)
        Me.BancomatItem.Text = "LayoutControlItem5"
        Me.BancomatItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BancomatItem.TextToControlDistance = 0
        Me.BancomatItem.TextVisible = False
        '
        'CashItem
        '
        Me.CashItem.Control = Me.CashButton
        Me.CashItem.CustomizationFormText = "LayoutControlItem61"
        Me.CashItem.Location = New System.Drawing.Point(0, 394)
        Me.CashItem.Name = "LayoutControlItem61"
        Me.CashItem.Size = New System.Drawing.Size(116, 81)
        Me.CashItem.Text = "LayoutControlItem61"
        Me.CashItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CashItem.TextToControlDistance = 0
        Me.CashItem.TextVisible = False
        '
        'CreditCardItem
        '
        Me.CreditCardItem.Control = Me.CreditCardButton
        Me.CreditCardItem.CustomizationFormText = "lciCliente"
        Me.CreditCardItem.Location = New System.Drawing.Point(229, 394)
        Me.CreditCardItem.Name = "lciCliente"
        Me.CreditCardItem.Size = New System.Drawing.Size(120, 81)
        Me.CreditCardItem.Text = "lciCliente"
        Me.CreditCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CreditCardItem.TextToControlDistance = 0
        Me.CreditCardItem.TextVisible = False
        '
        'ButtonSpacer
        '
        Me.ButtonSpacer.AllowHotTrack = False
        Me.ButtonSpacer.CustomizationFormText = "EmptySpaceItem1"
        Me.ButtonSpacer.Location = New System.Drawing.Point(349, 394)
        Me.ButtonSpacer.Name = "EmptySpaceItem1"
        Me.ButtonSpacer.Size = New System.Drawing.Size(98, 81)
        Me.ButtonSpacer.Text = "EmptySpaceItem1"
        Me.ButtonSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'CloseItem
        '
        Me.CloseItem.Control = Me.CloseButton
        Me.CloseItem.CustomizationFormText = "btbOK"
        Me.CloseItem.Location = New System.Drawing.Point(447, 394)
        Me.CloseItem.MinSize = New System.Drawing.Size(69, 65)
        Me.CloseItem.Name = "LayoutControlItem8"
        Me.CloseItem.Size = New System.Drawing.Size(98, 81)
        Me.CloseItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CloseItem.Text = "btbOK"
        Me.CloseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseItem.TextToControlDistance = 0
        Me.CloseItem.TextVisible = False
        '
        'XpoSession
        '
        Me.XpoSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.XpoSession.TrackPropertiesModifications = False
        '
        'frmCambiaValore
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 495)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "frmCambiaValore"
        Me.Text = "Pagamento anticipato"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.HolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidUntilEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReleaseDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemainingBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemainingItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReleaseDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HolderItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidUntilItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BancomatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoSession, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RemainingBalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentControl As NumericKeypad
    Friend WithEvents DocumentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RemainingItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CashButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BancomatButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CreditCardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BancomatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CashItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreditCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExpiryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidUntilEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReleaseDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ReleaseDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidUntilItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExpiryDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpoSession As DevExpress.Xpo.Session
    Friend WithEvents HolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HolderItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DocumentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ButtonSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CloseItem As DevExpress.XtraLayout.LayoutControlItem
End Class
