<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemEditForm
    Inherits ToolbarForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.SystemCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.FaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HeaderGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SystemCollection
        '
        Me.SystemCollection.LoadingEnabled = False
        Me.SystemCollection.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.SystemCollection.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.FaxEdit)
        Me.DataLayout.Controls.Add(Me.NameEdit)
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.DataSource = Me.SystemCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "dataLayoutControl1"
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(726, 259)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "dataLayoutControl1"
        '
        'FaxEdit
        '
        Me.FaxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SystemCollection, "valore", True))
        Me.FaxEdit.Location = New System.Drawing.Point(68, 60)
        Me.FaxEdit.MenuManager = Me.GetBarManager()
        Me.FaxEdit.Name = "txtNote"
        Me.FaxEdit.Size = New System.Drawing.Size(646, 20)
        Me.FaxEdit.StyleController = Me.DataLayout
        Me.FaxEdit.TabIndex = 6
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SystemCollection, "modulo", True))
        Me.NameEdit.Location = New System.Drawing.Point(68, 36)
        Me.NameEdit.MenuManager = Me.GetBarManager()
        Me.NameEdit.Name = "txtNumero"
        Me.NameEdit.Size = New System.Drawing.Size(646, 20)
        Me.NameEdit.StyleController = Me.DataLayout
        Me.NameEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Il valore principale non può essere lasciato in bianco."
        Me.ValidationProvider.SetValidationRule(Me.NameEdit, ConditionValidationRule1)
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SystemCollection, "id", True))
        Me.CodeEdit.Location = New System.Drawing.Point(68, 12)
        Me.CodeEdit.MenuManager = Me.GetBarManager()
        Me.CodeEdit.Name = "txtValore"
        Me.CodeEdit.Properties.MaxLength = 5
        Me.CodeEdit.Size = New System.Drawing.Size(197, 20)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Inserire un valore identificativo valido."
        Me.ValidationProvider.SetValidationRule(Me.CodeEdit, ConditionValidationRule2)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "lcgDatiPrincipali"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HeaderGroup, Me.BottomSpaceItem, Me.FaxItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "lcgDatiPrincipali"
        Me.RootGroup.Size = New System.Drawing.Size(726, 259)
        Me.RootGroup.Text = "lcgDatiPrincipali"
        Me.RootGroup.TextVisible = False
        '
        'HeaderGroup
        '
        Me.HeaderGroup.AllowDrawBackground = False
        Me.HeaderGroup.CustomizationFormText = "layoutControlGroup2"
        Me.HeaderGroup.GroupBordersVisible = False
        Me.HeaderGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.CodeItem, Me.RightSpaceItem})
        Me.HeaderGroup.Location = New System.Drawing.Point(0, 0)
        Me.HeaderGroup.Name = "layoutControlGroup2"
        Me.HeaderGroup.Size = New System.Drawing.Size(706, 48)
        Me.HeaderGroup.Text = "layoutControlGroup2"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "modulo"
        Me.NameItem.Location = New System.Drawing.Point(0, 24)
        Me.NameItem.Name = "layoutControlItem2"
        Me.NameItem.Size = New System.Drawing.Size(706, 24)
        Me.NameItem.Text = "modulo"
        Me.NameItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "Valore identificativo"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "layoutControlItem1"
        Me.CodeItem.Size = New System.Drawing.Size(257, 24)
        Me.CodeItem.Text = "Valore identificativo"
        Me.CodeItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'RightSpaceItem
        '
        Me.RightSpaceItem.AllowHotTrack = False
        Me.RightSpaceItem.CustomizationFormText = "layoutControlItem4"
        Me.RightSpaceItem.Location = New System.Drawing.Point(257, 0)
        Me.RightSpaceItem.Name = "layoutControlItem4"
        Me.RightSpaceItem.Size = New System.Drawing.Size(449, 24)
        Me.RightSpaceItem.Text = "layoutControlItem4"
        Me.RightSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = "layoutControlItem5"
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 72)
        Me.BottomSpaceItem.Name = "layoutControlItem5"
        Me.BottomSpaceItem.Size = New System.Drawing.Size(706, 167)
        Me.BottomSpaceItem.Text = "layoutControlItem5"
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'FaxItem
        '
        Me.FaxItem.Control = Me.FaxEdit
        Me.FaxItem.CustomizationFormText = "Valore"
        Me.FaxItem.Location = New System.Drawing.Point(0, 48)
        Me.FaxItem.Name = "layoutControlItem3"
        Me.FaxItem.Size = New System.Drawing.Size(706, 24)
        Me.FaxItem.Text = "Valore"
        Me.FaxItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'SystemEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 341)
        Me.Controls.Add(Me.DataLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "DatoSistemaModificaGui"
        Me.Text = "DatoSistemaModificaGui"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SystemCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HeaderGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxItem As DevExpress.XtraLayout.LayoutControlItem
End Class
