Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CategoryEditForm))
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ColorEdit = New DevExpress.XtraEditors.ColorPickEdit()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ActiveSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ImageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImageButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.MiddleSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ColorGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ColorItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActiveSwitchItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveSwitchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ColorEdit)
        Me.LayoutControl.Controls.Add(Me.ActiveSwitch)
        Me.LayoutControl.Controls.Add(Me.ImageButton)
        Me.LayoutControl.Controls.Add(Me.CodeEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.DataSource = Me.Categories
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "DataLayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1113, 234, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(688, 207)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "DataLayoutControl1"
        '
        'ColorEdit
        '
        Me.ColorEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "Colore", True))
        Me.ColorEdit.EditValue = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColorEdit.Location = New System.Drawing.Point(401, 135)
        Me.ColorEdit.MenuManager = Me.BarManager
        Me.ColorEdit.Name = "ColoreControl"
        Me.ColorEdit.Properties.Appearance.FontSizeDelta = 2
        Me.ColorEdit.Properties.Appearance.Options.UseFont = True
        Me.ColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit.Size = New System.Drawing.Size(263, 24)
        Me.ColorEdit.StyleController = Me.LayoutControl
        Me.ColorEdit.TabIndex = 12
        '
        'Categories
        '
        Me.Categories.LoadingEnabled = False
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.Categories.Session = Me.Session
        '
        'ActiveSwitch
        '
        Me.ActiveSwitch.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "Attivo", True))
        Me.ActiveSwitch.Location = New System.Drawing.Point(24, 135)
        Me.ActiveSwitch.MenuManager = Me.BarManager
        Me.ActiveSwitch.Name = "AttivoSwitch"
        Me.ActiveSwitch.Properties.Appearance.FontSizeDelta = 2
        Me.ActiveSwitch.Properties.Appearance.Options.UseFont = True
        Me.ActiveSwitch.Properties.OffText = "No"
        Me.ActiveSwitch.Properties.OnText = "Si"
        Me.ActiveSwitch.Size = New System.Drawing.Size(339, 27)
        Me.ActiveSwitch.StyleController = Me.LayoutControl
        Me.ActiveSwitch.TabIndex = 5
        '
        'ImageButton
        '
        Me.ImageButton.Image = ImageResources.Buono
        Me.ImageButton.Location = New System.Drawing.Point(304, 12)
        Me.ImageButton.Name = "OkSimpleButton"
        Me.ImageButton.Size = New System.Drawing.Size(159, 42)
        Me.ImageButton.StyleController = Me.LayoutControl
        Me.ImageButton.TabIndex = 4
        Me.ImageButton.Text = "Crea codice"
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "idMerceologica", True))
        Me.CodeEdit.EnterMoveNextControl = True
        Me.CodeEdit.Location = New System.Drawing.Point(124, 20)
        Me.CodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeEdit.MaximumSize = New System.Drawing.Size(117, 0)
        Me.CodeEdit.Name = "IdTextEdit"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Size = New System.Drawing.Size(117, 26)
        Me.CodeEdit.StyleController = Me.LayoutControl
        Me.CodeEdit.TabIndex = 0
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Categories, "Descrizione", True))
        Me.DescriptionEdit.EnterMoveNextControl = True
        Me.DescriptionEdit.Location = New System.Drawing.Point(124, 66)
        Me.DescriptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DescriptionEdit.Name = "DescrizioneTextEdit"
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Properties.MaxLength = 100
        Me.DescriptionEdit.Size = New System.Drawing.Size(552, 26)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 1
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup, Me.BottomSpacerItem, Me.ColorGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(688, 207)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CodeItem, Me.DescriptionItem, Me.ImageButtonItem, Me.LeftSpacerItem, Me.MiddleSpacerItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "LayoutControlGroup1"
        Me.DetailsGroup.Size = New System.Drawing.Size(668, 92)
        Me.DetailsGroup.Text = "LayoutControlGroup1"
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "Id Merceologica"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "IdLayoutControlItem"
        Me.CodeItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.CodeItem.Size = New System.Drawing.Size(233, 46)
        Me.CodeItem.Text = "Id Merceologica"
        Me.CodeItem.TextSize = New System.Drawing.Size(109, 19)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 46)
        Me.DescriptionItem.Name = "dDescrizioneLayoutControlItem"
        Me.DescriptionItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.DescriptionItem.Size = New System.Drawing.Size(668, 46)
        Me.DescriptionItem.Text = "Descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(109, 19)
        '
        'ImageButtonItem
        '
        Me.ImageButtonItem.Control = Me.ImageButton
        Me.ImageButtonItem.CustomizationFormText = "LayoutControlItem4"
        Me.ImageButtonItem.Location = New System.Drawing.Point(292, 0)
        Me.ImageButtonItem.MinSize = New System.Drawing.Size(83, 26)
        Me.ImageButtonItem.Name = "LayoutControlItem4"
        Me.ImageButtonItem.Size = New System.Drawing.Size(163, 46)
        Me.ImageButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ImageButtonItem.Text = "LayoutControlItem4"
        Me.ImageButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImageButtonItem.TextToControlDistance = 0
        Me.ImageButtonItem.TextVisible = False
        '
        'LeftSpacerItem
        '
        Me.LeftSpacerItem.AllowHotTrack = False
        Me.LeftSpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.LeftSpacerItem.Location = New System.Drawing.Point(455, 0)
        Me.LeftSpacerItem.Name = "EmptySpaceItem2"
        Me.LeftSpacerItem.Size = New System.Drawing.Size(213, 46)
        Me.LeftSpacerItem.Text = "EmptySpaceItem2"
        Me.LeftSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'MiddleSpacerItem
        '
        Me.MiddleSpacerItem.AllowHotTrack = False
        Me.MiddleSpacerItem.CustomizationFormText = "EmptySpaceItem3"
        Me.MiddleSpacerItem.Location = New System.Drawing.Point(233, 0)
        Me.MiddleSpacerItem.Name = "EmptySpaceItem3"
        Me.MiddleSpacerItem.Size = New System.Drawing.Size(59, 46)
        Me.MiddleSpacerItem.Text = "EmptySpaceItem3"
        Me.MiddleSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpacerItem
        '
        Me.BottomSpacerItem.AllowHotTrack = False
        Me.BottomSpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.BottomSpacerItem.Location = New System.Drawing.Point(0, 166)
        Me.BottomSpacerItem.Name = "EmptySpaceItem1"
        Me.BottomSpacerItem.Size = New System.Drawing.Size(668, 21)
        Me.BottomSpacerItem.Text = "EmptySpaceItem1"
        Me.BottomSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ColorGroup
        '
        Me.ColorGroup.CustomizationFormText = "Attributi"
        Me.ColorGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ColorItem, Me.ActiveSwitchItem})
        Me.ColorGroup.Location = New System.Drawing.Point(0, 92)
        Me.ColorGroup.Name = "LayoutControlGroup3"
        Me.ColorGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.ColorGroup.Size = New System.Drawing.Size(668, 74)
        Me.ColorGroup.Text = "Attributi"
        '
        'ColorItem
        '
        Me.ColorItem.Control = Me.ColorEdit
        Me.ColorItem.CustomizationFormText = "Colore"
        Me.ColorItem.Location = New System.Drawing.Point(343, 0)
        Me.ColorItem.Name = "aaaColoreLayoutControlItem"
        Me.ColorItem.Size = New System.Drawing.Size(301, 31)
        Me.ColorItem.Text = "Colore"
        Me.ColorItem.TextSize = New System.Drawing.Size(31, 13)
        '
        'ActiveSwitchItem
        '
        Me.ActiveSwitchItem.Control = Me.ActiveSwitch
        Me.ActiveSwitchItem.CustomizationFormText = "Attivo"
        Me.ActiveSwitchItem.Location = New System.Drawing.Point(0, 0)
        Me.ActiveSwitchItem.Name = "aaaAttivoLayoutControlItem"
        Me.ActiveSwitchItem.Size = New System.Drawing.Size(343, 31)
        Me.ActiveSwitchItem.Text = "Attivo"
        Me.ActiveSwitchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActiveSwitchItem.TextToControlDistance = 0
        Me.ActiveSwitchItem.TextVisible = False
        '
        'CategoryEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 289)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "CategoryEditForm"
        Me.Text = "Merceologia"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveSwitchItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MiddleSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ActiveSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ActiveSwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColorEdit As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents ColorGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ColorItem As DevExpress.XtraLayout.LayoutControlItem

End Class
