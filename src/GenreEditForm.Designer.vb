<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenreEditForm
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
        Me.GenereCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemRight = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SpacerItemBottom = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenereCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GenereCollection
        '
        Me.GenereCollection.LoadingEnabled = False
        Me.GenereCollection.ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.GenereCollection.Session = Me.Session
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.NameEdit)
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.DataSource = Me.GenereCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "dataLayout"
        Me.DataLayout.OptionsView.HighlightFocusedItem = True
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 247)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "dataLayout"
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
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.GenereCollection, "descrizione", True))
        Me.NameEdit.Location = New System.Drawing.Point(83, 12)
        Me.NameEdit.MenuManager = Me.BarManager
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Size = New System.Drawing.Size(632, 20)
        Me.NameEdit.StyleController = Me.DataLayout
        Me.NameEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "*"
        Me.ValidationProvider.SetValidationRule(Me.NameEdit, ConditionValidationRule1)
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "gnome"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "NameItem"
        Me.NameItem.Size = New System.Drawing.Size(707, 24)
        Me.NameItem.Text = "gnome"
        Me.NameItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "Dati"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.CodeItem, Me.SpacerItemRight, Me.SpacerItemBottom})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "Dati"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 227)
        Me.DetailsGroup.Text = "Dati"
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.GenereCollection, "abbreviazione", True))
        Me.CodeEdit.Location = New System.Drawing.Point(83, 36)
        Me.CodeEdit.MenuManager = Me.BarManager
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.MaxLength = 5
        Me.CodeEdit.Size = New System.Drawing.Size(278, 20)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "*"
        Me.ValidationProvider.SetValidationRule(Me.CodeEdit, ConditionValidationRule2)
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "abbr"
        Me.CodeItem.Location = New System.Drawing.Point(0, 24)
        Me.CodeItem.Name = "CodeItem"
        Me.CodeItem.Size = New System.Drawing.Size(353, 24)
        Me.CodeItem.Text = "abbr"
        Me.CodeItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'SpacerItemRight
        '
        Me.SpacerItemRight.AllowHotTrack = False
        Me.SpacerItemRight.CustomizationFormText = "SpacerItemRight"
        Me.SpacerItemRight.Location = New System.Drawing.Point(353, 24)
        Me.SpacerItemRight.Name = "SpacerItemRight"
        Me.SpacerItemRight.Size = New System.Drawing.Size(354, 24)
        Me.SpacerItemRight.Text = "SpacerItemRight"
        Me.SpacerItemRight.TextSize = New System.Drawing.Size(0, 0)
        '
        'SpacerItemBottom
        '
        Me.SpacerItemBottom.AllowHotTrack = False
        Me.SpacerItemBottom.CustomizationFormText = "SpacerItemBottom"
        Me.SpacerItemBottom.Location = New System.Drawing.Point(0, 48)
        Me.SpacerItemBottom.Name = "SpacerItemBottom"
        Me.SpacerItemBottom.Size = New System.Drawing.Size(707, 179)
        Me.SpacerItemBottom.Text = "SpacerItemBottom"
        Me.SpacerItemBottom.TextSize = New System.Drawing.Size(0, 0)
        '
        'GenreEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "GenreEditForm"
        Me.Text = "GenreEditForm"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenereCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GenereCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItemRight As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SpacerItemBottom As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
