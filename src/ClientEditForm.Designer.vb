<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientEditForm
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
        Me.Clients = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ClientTypeEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClientTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ClientTypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ClientTypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientTypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Clients
        '
        Me.Clients.LoadingEnabled = False
        Me.Clients.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Clients.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ClientTypeEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.CodeEdit)
        Me.LayoutControl.DataSource = Me.Clients
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "dataLayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 249)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "dataLayoutControl1"
        '
        'ClientTypeEdit
        '
        Me.ClientTypeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Clients, "idTipoCliente", True))
        Me.ClientTypeEdit.Enabled = False
        Me.ClientTypeEdit.Location = New System.Drawing.Point(71, 60)
        Me.ClientTypeEdit.MenuManager = Me.BarManager
        Me.ClientTypeEdit.Name = "lue_idTipoCliente"
        Me.ClientTypeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientTypeEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "denominazione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ClientTypeEdit.Properties.DataSource = Me.ClientTypes
        Me.ClientTypeEdit.Properties.DisplayMember = "descrizione"
        Me.ClientTypeEdit.Properties.ValueMember = "gid"
        Me.ClientTypeEdit.Size = New System.Drawing.Size(644, 20)
        Me.ClientTypeEdit.StyleController = Me.LayoutControl
        Me.ClientTypeEdit.TabIndex = 6
        '
        'ClientTypes
        '
        Me.ClientTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoCliente)
        Me.ClientTypes.Session = Me.Session
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Clients, "descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(71, 36)
        Me.DescriptionEdit.MenuManager = Me.BarManager
        Me.DescriptionEdit.Name = "tedDescrizione"
        Me.DescriptionEdit.Size = New System.Drawing.Size(644, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Il campo di editing al quale è stata assegnata questa convalida è vuoto."
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule1)
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Clients, "idCliente", True))
        Me.CodeEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CodeEdit.Enabled = False
        Me.CodeEdit.Location = New System.Drawing.Point(71, 12)
        Me.CodeEdit.MenuManager = Me.BarManager
        Me.CodeEdit.Name = "teNome"
        Me.CodeEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.CodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeEdit.Size = New System.Drawing.Size(290, 20)
        Me.CodeEdit.StyleController = Me.LayoutControl
        Me.CodeEdit.TabIndex = 5
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 249)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "Dati principali"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.CodeItem, Me.EmptySpaceItem, Me.ClientTypeItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "Dati principali"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 229)
        Me.DetailsGroup.Text = "Dati principali"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "denominazione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 24)
        Me.DescriptionItem.Name = "Descrizione"
        Me.DescriptionItem.Size = New System.Drawing.Size(707, 24)
        Me.DescriptionItem.Text = "denominazione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(56, 13)
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "Codice"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "lciCodice"
        Me.CodeItem.Size = New System.Drawing.Size(353, 24)
        Me.CodeItem.Text = "Codice"
        Me.CodeItem.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem
        '
        Me.EmptySpaceItem.AllowHotTrack = False
        Me.EmptySpaceItem.CustomizationFormText = "emptySpaceItem3"
        Me.EmptySpaceItem.Location = New System.Drawing.Point(353, 0)
        Me.EmptySpaceItem.Name = "emptySpaceItem3"
        Me.EmptySpaceItem.Size = New System.Drawing.Size(354, 24)
        Me.EmptySpaceItem.Text = "emptySpaceItem3"
        Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ClientTypeItem
        '
        Me.ClientTypeItem.Control = Me.ClientTypeEdit
        Me.ClientTypeItem.CustomizationFormText = "Tipo"
        Me.ClientTypeItem.Location = New System.Drawing.Point(0, 48)
        Me.ClientTypeItem.Name = "Telefono"
        Me.ClientTypeItem.Size = New System.Drawing.Size(707, 181)
        Me.ClientTypeItem.Text = "Tipo"
        Me.ClientTypeItem.TextSize = New System.Drawing.Size(56, 13)
        '
        'ClientEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ClientEditForm"
        Me.Text = "ClientEditForm"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Clients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ClientTypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientTypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Clients As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ClientTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents ClientTypeEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientTypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
