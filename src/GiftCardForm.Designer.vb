Imports DevExpress.XtraEditors.DXErrorProvider

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GiftCardForm
    Inherits ToolbarForm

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
    Friend WithEvents giftCoh As DevExpress.Xpo.XPCollection
    Friend WithEvents giftCo As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents txtBarcoh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDataEcoh As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDescco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCategorie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lcgGeneralicoh As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgMainco As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ciDataEco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ciSku As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dxta As DXValidationProvider
    Friend WithEvents lciReturnCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGenera As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.giftCoh = New DevExpress.Xpo.XPCollection(Me.components)
        Me.giftCo = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.btnGenera = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBarcoh = New DevExpress.XtraEditors.TextEdit()
        Me.txtDataEcoh = New DevExpress.XtraEditors.DateEdit()
        Me.txtDescco = New DevExpress.XtraEditors.TextEdit()
        Me.txtCategorie = New DevExpress.XtraEditors.TextEdit()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.lcgGeneralicoh = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgMainco = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ciDataEco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciReturnCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ciSku = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dxta = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.giftCoh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.giftCo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.giftCo.SuspendLayout()
        CType(Me.txtBarcoh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataEcoh.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataEcoh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGeneralicoh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgMainco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ciDataEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReturnCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ciSku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'giftCoh
        '
        Me.giftCoh.LoadingEnabled = False
        Me.giftCoh.ObjectType = GetType(CALTEVEX.COM.dati.giftCard)
        Me.giftCoh.Session = Me.GetSession()
        '
        'giftCo
        '
        Me.giftCo.Controls.Add(Me.btnGenera)
        Me.giftCo.Controls.Add(Me.txtBarcoh)
        Me.giftCo.Controls.Add(Me.txtDataEcoh)
        Me.giftCo.Controls.Add(Me.txtDescco)
        Me.giftCo.Controls.Add(Me.txtCategorie)
        Me.giftCo.Controls.Add(Me.txtNote)
        Me.giftCo.Controls.Add(Me.TextEdit5)
        Me.giftCo.DataSource = Me.giftCoh
        Me.giftCo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.giftCo.Location = New System.Drawing.Point(0, 55)
        Me.giftCo.Name = "giftCo"
        Me.giftCo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-688, 458, 250, 350)
        Me.giftCo.Root = Me.lcgGeneralicoh
        Me.giftCo.Size = New System.Drawing.Size(727, 247)
        Me.giftCo.TabIndex = 5
        Me.giftCo.Text = "giftCo"
        '
        'btnGenera
        '
        Me.btnGenera.Image = ImageResources.aagg
        Me.btnGenera.Location = New System.Drawing.Point(444, 12)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(177, 22)
        Me.btnGenera.StyleController = Me.giftCo
        Me.btnGenera.TabIndex = 10
        Me.btnGenera.Text = "Genera Nuovo Barcode"
        '
        'txtBarcoh
        '
        Me.txtBarcoh.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.giftCoh, "bCode", True))
        Me.txtBarcoh.Location = New System.Drawing.Point(87, 12)
        Me.txtBarcoh.MenuManager = Me.GetBarManager()
        Me.txtBarcoh.Name = "txtBarcoh"
        Me.txtBarcoh.Size = New System.Drawing.Size(274, 20)
        Me.txtBarcoh.StyleController = Me.giftCo
        Me.txtBarcoh.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Inserisci un valore alfanumerico"
        Me.dxta.SetValidationRule(Me.txtBarcoh, ConditionValidationRule1)
        '
        'txtDataEcoh
        '
        Me.txtDataEcoh.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.giftCoh, "validaAl", True))
        Me.txtDataEcoh.EditValue = Nothing
        Me.txtDataEcoh.Location = New System.Drawing.Point(87, 38)
        Me.txtDataEcoh.MenuManager = Me.GetBarManager()
        Me.txtDataEcoh.Name = "txtDataEcoh"
        Me.txtDataEcoh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataEcoh.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataEcoh.Size = New System.Drawing.Size(274, 20)
        Me.txtDataEcoh.StyleController = Me.giftCo
        Me.txtDataEcoh.TabIndex = 5
        Me.txtDataEcoh.TabStop = False
        '
        'txtDescco
        '
        Me.txtDescco.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.giftCoh, "descrizione", True))
        Me.txtDescco.Location = New System.Drawing.Point(87, 62)
        Me.txtDescco.MenuManager = Me.GetBarManager()
        Me.txtDescco.Name = "txtDescco"
        Me.txtDescco.Properties.MaxLength = 100
        Me.txtDescco.Size = New System.Drawing.Size(274, 20)
        Me.txtDescco.StyleController = Me.giftCo
        Me.txtDescco.TabIndex = 7
        '
        'txtCategorie
        '
        Me.txtCategorie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.giftCoh, "categoria", True))
        Me.txtCategorie.Location = New System.Drawing.Point(440, 62)
        Me.txtCategorie.MenuManager = Me.GetBarManager()
        Me.txtCategorie.Name = "txtCategorie"
        Me.txtCategorie.Properties.MaxLength = 100
        Me.txtCategorie.Size = New System.Drawing.Size(275, 20)
        Me.txtCategorie.StyleController = Me.giftCo
        Me.txtCategorie.TabIndex = 8
        '
        'txtNote
        '
        Me.txtNote.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.giftCoh, "note", True))
        Me.txtNote.Location = New System.Drawing.Point(87, 86)
        Me.txtNote.MenuManager = Me.GetBarManager()
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Properties.MaxLength = 500
        Me.txtNote.Size = New System.Drawing.Size(628, 149)
        Me.txtNote.StyleController = Me.giftCo
        Me.txtNote.TabIndex = 9
        '
        'TextEdit5
        '
        Me.TextEdit5.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.giftCoh, "importoIniziale", True))
        Me.TextEdit5.Location = New System.Drawing.Point(440, 38)
        Me.TextEdit5.MenuManager = Me.GetBarManager()
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.DisplayFormat.FormatString = "d0"
        Me.TextEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit5.Properties.EditFormat.FormatString = "d0"
        Me.TextEdit5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit5.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit5.StyleController = Me.giftCo
        Me.TextEdit5.TabIndex = 6
        '
        'lcgGeneralicoh
        '
        Me.lcgGeneralicoh.CustomizationFormText = "lcgGeneralicoh"
        Me.lcgGeneralicoh.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGeneralicoh.GroupBordersVisible = False
        Me.lcgGeneralicoh.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgMainco})
        Me.lcgGeneralicoh.Location = New System.Drawing.Point(0, 0)
        Me.lcgGeneralicoh.Name = "lcgGeneralicoh"
        Me.lcgGeneralicoh.Size = New System.Drawing.Size(727, 247)
        Me.lcgGeneralicoh.Text = "lcgGeneralicoh"
        Me.lcgGeneralicoh.TextVisible = False
        '
        'lcgMainco
        '
        Me.lcgMainco.AllowDrawBackground = False
        Me.lcgMainco.CustomizationFormText = "lcgMainco"
        Me.lcgMainco.GroupBordersVisible = False
        Me.lcgMainco.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem12, Me.ciDataEco, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciReturnCode, Me.ciSku})
        Me.lcgMainco.Location = New System.Drawing.Point(0, 0)
        Me.lcgMainco.Name = "lcgMainco"
        Me.lcgMainco.Size = New System.Drawing.Size(707, 227)
        Me.lcgMainco.Text = "lcgMainco"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtBarcoh
        Me.LayoutControlItem1.CustomizationFormText = "Barcode: *"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "ciTitoli"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(353, 26)
        Me.LayoutControlItem1.Text = "Barcode: *"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtDataEcoh
        Me.LayoutControlItem12.CustomizationFormText = "Data di scadenza: "
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem12.Name = "lciDataScad"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem12.Text = "Data di scadenza: "
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(72, 13)
        '
        'ciDataEco
        '
        Me.ciDataEco.Control = Me.txtDescco
        Me.ciDataEco.CustomizationFormText = "Descrizione: *"
        Me.ciDataEco.Location = New System.Drawing.Point(0, 50)
        Me.ciDataEco.Name = "ciDataEco"
        Me.ciDataEco.Size = New System.Drawing.Size(353, 24)
        Me.ciDataEco.Text = "Descrizione: *"
        Me.ciDataEco.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem2.Control = Me.txtNote
        Me.LayoutControlItem2.CustomizationFormText = "Note: *"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem2.Name = "ciIndirizzo"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(707, 153)
        Me.LayoutControlItem2.Text = "Note: *"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGenera
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(432, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(181, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(353, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(79, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(613, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(94, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciReturnCode
        '
        Me.lciReturnCode.Control = Me.txtCategorie
        Me.lciReturnCode.CustomizationFormText = "Categorie:"
        Me.lciReturnCode.Location = New System.Drawing.Point(353, 50)
        Me.lciReturnCode.Name = "lciReturnCode"
        Me.lciReturnCode.Size = New System.Drawing.Size(354, 24)
        Me.lciReturnCode.Text = "Categorie:"
        Me.lciReturnCode.TextSize = New System.Drawing.Size(72, 13)
        '
        'ciSku
        '
        Me.ciSku.Control = Me.TextEdit5
        Me.ciSku.CustomizationFormText = "Importo iniziale:"
        Me.ciSku.Location = New System.Drawing.Point(353, 26)
        Me.ciSku.Name = "ciSku"
        Me.ciSku.Size = New System.Drawing.Size(354, 24)
        Me.ciSku.Text = "Importo iniziale:"
        Me.ciSku.TextSize = New System.Drawing.Size(72, 13)
        '
        'gift_card
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.giftCo)
        Me.Name = "gift_card"
        Me.Text = "Gift Card"
        Me.Controls.SetChildIndex(Me.giftCo, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.giftCoh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.giftCo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.giftCo.ResumeLayout(False)
        CType(Me.txtBarcoh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataEcoh.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataEcoh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGeneralicoh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgMainco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ciDataEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReturnCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ciSku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
