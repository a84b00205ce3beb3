<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class EntityEditForm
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.DataCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.StatusEdit = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PictureItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataCollection
        '
        Me.DataCollection.LoadingEnabled = False
        Me.DataCollection.ObjectType = GetType(CALTEVEX.COM.dati.contante)
        Me.DataCollection.Session = Me.GetSession
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.NameEdit)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.PictureEdit)
        Me.LayoutControl.Controls.Add(Me.StatusEdit)
        Me.LayoutControl.DataSource = Me.DataCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "dxlc"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "dxlc"
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DataCollection, "descrizione", True))
        Me.NameEdit.Location = New System.Drawing.Point(68, 12)
        Me.NameEdit.MenuManager = Me.GetBarManager
        Me.NameEdit.Name = "name"
        Me.NameEdit.Size = New System.Drawing.Size(647, 20)
        Me.NameEdit.StyleController = Me.LayoutControl
        Me.NameEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Campo Obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.NameEdit, ConditionValidationRule1)
        '
        'AmountEdit
        '
        Me.AmountEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DataCollection, "sogliaAnomala", True))
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.Location = New System.Drawing.Point(421, 36)
        Me.AmountEdit.MenuManager = Me.GetBarManager
        Me.AmountEdit.Name = "lowthr"
        Me.AmountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AmountEdit.Size = New System.Drawing.Size(294, 20)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "Valore non valido"
        ConditionValidationRule2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValidationProvider.SetValidationRule(Me.AmountEdit, ConditionValidationRule2)
        '
        'PictureEdit
        '
        Me.PictureEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DataCollection, "Immagine", True))
        Me.PictureEdit.Location = New System.Drawing.Point(12, 78)
        Me.PictureEdit.MenuManager = Me.GetBarManager
        Me.PictureEdit.Name = "gid"
        Me.PictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit.Size = New System.Drawing.Size(703, 110)
        Me.PictureEdit.StyleController = Me.LayoutControl
        Me.PictureEdit.TabIndex = 7
        '
        'StatusEdit
        '
        Me.StatusEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.DataCollection, "ent_usc", True))
        Me.StatusEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.StatusEdit.Location = New System.Drawing.Point(68, 36)
        Me.StatusEdit.MenuManager = Me.GetBarManager
        Me.StatusEdit.Name = "typ"
        Me.StatusEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.StatusEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ingresso", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Uscita", CType(1, Short), -1)})
        Me.StatusEdit.Size = New System.Drawing.Size(293, 20)
        Me.StatusEdit.StyleController = Me.LayoutControl
        Me.StatusEdit.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.AnyOf
        ConditionValidationRule3.ErrorText = "Valore non valido"
        ConditionValidationRule3.Values.Add("1")
        ConditionValidationRule3.Values.Add("0")
        Me.ValidationProvider.SetValidationRule(Me.StatusEdit, ConditionValidationRule3)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "aaa"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.StatusItem, Me.PictureItem, Me.SpacerItem, Me.AmountItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "aaa"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 227)
        Me.DetailsGroup.Text = "aaa"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "nome"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "name"
        Me.NameItem.Size = New System.Drawing.Size(707, 24)
        Me.NameItem.Text = "nome"
        Me.NameItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StatusEdit
        Me.StatusItem.CustomizationFormText = "ent_usc"
        Me.StatusItem.Location = New System.Drawing.Point(0, 24)
        Me.StatusItem.Name = "typ"
        Me.StatusItem.Size = New System.Drawing.Size(353, 24)
        Me.StatusItem.Text = "ent_usc"
        Me.StatusItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'PictureItem
        '
        Me.PictureItem.Control = Me.PictureEdit
        Me.PictureItem.CustomizationFormText = "Immagine"
        Me.PictureItem.Location = New System.Drawing.Point(0, 48)
        Me.PictureItem.Name = "gid"
        Me.PictureItem.Size = New System.Drawing.Size(707, 132)
        Me.PictureItem.Text = "Immagine"
        Me.PictureItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PictureItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PictureItem.TextSize = New System.Drawing.Size(280, 13)
        Me.PictureItem.TextToControlDistance = 5
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "dataNascita"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 180)
        Me.SpacerItem.Name = "dataNascita"
        Me.SpacerItem.Size = New System.Drawing.Size(707, 47)
        Me.SpacerItem.Text = "dataNascita"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = "sogliaAnomala"
        Me.AmountItem.Location = New System.Drawing.Point(353, 24)
        Me.AmountItem.Name = "lowthr"
        Me.AmountItem.Size = New System.Drawing.Size(354, 24)
        Me.AmountItem.Text = "sogliaAnomala"
        Me.AmountItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'EntityEditForm
        '
        Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "EntityEditForm"
        Me.Text = "EntityEditForm"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
