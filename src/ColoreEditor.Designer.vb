<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ColoreEditor
    Inherits ToolbarForm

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
        Me.Colori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EditorGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Colori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditorGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Colori
        '
        Me.Colori.LoadingEnabled = False
        Me.Colori.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.Colori.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.DataSource = Me.Colori
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358793918)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1191, 201, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(758, 259)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358793918)
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Colori, "descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(68, 12)
        Me.DescriptionEdit.MenuManager = Me.BarManager
        Me.DescriptionEdit.Name = ResourceStringResolver.GetString(358805524)
        Me.DescriptionEdit.Size = New System.Drawing.Size(678, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Devi inserire un valore per questo campo"
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule1)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EditorGroup, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(758, 259)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'EditorGroup
        '
        Me.EditorGroup.AllowDrawBackground = False
        Me.EditorGroup.CustomizationFormText = "Riga 1"
        Me.EditorGroup.GroupBordersVisible = False
        Me.EditorGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem})
        Me.EditorGroup.Location = New System.Drawing.Point(0, 0)
        Me.EditorGroup.Name = "Riga 1"
        Me.EditorGroup.Size = New System.Drawing.Size(738, 24)
        Me.EditorGroup.Text = "Riga 1"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = ResourceStringResolver.GetString(358808358)
        Me.DescriptionItem.Size = New System.Drawing.Size(738, 24)
        Me.DescriptionItem.Text = "descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "Sostituzione"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 24)
        Me.SpacerItem.Name = "Sostituzione"
        Me.SpacerItem.Size = New System.Drawing.Size(738, 215)
        Me.SpacerItem.Text = "Sostituzione"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ColoreEditor
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 341)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = ResourceStringResolver.GetString(358827903)
        Me.Text = ResourceStringResolver.GetString(358827903)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Colori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Colori As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EditorGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
