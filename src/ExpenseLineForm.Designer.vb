<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExpenseLineForm
    Inherits ToolbarForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.ExpenseLines = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AccountsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.TaxCodeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TaxCodesCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatAmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpenseLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatAmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExpenseLines
        '
        Me.ExpenseLines.LoadingEnabled = False
        Me.ExpenseLines.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Rig)
        Me.ExpenseLines.Session = Me.GetSession()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.AccountLookUp)
        Me.LayoutControl.Controls.Add(Me.TaxCodeLookUp)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.VatAmountEdit)
        Me.LayoutControl.DataSource = Me.ExpenseLines
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358793918)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(761, 128, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358793918)
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.ExpenseLines, ResourceStringResolver.GetString(358618943), True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(83, 12)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = ResourceStringResolver.GetString(358805524)
        Me.DescriptionEdit.Size = New System.Drawing.Size(632, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 4
        '
        'AccountLookUp
        '
        Me.AccountLookUp.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.ExpenseLines, ResourceStringResolver.GetString(358917155), True))
        Me.AccountLookUp.Location = New System.Drawing.Point(83, 36)
        Me.AccountLookUp.MenuManager = Me.GetBarManager()
        Me.AccountLookUp.Name = ResourceStringResolver.GetString(358809979)
        Me.AccountLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccountLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358917147), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.AccountLookUp.Properties.DataSource = Me.AccountsCollection
        Me.AccountLookUp.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.AccountLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.AccountLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.AccountLookUp.Size = New System.Drawing.Size(278, 20)
        Me.AccountLookUp.StyleController = Me.LayoutControl
        Me.AccountLookUp.TabIndex = 7
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = ResourceStringResolver.GetString(358917234)
        Me.ValidationProvider.SetValidationRule(Me.AccountLookUp, ConditionValidationRule2)
        '
        'AccountsCollection
        '
        Me.AccountsCollection.ObjectType = GetType(CALTEVEX.COM.dati.contoAcquisto)
        Me.AccountsCollection.Session = Me.GetSession()
        '
        'TaxCodeLookUp
        '
        Me.TaxCodeLookUp.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.ExpenseLines, ResourceStringResolver.GetString(358806942), True))
        Me.TaxCodeLookUp.Location = New System.Drawing.Point(436, 36)
        Me.TaxCodeLookUp.MenuManager = Me.GetBarManager()
        Me.TaxCodeLookUp.Name = ResourceStringResolver.GetString(358885327)
        Me.TaxCodeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TaxCodeLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), ResourceStringResolver.GetString(358725081), 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358686377), ResourceStringResolver.GetString(358686377), 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.TaxCodeLookUp.Properties.DataSource = Me.TaxCodesCollection
        Me.TaxCodeLookUp.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.TaxCodeLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.TaxCodeLookUp.Size = New System.Drawing.Size(279, 20)
        Me.TaxCodeLookUp.StyleController = Me.LayoutControl
        Me.TaxCodeLookUp.TabIndex = 8
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358723548)
        Me.ValidationProvider.SetValidationRule(Me.TaxCodeLookUp, ConditionValidationRule1)
        '
        'TaxCodesCollection
        '
        Me.TaxCodesCollection.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.TaxCodesCollection.Session = Me.GetSession()
        '
        'AmountEdit
        '
        Me.AmountEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.ExpenseLines, ResourceStringResolver.GetString(358793646), True))
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.Location = New System.Drawing.Point(83, 60)
        Me.AmountEdit.MenuManager = Me.GetBarManager()
        Me.AmountEdit.Name = ResourceStringResolver.GetString(358731488)
        Me.AmountEdit.Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.AmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(278, 20)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 5
        '
        'VatAmountEdit
        '
        Me.VatAmountEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.ExpenseLines, ResourceStringResolver.GetString(358793703), True))
        Me.VatAmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.VatAmountEdit.Location = New System.Drawing.Point(436, 60)
        Me.VatAmountEdit.MenuManager = Me.GetBarManager()
        Me.VatAmountEdit.Name = ResourceStringResolver.GetString(358805684)
        Me.VatAmountEdit.Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.VatAmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VatAmountEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.VatAmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VatAmountEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.VatAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.VatAmountEdit.Size = New System.Drawing.Size(279, 20)
        Me.VatAmountEdit.StyleController = Me.LayoutControl
        Me.VatAmountEdit.TabIndex = 6
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358809122)
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.AmountItem, Me.AccountItem, Me.VatAmountItem, Me.SpaceItem, Me.TaxCodeItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = ResourceStringResolver.GetString(358809122)
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 227)
        Me.DetailsGroup.Text = ResourceStringResolver.GetString(358809122)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = ResourceStringResolver.GetString(358618943)
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = ResourceStringResolver.GetString(358808358)
        Me.DescriptionItem.Size = New System.Drawing.Size(707, 24)
        Me.DescriptionItem.Text = ResourceStringResolver.GetString(358618943)
        Me.DescriptionItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = ResourceStringResolver.GetString(358836132)
        Me.AmountItem.Location = New System.Drawing.Point(0, 48)
        Me.AmountItem.Name = ResourceStringResolver.GetString(358836112)
        Me.AmountItem.Size = New System.Drawing.Size(353, 24)
        Me.AmountItem.Text = ResourceStringResolver.GetString(358836132)
        Me.AmountItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'AccountItem
        '
        Me.AccountItem.Control = Me.AccountLookUp
        Me.AccountItem.CustomizationFormText = ResourceStringResolver.GetString(358835705)
        Me.AccountItem.Location = New System.Drawing.Point(0, 24)
        Me.AccountItem.Name = ResourceStringResolver.GetString(358917212)
        Me.AccountItem.Size = New System.Drawing.Size(353, 24)
        Me.AccountItem.Text = ResourceStringResolver.GetString(358835705)
        Me.AccountItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'VatAmountItem
        '
        Me.VatAmountItem.Control = Me.VatAmountEdit
        Me.VatAmountItem.CustomizationFormText = ResourceStringResolver.GetString(358836214)
        Me.VatAmountItem.Location = New System.Drawing.Point(353, 48)
        Me.VatAmountItem.Name = ResourceStringResolver.GetString(358836194)
        Me.VatAmountItem.Size = New System.Drawing.Size(354, 24)
        Me.VatAmountItem.Text = ResourceStringResolver.GetString(358836214)
        Me.VatAmountItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpaceItem.Location = New System.Drawing.Point(0, 72)
        Me.SpaceItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpaceItem.Size = New System.Drawing.Size(707, 155)
        Me.SpaceItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'TaxCodeItem
        '
        Me.TaxCodeItem.Control = Me.TaxCodeLookUp
        Me.TaxCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358618909)
        Me.TaxCodeItem.Location = New System.Drawing.Point(353, 24)
        Me.TaxCodeItem.Name = ResourceStringResolver.GetString(358889859)
        Me.TaxCodeItem.Size = New System.Drawing.Size(354, 24)
        Me.TaxCodeItem.Text = ResourceStringResolver.GetString(358618909)
        Me.TaxCodeItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'ValidationProvider
        '
        '
        'ExpenseLineForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358917055)
        Me.Text = ResourceStringResolver.GetString(358917055)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpenseLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatAmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExpenseLines As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TaxCodeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AccountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatAmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents AccountsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents TaxCodesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatAmountEdit As DevExpress.XtraEditors.TextEdit
End Class
