<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageSelectionForm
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ImagePreview = New DevExpress.XtraEditors.PictureEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ImageItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BrowseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagePreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.BrowseButton)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.TitleEdit)
        Me.LayoutControl.Controls.Add(Me.ImagePreview)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(739, 280)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.profile_32x32
        Me.BrowseButton.Location = New System.Drawing.Point(12, 230)
        Me.BrowseButton.Name = "sbCarica"
        Me.BrowseButton.Size = New System.Drawing.Size(285, 38)
        Me.BrowseButton.StyleController = Me.LayoutControl
        Me.BrowseButton.TabIndex = 7
        Me.BrowseButton.Text = "Carica Logo"
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(301, 68)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = "txtOndaIchio"
        Me.DescriptionEdit.Size = New System.Drawing.Size(426, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Campo obbligatorio."
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule1)
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(301, 28)
        Me.TitleEdit.MenuManager = Me.GetBarManager()
        Me.TitleEdit.Name = "txtSottoTitolo"
        Me.TitleEdit.Size = New System.Drawing.Size(426, 20)
        Me.TitleEdit.StyleController = Me.LayoutControl
        Me.TitleEdit.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Campo obbligatorio."
        Me.ValidationProvider.SetValidationRule(Me.TitleEdit, ConditionValidationRule2)
        '
        'ImagePreview
        '
        Me.ImagePreview.Location = New System.Drawing.Point(12, 12)
        Me.ImagePreview.MenuManager = Me.GetBarManager()
        Me.ImagePreview.Name = "pbLogo"
        Me.ImagePreview.Properties.ShowMenu = False
        Me.ImagePreview.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImagePreview.Size = New System.Drawing.Size(285, 214)
        Me.ImagePreview.StyleController = Me.LayoutControl
        Me.ImagePreview.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Campo obbligatorio."
        Me.ValidationProvider.SetValidationRule(Me.ImagePreview, ConditionValidationRule3)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(739, 280)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.CustomizationFormText = "ContentGroup"
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ImageItem, Me.TitleItem, Me.DescriptionItem, Me.SpacerItem, Me.BrowseItem})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Name = "ContentGroup"
        Me.ContentGroup.Size = New System.Drawing.Size(719, 260)
        Me.ContentGroup.Text = "ContentGroup"
        '
        'ImageItem
        '
        Me.ImageItem.Control = Me.ImagePreview
        Me.ImageItem.CustomizationFormText = "ImageItem"
        Me.ImageItem.Location = New System.Drawing.Point(0, 0)
        Me.ImageItem.Name = "ImageItem"
        Me.ImageItem.Size = New System.Drawing.Size(289, 218)
        Me.ImageItem.Text = "ImageItem"
        Me.ImageItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImageItem.TextToControlDistance = 0
        Me.ImageItem.TextVisible = False
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = "Titolo"
        Me.TitleItem.Location = New System.Drawing.Point(289, 0)
        Me.TitleItem.Name = "TitleItem"
        Me.TitleItem.Size = New System.Drawing.Size(430, 40)
        Me.TitleItem.Text = "Titolo"
        Me.TitleItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.TitleItem.TextSize = New System.Drawing.Size(76, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(289, 40)
        Me.DescriptionItem.Name = "DescriptionItem"
        Me.DescriptionItem.Size = New System.Drawing.Size(430, 40)
        Me.DescriptionItem.Text = "Descrizione"
        Me.DescriptionItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.DescriptionItem.TextSize = New System.Drawing.Size(76, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "SpacerItem"
        Me.SpacerItem.Location = New System.Drawing.Point(289, 80)
        Me.SpacerItem.Name = "SpacerItem"
        Me.SpacerItem.Size = New System.Drawing.Size(430, 180)
        Me.SpacerItem.Text = "SpacerItem"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'BrowseItem
        '
        Me.BrowseItem.Control = Me.BrowseButton
        Me.BrowseItem.CustomizationFormText = "BrowseItem"
        Me.BrowseItem.Location = New System.Drawing.Point(0, 218)
        Me.BrowseItem.Name = "BrowseItem"
        Me.BrowseItem.Size = New System.Drawing.Size(289, 42)
        Me.BrowseItem.Text = "BrowseItem"
        Me.BrowseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BrowseItem.TextToControlDistance = 0
        Me.BrowseItem.TextVisible = False
        '
        'ImageSelectionForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 362)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "LayoutControl"
        Me.Text = "Dettagli Azienda"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ImagePreview As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ImageItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BrowseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
