<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SizeEditForm
    Inherits ToolbarForm

    'System.Windows.Forms.Form overrides dispose to clean up the component list.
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
        Dim validationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim validationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.SizeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ParentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ParentCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.OrderSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.GidEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DataGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ParentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GidItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RightSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GidEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GidItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SizeCollection
        '
        Me.SizeCollection.LoadingEnabled = False
        Me.SizeCollection.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.SizeCollection.Session = Me.GetSession()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CodeEdit)
        Me.LayoutControl.Controls.Add(Me.ParentLookUp)
        Me.LayoutControl.Controls.Add(Me.OrderSpin)
        Me.LayoutControl.Controls.Add(Me.GidEdit)
        Me.LayoutControl.DataSource = Me.SizeCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "DataLayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "DataLayoutControl1"
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SizeCollection, "descrizione", True))
        Me.CodeEdit.Location = New System.Drawing.Point(100, 12)
        Me.CodeEdit.MenuManager = Me.GetBarManager()
        Me.CodeEdit.Name = "TextEdit1"
        Me.CodeEdit.Size = New System.Drawing.Size(615, 20)
        Me.CodeEdit.StyleController = Me.LayoutControl
        Me.CodeEdit.TabIndex = 4
        validationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        validationRule1.ErrorText = "Inserire una descrizione"
        Me.ValidationProvider.SetValidationRule(Me.CodeEdit, validationRule1)
        '
        'ParentLookUp
        '
        Me.ParentLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SizeCollection, "sistema", True))
        Me.ParentLookUp.Location = New System.Drawing.Point(100, 36)
        Me.ParentLookUp.MenuManager = Me.GetBarManager()
        Me.ParentLookUp.Name = "LookUpEdit1"
        Me.ParentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ParentLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codice", "codice", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ParentLookUp.Properties.DataSource = Me.ParentCollection
        Me.ParentLookUp.Properties.DisplayMember = "descrizione"
        Me.ParentLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ParentLookUp.Properties.ValueMember = "gid"
        Me.ParentLookUp.Size = New System.Drawing.Size(615, 20)
        Me.ParentLookUp.StyleController = Me.LayoutControl
        Me.ParentLookUp.TabIndex = 5
        validationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        validationRule2.ErrorText = "Inserire Colore"
        Me.ValidationProvider.SetValidationRule(Me.ParentLookUp, validationRule2)
        '
        'ParentCollection
        '
        Me.ParentCollection.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.ParentCollection.Session = Me.GetSession()
        '
        'OrderSpin
        '
        Me.OrderSpin.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SizeCollection, "ordinamento", True))
        Me.OrderSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.OrderSpin.Location = New System.Drawing.Point(100, 60)
        Me.OrderSpin.MenuManager = Me.GetBarManager()
        Me.OrderSpin.Name = "SpinEdit1"
        Me.OrderSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OrderSpin.Size = New System.Drawing.Size(261, 20)
        Me.OrderSpin.StyleController = Me.LayoutControl
        Me.OrderSpin.TabIndex = 6
        '
        'GidEdit
        '
        Me.GidEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SizeCollection, "gid", True))
        Me.GidEdit.Location = New System.Drawing.Point(100, 84)
        Me.GidEdit.MenuManager = Me.GetBarManager()
        Me.GidEdit.Name = "TextEdit2"
        Me.GidEdit.Properties.ReadOnly = True
        Me.GidEdit.Size = New System.Drawing.Size(261, 20)
        Me.GidEdit.StyleController = Me.LayoutControl
        Me.GidEdit.TabIndex = 7
        Me.GidEdit.TabStop = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Pagina Principale"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DataGroup, Me.BottomSpacer})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Pagina Principale"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Pagina Principale"
        Me.RootGroup.TextVisible = False
        '
        'DataGroup
        '
        Me.DataGroup.AllowDrawBackground = False
        Me.DataGroup.CustomizationFormText = "Taglia "
        Me.DataGroup.GroupBordersVisible = False
        Me.DataGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CodeItem, Me.ParentItem, Me.DescriptionItem, Me.GidItem, Me.LeftSpacer, Me.RightSpacer})
        Me.DataGroup.Location = New System.Drawing.Point(0, 0)
        Me.DataGroup.Name = "Taglia "
        Me.DataGroup.Size = New System.Drawing.Size(707, 96)
        Me.DataGroup.Text = "Taglia "
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "descrizione"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "Descrizione"
        Me.CodeItem.Size = New System.Drawing.Size(707, 24)
        Me.CodeItem.Text = "descrizione"
        Me.CodeItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'ParentItem
        '
        Me.ParentItem.Control = Me.ParentLookUp
        Me.ParentItem.CustomizationFormText = "Colore"
        Me.ParentItem.Location = New System.Drawing.Point(0, 24)
        Me.ParentItem.Name = "prefissoCodice1"
        Me.ParentItem.Size = New System.Drawing.Size(707, 24)
        Me.ParentItem.Text = "Colore"
        Me.ParentItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.OrderSpin
        Me.DescriptionItem.CustomizationFormText = "ordinamento"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 48)
        Me.DescriptionItem.Name = "liFirma"
        Me.DescriptionItem.Size = New System.Drawing.Size(353, 24)
        Me.DescriptionItem.Text = "ordinamento"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'GidItem
        '
        Me.GidItem.Control = Me.GidEdit
        Me.GidItem.CustomizationFormText = "GUID"
        Me.GidItem.Location = New System.Drawing.Point(0, 72)
        Me.GidItem.Name = "liFirmaDescrizione"
        Me.GidItem.Size = New System.Drawing.Size(353, 24)
        Me.GidItem.Text = "Codice"
        Me.GidItem.TextSize = New System.Drawing.Size(85, 13)
        '
        'LeftSpacer
        '
        Me.LeftSpacer.AllowHotTrack = False
        Me.LeftSpacer.CustomizationFormText = "Sconto %"
        Me.LeftSpacer.Location = New System.Drawing.Point(353, 72)
        Me.LeftSpacer.Name = "Sconto %"
        Me.LeftSpacer.Size = New System.Drawing.Size(354, 24)
        Me.LeftSpacer.Text = "Sconto %"
        Me.LeftSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'RightSpacer
        '
        Me.RightSpacer.AllowHotTrack = False
        Me.RightSpacer.CustomizationFormText = "Personalizza3"
        Me.RightSpacer.Location = New System.Drawing.Point(353, 48)
        Me.RightSpacer.Name = "Personalizza3"
        Me.RightSpacer.Size = New System.Drawing.Size(354, 24)
        Me.RightSpacer.Text = "Personalizza3"
        Me.RightSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpacer
        '
        Me.BottomSpacer.AllowHotTrack = False
        Me.BottomSpacer.CustomizationFormText = "Quantita "
        Me.BottomSpacer.Location = New System.Drawing.Point(0, 96)
        Me.BottomSpacer.Name = "Quantita "
        Me.BottomSpacer.Size = New System.Drawing.Size(707, 131)
        Me.BottomSpacer.Text = "Quantita "
        Me.BottomSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'SizeEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "formDatiTaglia"
        Me.Text = "formDatiTaglia"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GidEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GidItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SizeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ParentLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OrderSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GidEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DataGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ParentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GidItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ParentCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LeftSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RightSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
