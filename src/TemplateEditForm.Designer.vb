<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TemplateEditForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Templates = New DevExpress.Xpo.XPCollection(Me.components)
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.cbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContentMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Templates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.TitleEdit)
        Me.DataLayout.Controls.Add(Me.cbType)
        Me.DataLayout.Controls.Add(Me.ContentMemo)
        Me.DataLayout.DataSource = Me.Templates
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "mainLayout"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1124, 228, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 249)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "DataLayoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 249)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'Templates
        '
        Me.Templates.LoadingEnabled = False
        Me.Templates.ObjectType = GetType(CALTEVEX.COM.dati.msgTemplate)
        Me.Templates.Session = Me.Session
        '
        'TitleEdit
        '
        Me.TitleEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Templates, "name", True))
        Me.TitleEdit.Location = New System.Drawing.Point(68, 12)
        Me.TitleEdit.MenuManager = Me.BarManager
        Me.TitleEdit.Name = "txtName"
        Me.TitleEdit.Size = New System.Drawing.Size(647, 20)
        Me.TitleEdit.StyleController = Me.DataLayout
        Me.TitleEdit.TabIndex = 4
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = "name"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "lciName"
        Me.TitleItem.Size = New System.Drawing.Size(707, 24)
        Me.TitleItem.Text = "name"
        Me.TitleItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'ContentGroup
        '
        Me.ContentGroup.AllowDrawBackground = False
        Me.ContentGroup.CustomizationFormText = "layoutContainer"
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.ContentItem, Me.TypeItem})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Name = "layoutContainer"
        Me.ContentGroup.Size = New System.Drawing.Size(707, 229)
        Me.ContentGroup.Text = "layoutContainer"
        '
        'cbType
        '
        Me.cbType.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Templates, "type", True))
        Me.cbType.Location = New System.Drawing.Point(68, 36)
        Me.cbType.MenuManager = Me.BarManager
        Me.cbType.Name = "cbType"
        Me.cbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbType.Properties.Items.AddRange(New Object() {"mail", "sms"})
        Me.cbType.Size = New System.Drawing.Size(647, 20)
        Me.cbType.StyleController = Me.DataLayout
        Me.cbType.TabIndex = 5
        '
        'TypeItem
        '
        Me.TypeItem.Control = Me.cbType
        Me.TypeItem.CustomizationFormText = "type"
        Me.TypeItem.Location = New System.Drawing.Point(0, 24)
        Me.TypeItem.Name = "lciType"
        Me.TypeItem.Size = New System.Drawing.Size(707, 24)
        Me.TypeItem.Text = "type"
        Me.TypeItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'ContentItem
        '
        Me.ContentItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ContentItem.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ContentItem.Control = Me.ContentMemo
        Me.ContentItem.CustomizationFormText = "text"
        Me.ContentItem.Location = New System.Drawing.Point(0, 48)
        Me.ContentItem.Name = "lciText"
        Me.ContentItem.Size = New System.Drawing.Size(707, 181)
        Me.ContentItem.Text = "text"
        Me.ContentItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'ContentMemo
        '
        Me.ContentMemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Templates, "text", True))
        Me.ContentMemo.Location = New System.Drawing.Point(68, 60)
        Me.ContentMemo.MenuManager = Me.BarManager
        Me.ContentMemo.Name = "txtTemplate"
        Me.ContentMemo.Size = New System.Drawing.Size(647, 177)
        Me.ContentMemo.StyleController = Me.DataLayout
        Me.ContentMemo.TabIndex = 6
        '
        'TemplateEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "TemplateEditForm"
        Me.Text = "TemplateEditForm"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Templates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Templates As DevExpress.Xpo.XPCollection
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContentMemo As DevExpress.XtraEditors.MemoEdit
End Class
