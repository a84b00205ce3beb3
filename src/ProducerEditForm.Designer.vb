<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProducerEditForm
    Inherits ToolbarForm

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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProducerEditForm))
        Me.DataLayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ImageEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.IdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.DescriptionGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ImageItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BrowseItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl.SuspendLayout()
        CType(Me.ImageEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl
        '
        Me.DataLayoutControl.Controls.Add(Me.BrowseButton)
        Me.DataLayoutControl.Controls.Add(Me.ImageEdit)
        Me.DataLayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.DataLayoutControl.Controls.Add(Me.IdEdit)
        Me.DataLayoutControl.Controls.Add(Me.NameEdit)
        Me.DataLayoutControl.Controls.Add(Me.CodeEdit)
        Me.DataLayoutControl.DataSource = Me.Producers
        Me.DataLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DataLayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataLayoutControl.Name = "DataLayoutControl"
        Me.DataLayoutControl.Root = Me.RootGroup
        Me.DataLayoutControl.Size = New System.Drawing.Size(804, 321)
        Me.DataLayoutControl.TabIndex = 0
        Me.DataLayoutControl.Text = "DataLayoutControl"
        '
        'ImageEdit
        '
        Me.ImageEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Producers, "immagine", True))
        Me.ImageEdit.Location = New System.Drawing.Point(80, 184)
        Me.ImageEdit.MenuManager = Me.BarManager
        Me.ImageEdit.Name = "PictureImmagine"
        Me.ImageEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImageEdit.Size = New System.Drawing.Size(700, 113)
        Me.ImageEdit.StyleController = Me.DataLayoutControl
        Me.ImageEdit.TabIndex = 8
        '
        'Producers
        '
        Me.Producers.LoadingEnabled = False
        Me.Producers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Producers.Session = Me.Session
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Producers, "note", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(24, 184)
        Me.DescriptionEdit.MenuManager = Me.BarManager
        Me.DescriptionEdit.Name = "MemoEdit1"
        Me.DescriptionEdit.Size = New System.Drawing.Size(756, 113)
        Me.DescriptionEdit.StyleController = Me.DataLayoutControl
        Me.DescriptionEdit.TabIndex = 7
        '
        'IdEdit
        '
        Me.IdEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Producers, "dataUltimaModifica", True))
        Me.IdEdit.Enabled = False
        Me.IdEdit.Location = New System.Drawing.Point(108, 20)
        Me.IdEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IdEdit.MaximumSize = New System.Drawing.Size(117, 0)
        Me.IdEdit.Name = "TextEdit2"
        Me.IdEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.IdEdit.Properties.Appearance.Options.UseFont = True
        Me.IdEdit.Size = New System.Drawing.Size(117, 26)
        Me.IdEdit.StyleController = Me.DataLayoutControl
        Me.IdEdit.TabIndex = 4
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Producers, "descrizione", True))
        Me.NameEdit.Location = New System.Drawing.Point(108, 66)
        Me.NameEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NameEdit.Name = "tx_idProduttore"
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Size = New System.Drawing.Size(684, 26)
        Me.NameEdit.StyleController = Me.DataLayoutControl
        Me.NameEdit.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Il campo e' obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.NameEdit, ConditionValidationRule1)
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Producers, "idProduttore", True))
        Me.CodeEdit.Location = New System.Drawing.Point(108, 112)
        Me.CodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeEdit.MaximumSize = New System.Drawing.Size(117, 0)
        Me.CodeEdit.Name = "tx_descrizione"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Mask.EditMask = "\d{1,25}"
        Me.CodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.CodeEdit.Size = New System.Drawing.Size(117, 26)
        Me.CodeEdit.StyleController = Me.DataLayoutControl
        Me.CodeEdit.TabIndex = 6
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "layoutControlGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "layoutControlGroup"
        Me.RootGroup.Size = New System.Drawing.Size(804, 321)
        Me.RootGroup.Text = "layoutControlGroup"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FaxItem, Me.NameItem, Me.CodeItem, Me.TabGroup})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "LayoutControlGroup1"
        Me.DetailsGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 20, 20)
        Me.DetailsGroup.Size = New System.Drawing.Size(784, 301)
        Me.DetailsGroup.Text = "LayoutControlGroup1"
        '
        'FaxItem
        '
        Me.FaxItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.FaxItem.AppearanceItemCaption.Options.UseFont = True
        Me.FaxItem.Control = Me.IdEdit
        Me.FaxItem.CustomizationFormText = "dataUltimaModifica"
        Me.FaxItem.Location = New System.Drawing.Point(0, 0)
        Me.FaxItem.Name = "fax"
        Me.FaxItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.FaxItem.Size = New System.Drawing.Size(784, 46)
        Me.FaxItem.Text = "dataUltimaModifica"
        Me.FaxItem.TextSize = New System.Drawing.Size(93, 19)
        '
        'NameItem
        '
        Me.NameItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NameItem.AppearanceItemCaption.Options.UseFont = True
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "descrizione"
        Me.NameItem.Location = New System.Drawing.Point(0, 46)
        Me.NameItem.Name = "tx_descrizione"
        Me.NameItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.NameItem.Size = New System.Drawing.Size(784, 46)
        Me.NameItem.Text = "descrizione"
        Me.NameItem.TextSize = New System.Drawing.Size(93, 19)
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "idProduttore"
        Me.CodeItem.Location = New System.Drawing.Point(0, 92)
        Me.CodeItem.Name = "codice"
        Me.CodeItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.CodeItem.Size = New System.Drawing.Size(784, 46)
        Me.CodeItem.Text = "idProduttore"
        Me.CodeItem.TextSize = New System.Drawing.Size(93, 19)
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = "Note"
        Me.TabGroup.Location = New System.Drawing.Point(0, 138)
        Me.TabGroup.Name = "TabbedControlGroup2"
        Me.TabGroup.SelectedTabPage = Me.ImageGroup
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(784, 163)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ImageGroup, Me.DescriptionGroup})
        Me.TabGroup.Text = "TabbedControlGroup2"
        Me.TabGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'DescriptionGroup
        '
        Me.DescriptionGroup.CustomizationFormText = "Noteee"
        Me.DescriptionGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem})
        Me.DescriptionGroup.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionGroup.Name = "LayoutControlGroup4"
        Me.DescriptionGroup.Size = New System.Drawing.Size(760, 117)
        Me.DescriptionGroup.Text = "Noteee"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "note"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "codiceFiscale"
        Me.DescriptionItem.Size = New System.Drawing.Size(760, 117)
        Me.DescriptionItem.Text = "note"
        Me.DescriptionItem.TextLocation = DevExpress.Utils.Locations.Right
        Me.DescriptionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DescriptionItem.TextToControlDistance = 0
        Me.DescriptionItem.TextVisible = False
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = CType(ImageResources.btn_32_immagine, System.Drawing.Image)
        Me.BrowseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BrowseButton.Location = New System.Drawing.Point(24, 184)
        Me.BrowseButton.Name = "SimpleButton1"
        Me.BrowseButton.Size = New System.Drawing.Size(52, 38)
        Me.BrowseButton.StyleController = Me.DataLayoutControl
        Me.BrowseButton.TabIndex = 5
        Me.BrowseButton.Text = "SimpleButton1"
        '
        'ImageGroup
        '
        Me.ImageGroup.CustomizationFormText = "Immagine"
        Me.ImageGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ImageItem, Me.BrowseItem})
        Me.ImageGroup.Location = New System.Drawing.Point(0, 0)
        Me.ImageGroup.Name = "LayoutControlGroup2"
        Me.ImageGroup.Size = New System.Drawing.Size(760, 117)
        Me.ImageGroup.Text = "Immagine"
        '
        'ImageItem
        '
        Me.ImageItem.Control = Me.ImageEdit
        Me.ImageItem.CustomizationFormText = "immagine"
        Me.ImageItem.Location = New System.Drawing.Point(56, 0)
        Me.ImageItem.Name = "immagine"
        Me.ImageItem.Size = New System.Drawing.Size(704, 117)
        Me.ImageItem.Text = "immagine"
        Me.ImageItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImageItem.TextToControlDistance = 0
        Me.ImageItem.TextVisible = False
        '
        'BrowseItem
        '
        Me.BrowseItem.Control = Me.BrowseButton
        Me.BrowseItem.CustomizationFormText = "LayoutControlItem7"
        Me.BrowseItem.Location = New System.Drawing.Point(0, 0)
        Me.BrowseItem.Name = "LayoutControlItem7"
        Me.BrowseItem.Size = New System.Drawing.Size(56, 117)
        Me.BrowseItem.Text = "LayoutControlItem7"
        Me.BrowseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BrowseItem.TextToControlDistance = 0
        Me.BrowseItem.TextVisible = False
        '
        'ProducerEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 403)
        Me.Controls.Add(Me.DataLayoutControl)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ProducerEditForm"
        Me.Text = "Modifica produttore"
        Me.Controls.SetChildIndex(Me.DataLayoutControl, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl.ResumeLayout(False)
        CType(Me.ImageEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents IdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FaxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ImageEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents DescriptionGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ImageItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BrowseItem As DevExpress.XtraLayout.LayoutControlItem
End Class
