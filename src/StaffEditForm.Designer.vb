<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StaffEditForm
    Inherits ToolbarForm

    'XtraForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowsePhotoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PhotoEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.StaffCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DisplayNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.PasswordButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PermissionsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LastNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MandatoryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RoleComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ColorPicker = New DevExpress.XtraEditors.ColorPickEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FirstNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LastNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MandatoryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RoleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PermissionsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PasswordItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ColorItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DisplayNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhotoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BrowseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PhotoGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TopSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.PhotoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaffCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandatoryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoleComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandatoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PermissionsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhotoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhotoGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.BrowsePhotoButton)
        Me.LayoutControl.Controls.Add(Me.PhotoEdit)
        Me.LayoutControl.Controls.Add(Me.DisplayNameEdit)
        Me.LayoutControl.Controls.Add(Me.ActiveSwitch)
        Me.LayoutControl.Controls.Add(Me.PasswordButton)
        Me.LayoutControl.Controls.Add(Me.PermissionsButton)
        Me.LayoutControl.Controls.Add(Me.FirstNameEdit)
        Me.LayoutControl.Controls.Add(Me.LastNameEdit)
        Me.LayoutControl.Controls.Add(Me.MandatoryEdit)
        Me.LayoutControl.Controls.Add(Me.RoleComboBox)
        Me.LayoutControl.Controls.Add(Me.ColorPicker)
        Me.LayoutControl.DataSource = Me.StaffCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(792, 329)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "LayoutControl"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.sa
        Me.ConfirmButton.Location = New System.Drawing.Point(611, 215)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(169, 38)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 16
        Me.ConfirmButton.Text = "ConfirmButton"
        '
        'BrowsePhotoButton
        '
        Me.BrowsePhotoButton.Image = ImageResources.sad
        Me.BrowsePhotoButton.Location = New System.Drawing.Point(499, 215)
        Me.BrowsePhotoButton.Name = "BrowsePhotoButton"
        Me.BrowsePhotoButton.Size = New System.Drawing.Size(108, 38)
        Me.BrowsePhotoButton.StyleController = Me.LayoutControl
        Me.BrowsePhotoButton.TabIndex = 15
        Me.BrowsePhotoButton.Text = "BrowsePhotoButton"
        '
        'PhotoEdit
        '
        Me.PhotoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "tImg", True))
        Me.PhotoEdit.Location = New System.Drawing.Point(499, 28)
        Me.PhotoEdit.MenuManager = Me.GetBarManager()
        Me.PhotoEdit.Name = "PhotoEdit"
        Me.PhotoEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PhotoEdit.Size = New System.Drawing.Size(281, 183)
        Me.PhotoEdit.StyleController = Me.LayoutControl
        Me.PhotoEdit.TabIndex = 14
        '
        'StaffCollection
        '
        Me.StaffCollection.LoadingEnabled = False
        Me.StaffCollection.ObjectType = GetType(CALTEVEX.COM.dati.staff)
        Me.StaffCollection.Session = Me.GetSession()
        '
        'DisplayNameEdit
        '
        Me.DisplayNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "nomeVisualizzato", True))
        Me.DisplayNameEdit.Location = New System.Drawing.Point(100, 84)
        Me.DisplayNameEdit.MenuManager = Me.GetBarManager()
        Me.DisplayNameEdit.Name = "DisplayNameEdit"
        Me.DisplayNameEdit.Size = New System.Drawing.Size(395, 20)
        Me.DisplayNameEdit.StyleController = Me.LayoutControl
        Me.DisplayNameEdit.TabIndex = 13
        '
        'ActiveSwitch
        '
        Me.ActiveSwitch.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "lockTitleInfo", True))
        Me.ActiveSwitch.Location = New System.Drawing.Point(260, 132)
        Me.ActiveSwitch.MenuManager = Me.GetBarManager()
        Me.ActiveSwitch.Name = "ActiveSwitch"
        Me.ActiveSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ActiveSwitch.Properties.OffText = "No"
        Me.ActiveSwitch.Properties.OnText = "Sì"
        Me.ActiveSwitch.Size = New System.Drawing.Size(235, 24)
        Me.ActiveSwitch.StyleController = Me.LayoutControl
        Me.ActiveSwitch.TabIndex = 12
        '
        'PasswordButton
        '
        Me.PasswordButton.Image = ImageResources.avataradd
        Me.PasswordButton.Location = New System.Drawing.Point(12, 156)
        Me.PasswordButton.Name = "PasswordButton"
        Me.PasswordButton.Size = New System.Drawing.Size(244, 38)
        Me.PasswordButton.StyleController = Me.LayoutControl
        Me.PasswordButton.TabIndex = 10
        Me.PasswordButton.Text = "PasswordButton"
        '
        'PermissionsButton
        '
        Me.PermissionsButton.Image = ImageResources.radio48
        Me.PermissionsButton.Location = New System.Drawing.Point(260, 160)
        Me.PermissionsButton.Name = "PermissionsButton"
        Me.PermissionsButton.Size = New System.Drawing.Size(235, 38)
        Me.PermissionsButton.StyleController = Me.LayoutControl
        Me.PermissionsButton.TabIndex = 9
        Me.PermissionsButton.Text = "PermissionsButton"
        '
        'FirstNameEdit
        '
        Me.FirstNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "codice", True))
        Me.FirstNameEdit.Location = New System.Drawing.Point(100, 12)
        Me.FirstNameEdit.MenuManager = Me.GetBarManager()
        Me.FirstNameEdit.Name = "FirstNameEdit"
        Me.FirstNameEdit.Size = New System.Drawing.Size(395, 20)
        Me.FirstNameEdit.StyleController = Me.LayoutControl
        Me.FirstNameEdit.TabIndex = 4
        '
        'LastNameEdit
        '
        Me.LastNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "cognome", True))
        Me.LastNameEdit.Location = New System.Drawing.Point(100, 36)
        Me.LastNameEdit.MenuManager = Me.GetBarManager()
        Me.LastNameEdit.Name = "LastNameEdit"
        Me.LastNameEdit.Size = New System.Drawing.Size(395, 20)
        Me.LastNameEdit.StyleController = Me.LayoutControl
        Me.LastNameEdit.TabIndex = 5
        '
        'MandatoryEdit
        '
        Me.MandatoryEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "nome", True))
        Me.MandatoryEdit.Location = New System.Drawing.Point(100, 60)
        Me.MandatoryEdit.MenuManager = Me.GetBarManager()
        Me.MandatoryEdit.Name = "MandatoryEdit"
        Me.MandatoryEdit.Size = New System.Drawing.Size(395, 20)
        Me.MandatoryEdit.StyleController = Me.LayoutControl
        Me.MandatoryEdit.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Campo obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.MandatoryEdit, ConditionValidationRule2)
        '
        'RoleComboBox
        '
        Me.RoleComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.StaffCollection, "ruolo", True))
        Me.RoleComboBox.Location = New System.Drawing.Point(100, 108)
        Me.RoleComboBox.MenuManager = Me.GetBarManager()
        Me.RoleComboBox.Name = "RoleComboBox"
        Me.RoleComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RoleComboBox.Properties.Items.AddRange(New Object() {"Amministratore", "Utente Avanzato", "Utente", "Utente Base"})
        Me.RoleComboBox.Size = New System.Drawing.Size(395, 20)
        Me.RoleComboBox.StyleController = Me.LayoutControl
        Me.RoleComboBox.TabIndex = 8
        '
        'ColorPicker
        '
        Me.ColorPicker.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StaffCollection, "colore", True))
        Me.ColorPicker.EditValue = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColorPicker.Location = New System.Drawing.Point(100, 132)
        Me.ColorPicker.MenuManager = Me.GetBarManager()
        Me.ColorPicker.Name = "ColorPicker"
        Me.ColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ColorPicker.Size = New System.Drawing.Size(156, 20)
        Me.ColorPicker.StyleController = Me.LayoutControl
        Me.ColorPicker.TabIndex = 11
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "RootGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(792, 329)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "DetailsGroup"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FirstNameItem, Me.LastNameItem, Me.MandatoryItem, Me.RoleItem, Me.DisplayNameItem, Me.PhotoGroup, Me.ActiveItem, Me.ColorItem, Me.PasswordItem, Me.PermissionsItem, Me.TopSpacer, Me.BottomSpacer})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(772, 309)
        Me.DetailsGroup.Text = "DetailsGroup"
        '
        'FirstNameItem
        '
        Me.FirstNameItem.Control = Me.FirstNameEdit
        Me.FirstNameItem.CustomizationFormText = "FirstNameItem"
        Me.FirstNameItem.Location = New System.Drawing.Point(0, 0)
        Me.FirstNameItem.Name = "FirstNameItem"
        Me.FirstNameItem.Size = New System.Drawing.Size(487, 24)
        Me.FirstNameItem.Text = "FirstNameItem"
        Me.FirstNameItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'LastNameItem
        '
        Me.LastNameItem.Control = Me.LastNameEdit
        Me.LastNameItem.CustomizationFormText = "LastNameItem"
        Me.LastNameItem.Location = New System.Drawing.Point(0, 24)
        Me.LastNameItem.Name = "LastNameItem"
        Me.LastNameItem.Size = New System.Drawing.Size(487, 24)
        Me.LastNameItem.Text = "LastNameItem"
        Me.LastNameItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'MandatoryItem
        '
        Me.MandatoryItem.Control = Me.MandatoryEdit
        Me.MandatoryItem.CustomizationFormText = "MandatoryItem"
        Me.MandatoryItem.Location = New System.Drawing.Point(0, 48)
        Me.MandatoryItem.Name = "MandatoryItem"
        Me.MandatoryItem.Size = New System.Drawing.Size(487, 24)
        Me.MandatoryItem.Text = "MandatoryItem"
        Me.MandatoryItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'RoleItem
        '
        Me.RoleItem.Control = Me.RoleComboBox
        Me.RoleItem.CustomizationFormText = "RoleItem"
        Me.RoleItem.Location = New System.Drawing.Point(0, 96)
        Me.RoleItem.Name = "RoleItem"
        Me.RoleItem.Size = New System.Drawing.Size(487, 24)
        Me.RoleItem.Text = "RoleItem"
        Me.RoleItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'PermissionsItem
        '
        Me.PermissionsItem.Control = Me.PermissionsButton
        Me.PermissionsItem.CustomizationFormText = "PermissionsItem"
        Me.PermissionsItem.Location = New System.Drawing.Point(248, 148)
        Me.PermissionsItem.Name = "PermissionsItem"
        Me.PermissionsItem.Size = New System.Drawing.Size(239, 42)
        Me.PermissionsItem.Text = "PermissionsItem"
        Me.PermissionsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PermissionsItem.TextToControlDistance = 0
        Me.PermissionsItem.TextVisible = False
        '
        'PasswordItem
        '
        Me.PasswordItem.Control = Me.PasswordButton
        Me.PasswordItem.CustomizationFormText = "PasswordItem"
        Me.PasswordItem.Location = New System.Drawing.Point(0, 144)
        Me.PasswordItem.Name = "PasswordItem"
        Me.PasswordItem.Size = New System.Drawing.Size(248, 46)
        Me.PasswordItem.Text = "PasswordItem"
        Me.PasswordItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PasswordItem.TextToControlDistance = 0
        Me.PasswordItem.TextVisible = False
        '
        'ColorItem
        '
        Me.ColorItem.Control = Me.ColorPicker
        Me.ColorItem.CustomizationFormText = "ColorItem"
        Me.ColorItem.Location = New System.Drawing.Point(0, 120)
        Me.ColorItem.Name = "ColorItem"
        Me.ColorItem.Size = New System.Drawing.Size(248, 24)
        Me.ColorItem.Text = "ColorItem"
        Me.ColorItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'ActiveItem
        '
        Me.ActiveItem.Control = Me.ActiveSwitch
        Me.ActiveItem.CustomizationFormText = "ActiveItem"
        Me.ActiveItem.Location = New System.Drawing.Point(248, 120)
        Me.ActiveItem.Name = "ActiveItem"
        Me.ActiveItem.Size = New System.Drawing.Size(239, 28)
        Me.ActiveItem.Text = "ActiveItem"
        Me.ActiveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActiveItem.TextToControlDistance = 0
        Me.ActiveItem.TextVisible = False
        '
        'DisplayNameItem
        '
        Me.DisplayNameItem.Control = Me.DisplayNameEdit
        Me.DisplayNameItem.CustomizationFormText = "DisplayNameItem"
        Me.DisplayNameItem.Location = New System.Drawing.Point(0, 72)
        Me.DisplayNameItem.Name = "DisplayNameItem"
        Me.DisplayNameItem.Size = New System.Drawing.Size(487, 24)
        Me.DisplayNameItem.Text = "DisplayNameItem"
        Me.DisplayNameItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'PhotoItem
        '
        Me.PhotoItem.Control = Me.PhotoEdit
        Me.PhotoItem.CustomizationFormText = "PhotoItem"
        Me.PhotoItem.Location = New System.Drawing.Point(0, 0)
        Me.PhotoItem.Name = "PhotoItem"
        Me.PhotoItem.Size = New System.Drawing.Size(285, 203)
        Me.PhotoItem.Text = "Immagine"
        Me.PhotoItem.TextLocation = CType(3, DevExpress.Utils.Locations)
        Me.PhotoItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'BrowseItem
        '
        Me.BrowseItem.Control = Me.BrowsePhotoButton
        Me.BrowseItem.CustomizationFormText = "BrowseItem"
        Me.BrowseItem.Location = New System.Drawing.Point(0, 203)
        Me.BrowseItem.Name = "BrowseItem"
        Me.BrowseItem.Size = New System.Drawing.Size(112, 42)
        Me.BrowseItem.Text = "BrowseItem"
        Me.BrowseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BrowseItem.TextToControlDistance = 0
        Me.BrowseItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "ConfirmItem"
        Me.ConfirmItem.Location = New System.Drawing.Point(112, 203)
        Me.ConfirmItem.Name = "ConfirmItem"
        Me.ConfirmItem.Size = New System.Drawing.Size(173, 42)
        Me.ConfirmItem.Text = "ConfirmItem"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'PhotoGroup
        '
        Me.PhotoGroup.CustomizationFormText = "Immagine"
        Me.PhotoGroup.GroupBordersVisible = False
        Me.PhotoGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PhotoItem, Me.BrowseItem, Me.ConfirmItem})
        Me.PhotoGroup.Location = New System.Drawing.Point(487, 0)
        Me.PhotoGroup.Name = "Immagine"
        Me.PhotoGroup.Size = New System.Drawing.Size(285, 245)
        Me.PhotoGroup.Text = "Immagine"
        '
        'TopSpacer
        '
        Me.TopSpacer.AllowHotTrack = False
        Me.TopSpacer.CustomizationFormText = "TopSpacer"
        Me.TopSpacer.Location = New System.Drawing.Point(0, 245)
        Me.TopSpacer.Name = "TopSpacer"
        Me.TopSpacer.Size = New System.Drawing.Size(772, 64)
        Me.TopSpacer.Text = "TopSpacer"
        Me.TopSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpacer
        '
        Me.BottomSpacer.AllowHotTrack = False
        Me.BottomSpacer.CustomizationFormText = "BottomSpacer"
        Me.BottomSpacer.Location = New System.Drawing.Point(0, 190)
        Me.BottomSpacer.Name = "BottomSpacer"
        Me.BottomSpacer.Size = New System.Drawing.Size(487, 55)
        Me.BottomSpacer.Text = "BottomSpacer"
        Me.BottomSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'StaffEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 411)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "StaffEditForm"
        Me.Text = "StaffEditForm"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.PhotoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaffCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandatoryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoleComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandatoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PermissionsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhotoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhotoGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StaffCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents FirstNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MandatoryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RoleComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FirstNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LastNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MandatoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RoleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PermissionsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PermissionsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PasswordButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasswordItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColorItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColorPicker As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents ActiveSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DisplayNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DisplayNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhotoEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PhotoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowsePhotoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhotoGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TopSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
End Class
