<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CustomerEditForm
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

    Friend WithEvents TypeCollection As DevExpress.Xpo.XPCollection

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.TypeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.PriceListEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PriceListView = New DevExpress.Xpo.XPView(Me.components)
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PriceListItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.PriceListEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TypeCollection
        '
        Me.TypeCollection.LoadingEnabled = False
        Me.TypeCollection.ObjectType = GetType(CALTEVEX.COM.dati.tipoCliente)
        Me.TypeCollection.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.PriceListEdit)
        Me.DataLayout.Controls.Add(Me.DescriptionEdit)
        Me.DataLayout.DataSource = Me.TypeCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "DataLayoutControl1"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-656, 258, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 152)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "DataLayoutControl1"
        '
        'PriceListEdit
        '
        Me.PriceListEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TypeCollection, "listino", True))
        Me.PriceListEdit.Location = New System.Drawing.Point(68, 36)
        Me.PriceListEdit.MenuManager = Me.GetBarManager()
        Me.PriceListEdit.Name = "LookUpEdit1"
        Me.PriceListEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PriceListEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.ClearText)})
        Me.PriceListEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("oid", "oid", 24, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PriceListEdit.Properties.DataSource = Me.PriceListView
        Me.PriceListEdit.Properties.DisplayMember = "descrizione"
        Me.PriceListEdit.Properties.NullText = "<NULL>"
        Me.PriceListEdit.Properties.ValueMember = "oid"
        Me.PriceListEdit.Size = New System.Drawing.Size(647, 20)
        Me.PriceListEdit.StyleController = Me.DataLayout
        Me.PriceListEdit.TabIndex = 5
        '
        'PriceListView
        '
        Me.PriceListView.ObjectType = GetType(CALTEVEX.COM.dati.listino)
        Me.PriceListView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("oid", DevExpress.Xpo.SortDirection.None, "Key", False, True), New DevExpress.Xpo.ViewProperty("nome", DevExpress.Xpo.SortDirection.None, "nome", False, True)})
        Me.PriceListView.Session = Me.GetSession()
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TypeCollection, "descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(68, 12)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = "TextEdit1"
        Me.DescriptionEdit.Size = New System.Drawing.Size(647, 20)
        Me.DescriptionEdit.StyleController = Me.DataLayout
        Me.DescriptionEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup, Me.SpacerItem, Me.PriceListItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(727, 152)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "LayoutControlGroup2"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "LayoutControlGroup2"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 24)
        Me.DetailsGroup.Text = "LayoutControlGroup2"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "nome"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "LayoutControlItem1"
        Me.DescriptionItem.Size = New System.Drawing.Size(707, 24)
        Me.DescriptionItem.Text = "nome"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 48)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(707, 84)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PriceListItem
        '
        Me.PriceListItem.Control = Me.PriceListEdit
        Me.PriceListItem.CustomizationFormText = "listino"
        Me.PriceListItem.Location = New System.Drawing.Point(0, 24)
        Me.PriceListItem.Name = "LayoutControlItem2"
        Me.PriceListItem.Size = New System.Drawing.Size(707, 24)
        Me.PriceListItem.Text = "listino"
        Me.PriceListItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'ValidationProvider
        '
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Campo obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule1)
        '
        'CustomerEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 234)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "CustomerEditForm"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.PriceListEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PriceListEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PriceListItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PriceListView As DevExpress.Xpo.XPView

End Class
