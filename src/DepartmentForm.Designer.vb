<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DepartmentForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DepartmentForm))
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.Departments = New DevExpress.Xpo.XPCollection(Me.components)
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Departments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ActiveCheck)
        Me.LayoutControl.Controls.Add(Me.NameEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.DataSource = Me.Departments
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "DataLayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1042, 158, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(640, 181)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "DataLayoutControl1"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Departments, "isDefault", True))
        Me.ActiveCheck.Location = New System.Drawing.Point(125, 72)
        Me.ActiveCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ActiveCheck.Name = "CheckEdit2"
        Me.ActiveCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ActiveCheck.Properties.Appearance.Options.UseFont = True
        Me.ActiveCheck.Properties.Caption = String.Empty
        Me.ActiveCheck.Size = New System.Drawing.Size(503, 19)
        Me.ActiveCheck.StyleController = Me.LayoutControl
        Me.ActiveCheck.TabIndex = 4
        '
        'Departments
        '
        Me.Departments.LoadingEnabled = False
        Me.Departments.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.Departments.Session = Me.GetSession()
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Departments, "idDipartimento", True))
        Me.NameEdit.Location = New System.Drawing.Point(125, 12)
        Me.NameEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NameEdit.MaximumSize = New System.Drawing.Size(117, 0)
        Me.NameEdit.Name = "BlueTextTextEdit1"
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Size = New System.Drawing.Size(117, 26)
        Me.NameEdit.StyleController = Me.LayoutControl
        Me.NameEdit.TabIndex = 0
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Departments, "Descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(125, 42)
        Me.DescriptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DescriptionEdit.Name = "BlueTextTextEdit2"
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(503, 26)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 1
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup, Me.SpaceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(640, 181)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "UOD"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.DescriptionItem, Me.ActiveItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "UOD"
        Me.DetailsGroup.Size = New System.Drawing.Size(620, 83)
        Me.DetailsGroup.Text = "UOD"
        '
        'NameItem
        '
        Me.NameItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NameItem.AppearanceItemCaption.Options.UseFont = True
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "Codice"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "CodiceITEM"
        Me.NameItem.Size = New System.Drawing.Size(620, 30)
        Me.NameItem.Text = "Codice"
        Me.NameItem.TextSize = New System.Drawing.Size(110, 19)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "Descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 30)
        Me.DescriptionItem.Name = "DescrizioneITEM"
        Me.DescriptionItem.Size = New System.Drawing.Size(620, 30)
        Me.DescriptionItem.Text = "Descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(110, 19)
        '
        'ActiveItem
        '
        Me.ActiveItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ActiveItem.AppearanceItemCaption.Options.UseFont = True
        Me.ActiveItem.Control = Me.ActiveCheck
        Me.ActiveItem.CustomizationFormText = "attiva"
        Me.ActiveItem.Location = New System.Drawing.Point(0, 60)
        Me.ActiveItem.Name = "attivaITEM"
        Me.ActiveItem.Size = New System.Drawing.Size(620, 23)
        Me.ActiveItem.Text = "attiva"
        Me.ActiveItem.TextSize = New System.Drawing.Size(110, 19)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "sp1"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 83)
        Me.SpaceItem.Name = "sp1"
        Me.SpaceItem.Size = New System.Drawing.Size(620, 78)
        Me.SpaceItem.Text = "sp1"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'uod
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 263)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "uod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anagrafica Dipartimento"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Departments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Departments As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
