<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class NationEditForm
    Inherits ToolbarForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not IsNothing(components) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents nazioneXPCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents sigla_istatTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SizeF As System.Drawing.SizeF
        Dim Point As System.Drawing.Point
        Dim size As System.Drawing.Size
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Me.nazioneXPCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.sigla_istatTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nazioneXPCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.sigla_istatTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nazioneXPCollection
        '
        Me.nazioneXPCollection.LoadingEnabled = False
        Me.nazioneXPCollection.ObjectType = GetType(Global.CALTEVEX.COM.dati.nazione)
        Me.nazioneXPCollection.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.sigla_istatTextEdit)
        Me.DataLayout.Controls.Add(Me.ActiveCheck)
        Me.DataLayout.Controls.Add(Me.DescriptionEdit)
        Me.DataLayout.DataSource = Me.nazioneXPCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Point = New System.Drawing.Point(0, 55)
        Me.DataLayout.Location = Point
        Me.DataLayout.Name = "nazioneLayoutWithToolbars"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(761, 359, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        size = New System.Drawing.Size(727, 118)
        Me.DataLayout.Size = size
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "nazioneLayoutWithToolbars"
        '
        'sigla_istatTextEdit
        '
        Me.sigla_istatTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.nazioneXPCollection, "sigla", True))
        Point = New System.Drawing.Point(105, 40)
        Me.sigla_istatTextEdit.Location = Point
        Me.sigla_istatTextEdit.MenuManager = Me.GetBarManager()
        Me.sigla_istatTextEdit.Name = "sigla_istatTextEdit"
        Me.sigla_istatTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.sigla_istatTextEdit.Properties.Appearance.Options.UseFont = True
        Me.sigla_istatTextEdit.Properties.MaxLength = 2
        size = New System.Drawing.Size(256, 24)
        Me.sigla_istatTextEdit.Size = size
        Me.sigla_istatTextEdit.StyleController = Me.DataLayout
        Me.sigla_istatTextEdit.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Specificare una sigla_istat"
        Me.ValidationProvider.SetValidationRule(Me.sigla_istatTextEdit, ConditionValidationRule2)
        '
        'ActiveCheck
        '
        Me.ActiveCheck.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.nazioneXPCollection, "eu", True))
        Point = New System.Drawing.Point(458, 40)
        Me.ActiveCheck.Location = Point
        Me.ActiveCheck.MenuManager = Me.GetBarManager()
        Me.ActiveCheck.Name = "nazioneeuCheckEdit"
        Me.ActiveCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ActiveCheck.Properties.Appearance.Options.UseFont = True
        Me.ActiveCheck.Properties.Caption = String.Empty
        size = New System.Drawing.Size(257, 19)
        Me.ActiveCheck.Size = size
        Me.ActiveCheck.StyleController = Me.DataLayout
        Me.ActiveCheck.TabIndex = 5
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.nazioneXPCollection, "descrizione", True))
        Point = New System.Drawing.Point(105, 12)
        Me.DescriptionEdit.Location = Point
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = "nazioneDescrizioneTextBoxCtl"
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        size = New System.Drawing.Size(610, 24)
        Me.DescriptionEdit.Size = size
        Me.DescriptionEdit.StyleController = Me.DataLayout
        Me.DescriptionEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Specificare una descrizione"
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule1)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup})
        Point = New System.Drawing.Point(0, 0)
        Me.RootGroup.Location = Point
        Me.RootGroup.Name = "Root"
        size = New System.Drawing.Size(727, 118)
        Me.RootGroup.Size = size
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.AllowDrawBackground = False
        Me.ContentGroup.CustomizationFormText = "Root2"
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.CodeItem, Me.ActiveItem, Me.SpaceItem})
        Point = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Location = Point
        Me.ContentGroup.Name = "Root2"
        size = New System.Drawing.Size(707, 98)
        Me.ContentGroup.Size = size
        Me.ContentGroup.Text = "Root2"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Descrizione"
        Point = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Location = Point
        Me.DescriptionItem.Name = "LayoutControlItem1"
        size = New System.Drawing.Size(707, 28)
        Me.DescriptionItem.Size = size
        Me.DescriptionItem.Text = "Descrizione"
        size = New System.Drawing.Size(90, 17)
        Me.DescriptionItem.TextSize = size
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.sigla_istatTextEdit
        Me.CodeItem.CustomizationFormText = "Sigla Istat"
        Point = New System.Drawing.Point(0, 28)
        Me.CodeItem.Location = Point
        Me.CodeItem.Name = "LayoutControlItem5"
        size = New System.Drawing.Size(353, 28)
        Me.CodeItem.Size = size
        Me.CodeItem.Text = "Sigla Istat"
        size = New System.Drawing.Size(90, 17)
        Me.CodeItem.TextSize = size
        '
        'ActiveItem
        '
        Me.ActiveItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ActiveItem.AppearanceItemCaption.Options.UseFont = True
        Me.ActiveItem.Control = Me.ActiveCheck
        Me.ActiveItem.CustomizationFormText = "Unione Europea"
        Point = New System.Drawing.Point(353, 28)
        Me.ActiveItem.Location = Point
        Me.ActiveItem.Name = "LayoutControlItem6"
        size = New System.Drawing.Size(354, 28)
        Me.ActiveItem.Size = size
        Me.ActiveItem.Text = "Unione Europea"
        size = New System.Drawing.Size(90, 17)
        Me.ActiveItem.TextSize = size
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Point = New System.Drawing.Point(0, 56)
        Me.SpaceItem.Location = Point
        Me.SpaceItem.Name = "EmptySpaceItem1"
        size = New System.Drawing.Size(707, 42)
        Me.SpaceItem.Size = size
        Me.SpaceItem.Text = "EmptySpaceItem1"
        size = New System.Drawing.Size(0, 0)
        Me.SpaceItem.TextSize = size
        '
        'NationEditForm
        '
        Me.Appearance.Options.UseFont = True
        SizeF = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleDimensions = SizeF
        size = New System.Drawing.Size(727, 200)
        Me.ClientSize = size
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "nazioneGestione"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nazioneXPCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.sigla_istatTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
