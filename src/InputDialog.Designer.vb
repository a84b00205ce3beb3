<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputDialog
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.InputTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButtonControl = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LogoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.InputItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WebsiteLinkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FooterSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.InputTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteLinkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.WebsiteLink)
        Me.LayoutControl.Controls.Add(Me.InputTextEdit)
        Me.LayoutControl.Controls.Add(Me.TitleLabel)
        Me.LayoutControl.Controls.Add(Me.DescriptionLabel)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButtonControl)
        Me.LayoutControl.Controls.Add(Me.LogoPicture)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1070, 184, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(593, 237)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'WebsiteLink
        '
        Me.WebsiteLink.Location = New System.Drawing.Point(65, 73)
        Me.WebsiteLink.Name = "linkEmail"
        Me.WebsiteLink.Size = New System.Drawing.Size(516, 20)
        Me.WebsiteLink.TabIndex = 10
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = "http://www.gestionale-esempio.example/ita/richiesta-numeri-di-serie-customer-care.php"
        '
        'InputTextEdit
        '
        Me.InputTextEdit.Location = New System.Drawing.Point(12, 113)
        Me.InputTextEdit.Name = "TextEdit_PersonaRiferimento"
        Me.InputTextEdit.Size = New System.Drawing.Size(569, 20)
        Me.InputTextEdit.StyleController = Me.LayoutControl
        Me.InputTextEdit.TabIndex = 9
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(65, 12)
        Me.TitleLabel.Name = "LabelControl2"
        Me.TitleLabel.Size = New System.Drawing.Size(516, 13)
        Me.TitleLabel.StyleController = Me.LayoutControl
        Me.TitleLabel.TabIndex = 8
        Me.TitleLabel.Text = "Richiesta numeri di serie"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.DescriptionLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DescriptionLabel.Location = New System.Drawing.Point(65, 29)
        Me.DescriptionLabel.Name = "LabelControl1"
        Me.DescriptionLabel.Size = New System.Drawing.Size(516, 40)
        Me.DescriptionLabel.StyleController = Me.LayoutControl
        Me.DescriptionLabel.TabIndex = 7
        Me.DescriptionLabel.Text = "Compila online il form di richiesta numeri di serie. Ci occorreranno meno di 3 mi" & _
            "nuti e renderai il lavoro del nostro customer care più facile e veloce.                " & _
            "      "
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(298, 187)
        Me.OkButton.Name = "SimpleButton_Conferma"
        Me.OkButton.Size = New System.Drawing.Size(283, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "Conferma"
        '
        'CancelButtonControl
        '
        Me.CancelButtonControl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButtonControl.Image = ImageResources.CancelIcon
        Me.CancelButtonControl.Location = New System.Drawing.Point(12, 187)
        Me.CancelButtonControl.Name = "SimpleButton1"
        Me.CancelButtonControl.Size = New System.Drawing.Size(282, 38)
        Me.CancelButtonControl.StyleController = Me.LayoutControl
        Me.CancelButtonControl.TabIndex = 5
        Me.CancelButtonControl.Text = "Cancella"
        '
        'LogoPicture
        '
        Me.LogoPicture.Location = New System.Drawing.Point(12, 12)
        Me.LogoPicture.Name = "PictureEdit1"
        Me.LogoPicture.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LogoPicture.Properties.Appearance.Options.UseBackColor = True
        Me.LogoPicture.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LogoPicture.Size = New System.Drawing.Size(49, 44)
        Me.LogoPicture.StyleController = Me.LayoutControl
        Me.LogoPicture.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LogoItem, Me.ContentGroup, Me.DescriptionItem, Me.TitleItem, Me.WebsiteLinkItem, Me.FooterSpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(593, 237)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'LogoItem
        '
        Me.LogoItem.Control = Me.LogoPicture
        Me.LogoItem.CustomizationFormText = "Immagine"
        Me.LogoItem.Location = New System.Drawing.Point(0, 0)
        Me.LogoItem.Name = "Immagine"
        Me.LogoItem.Size = New System.Drawing.Size(53, 48)
        Me.LogoItem.Text = "Immagine"
        Me.LogoItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LogoItem.TextToControlDistance = 0
        Me.LogoItem.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CancelButtonItem, Me.OkButtonItem, Me.SpacerItem, Me.InputItem})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 85)
        Me.ContentGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.ContentGroup.Size = New System.Drawing.Size(573, 132)
        Me.ContentGroup.Text = ResourceStringResolver.GetString(358746363)
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButtonControl
        Me.CancelButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 90)
        Me.CancelButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.CancelButtonItem.Size = New System.Drawing.Size(286, 42)
        Me.CancelButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.OkButtonItem.Location = New System.Drawing.Point(286, 90)
        Me.OkButtonItem.Name = ResourceStringResolver.GetString(358644922)
        Me.OkButtonItem.Size = New System.Drawing.Size(287, 42)
        Me.OkButtonItem.Text = ResourceStringResolver.GetString(358644922)
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(0, 40)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(573, 50)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'InputItem
        '
        Me.InputItem.Control = Me.InputTextEdit
        Me.InputItem.CustomizationFormText = "Indirizzo e-mail:"
        Me.InputItem.Location = New System.Drawing.Point(0, 0)
        Me.InputItem.Name = "PersonaRiferimento"
        Me.InputItem.Size = New System.Drawing.Size(573, 40)
        Me.InputItem.Text = "Indirizzo e-mail:"
        Me.InputItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.InputItem.TextSize = New System.Drawing.Size(163, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionLabel
        Me.DescriptionItem.CustomizationFormText = "Descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(53, 17)
        Me.DescriptionItem.MinSize = New System.Drawing.Size(14, 17)
        Me.DescriptionItem.Name = "Descrizione"
        Me.DescriptionItem.Size = New System.Drawing.Size(520, 44)
        Me.DescriptionItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.DescriptionItem.Text = "Descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DescriptionItem.TextToControlDistance = 0
        Me.DescriptionItem.TextVisible = False
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleLabel
        Me.TitleItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.TitleItem.Location = New System.Drawing.Point(53, 0)
        Me.TitleItem.Name = ResourceStringResolver.GetString(358644872)
        Me.TitleItem.Size = New System.Drawing.Size(520, 17)
        Me.TitleItem.Text = ResourceStringResolver.GetString(358644872)
        Me.TitleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TitleItem.TextToControlDistance = 0
        Me.TitleItem.TextVisible = False
        '
        'WebsiteLinkItem
        '
        Me.WebsiteLinkItem.Control = Me.WebsiteLink
        Me.WebsiteLinkItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.WebsiteLinkItem.Location = New System.Drawing.Point(53, 61)
        Me.WebsiteLinkItem.Name = ResourceStringResolver.GetString(358644934)
        Me.WebsiteLinkItem.Size = New System.Drawing.Size(520, 24)
        Me.WebsiteLinkItem.Text = ResourceStringResolver.GetString(358644934)
        Me.WebsiteLinkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.WebsiteLinkItem.TextToControlDistance = 0
        Me.WebsiteLinkItem.TextVisible = False
        '
        'FooterSpacerItem
        '
        Me.FooterSpacerItem.AllowHotTrack = False
        Me.FooterSpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.FooterSpacerItem.Location = New System.Drawing.Point(0, 48)
        Me.FooterSpacerItem.Name = "EmptySpaceItem1"
        Me.FooterSpacerItem.Size = New System.Drawing.Size(53, 37)
        Me.FooterSpacerItem.Text = "EmptySpaceItem1"
        Me.FooterSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'InputDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 237)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "Update_SN"
        Me.SetAutoMaximized(True)
        Me.Text = "Richiedi nuovi numeri di serie"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.InputTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteLinkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonControl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LogoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InputTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents WebsiteLinkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FooterSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
