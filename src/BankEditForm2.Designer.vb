<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankEditForm2
    Inherits ToolbarForm

    'Form override dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.BankCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.FieldsGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.RightSpacer = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BottomSpacer = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BankCollection
        '
        Me.BankCollection.LoadingEnabled = False
        Me.BankCollection.ObjectType = GetType(CALTEVEX.COM.dati.banca)
        Me.BankCollection.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.DescriptionEdit)
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.DataSource = Me.BankCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "GRID_00"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1235, 208, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 247)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "GRID_00"
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BankCollection, "descrizione", True))
        Me.DescriptionEdit.EnterMoveNextControl = True
        Me.DescriptionEdit.Location = New System.Drawing.Point(93, 12)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = "edt_nome"
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(622, 24)
        Me.DescriptionEdit.StyleController = Me.DataLayout
        Me.DescriptionEdit.TabIndex = 4
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BankCollection, "localita", True))
        Me.CodeEdit.EnterMoveNextControl = True
        Me.CodeEdit.Location = New System.Drawing.Point(93, 40)
        Me.CodeEdit.MenuManager = Me.GetBarManager()
        Me.CodeEdit.Name = "edt_IBAN"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Size = New System.Drawing.Size(268, 24)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 5
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FieldsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'FieldsGroup
        '
        Me.FieldsGroup.AllowDrawBackground = False
        Me.FieldsGroup.CustomizationFormText = "BASE"
        Me.FieldsGroup.GroupBordersVisible = False
        Me.FieldsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.CodeItem, Me.RightSpacer, Me.BottomSpacer})
        Me.FieldsGroup.Location = New System.Drawing.Point(0, 0)
        Me.FieldsGroup.Name = "BASE"
        Me.FieldsGroup.Size = New System.Drawing.Size(707, 227)
        Me.FieldsGroup.Text = "BASE"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "nomeBanca"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "LAY_02"
        Me.DescriptionItem.Size = New System.Drawing.Size(707, 28)
        Me.DescriptionItem.Text = "nomeBanca"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(78, 17)
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "localita"
        Me.CodeItem.Location = New System.Drawing.Point(0, 28)
        Me.CodeItem.Name = "LAY_08"
        Me.CodeItem.Size = New System.Drawing.Size(353, 28)
        Me.CodeItem.Text = "localita"
        Me.CodeItem.TextSize = New System.Drawing.Size(78, 17)
        '
        'RightSpacer
        '
        Me.RightSpacer.AllowHotTrack = False
        Me.RightSpacer.CustomizationFormText = "EMPTY_SPACE"
        Me.RightSpacer.Location = New System.Drawing.Point(353, 28)
        Me.RightSpacer.Name = "EMPTY_SPACE"
        Me.RightSpacer.Size = New System.Drawing.Size(354, 28)
        Me.RightSpacer.Text = "EMPTY_SPACE"
        Me.RightSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpacer
        '
        Me.BottomSpacer.AllowHotTrack = False
        Me.BottomSpacer.CustomizationFormText = "EMPTY_SPACE01"
        Me.BottomSpacer.Location = New System.Drawing.Point(0, 56)
        Me.BottomSpacer.Name = "EMPTY_SPACE01"
        Me.BottomSpacer.Size = New System.Drawing.Size(707, 171)
        Me.BottomSpacer.Text = "EMPTY_SPACE01"
        Me.BottomSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'BankEditForm2
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "NEGOZIO_X_LOCALITA_TROVATI"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BankCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FieldsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
End Class
