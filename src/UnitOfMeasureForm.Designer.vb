<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
  Partial Class UnitOfMeasureForm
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
        Dim cg1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim cg2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XpoUnitaDiMisura = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.TextEditRAGIONE_SOCIALE = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditDESCRIZIONE = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit_id = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup_Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XpoUnitaDiMisuraEdita = New DevExpress.Xpo.XPCollection(Me.components)
        Me.dxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoUnitaDiMisura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.TextEditRAGIONE_SOCIALE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDESCRIZIONE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit_id.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup_Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoUnitaDiMisuraEdita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpoUnitaDiMisura
        '
        Me.XpoUnitaDiMisura.LoadingEnabled = False
        Me.XpoUnitaDiMisura.ObjectType = GetType(CALTEVEX.COM.dati.unitaDiMisura)
        Me.XpoUnitaDiMisura.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.TextEditRAGIONE_SOCIALE)
        Me.DataLayoutControl1.Controls.Add(Me.TextEditDESCRIZIONE)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit_id)
        Me.DataLayoutControl1.DataSource = Me.XpoUnitaDiMisura
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup_Root
        Me.DataLayoutControl1.Size = New System.Drawing.Size(727, 247)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'TextEditRAGIONE_SOCIALE
        '
        Me.TextEditRAGIONE_SOCIALE.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpoUnitaDiMisura, "idUma", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextEditRAGIONE_SOCIALE.Location = New System.Drawing.Point(137, 60)
        Me.TextEditRAGIONE_SOCIALE.MenuManager = Me.GetBarManager()
        Me.TextEditRAGIONE_SOCIALE.Name = "TextEditRAGIONE_SOCIALE"
        Me.TextEditRAGIONE_SOCIALE.Size = New System.Drawing.Size(578, 20)
        Me.TextEditRAGIONE_SOCIALE.StyleController = Me.DataLayoutControl1
        Me.TextEditRAGIONE_SOCIALE.TabIndex = 6
        '
        'TextEditDESCRIZIONE
        '
        Me.TextEditDESCRIZIONE.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpoUnitaDiMisura, "descrizione", True))
        Me.TextEditDESCRIZIONE.Location = New System.Drawing.Point(137, 36)
        Me.TextEditDESCRIZIONE.MenuManager = Me.GetBarManager()
        Me.TextEditDESCRIZIONE.Name = "TextEditDESCRIZIONE"
        Me.TextEditDESCRIZIONE.Size = New System.Drawing.Size(578, 20)
        Me.TextEditDESCRIZIONE.StyleController = Me.DataLayoutControl1
        Me.TextEditDESCRIZIONE.TabIndex = 4
        cg1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        cg1.ErrorText = "valore richiesto"
        Me.dxValidationProvider1.SetValidationRule(Me.TextEditDESCRIZIONE, cg1)
        '
        'TextEdit_id
        '
        Me.TextEdit_id.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpoUnitaDiMisura, "gid", True))
        Me.TextEdit_id.Location = New System.Drawing.Point(137, 12)
        Me.TextEdit_id.MenuManager = Me.GetBarManager()
        Me.TextEdit_id.Name = "TextEdit_id"
        Me.TextEdit_id.Size = New System.Drawing.Size(54, 20)
        Me.TextEdit_id.StyleController = Me.DataLayoutControl1
        Me.TextEdit_id.TabIndex = 5
        cg2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        cg2.ErrorText = "valore richiesto"
        Me.dxValidationProvider1.SetValidationRule(Me.TextEdit_id, cg2)
        '
        'LayoutControlGroup_Root
        '
        Me.LayoutControlGroup_Root.CustomizationFormText = "LayoutControlRoot"
        Me.LayoutControlGroup_Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup_Root.GroupBordersVisible = False
        Me.LayoutControlGroup_Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        Me.LayoutControlGroup_Root.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup_Root.Name = "LayoutControlRoot"
        Me.LayoutControlGroup_Root.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControlGroup_Root.Text = "LayoutControlRoot"
        Me.LayoutControlGroup_Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AllowDrawBackground = False
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(707, 227)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEditDESCRIZIONE
        Me.LayoutControlItem2.CustomizationFormText = "descrizione"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(707, 24)
        Me.LayoutControlItem2.Text = "simbolo"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(707, 155)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit_id
        Me.LayoutControlItem1.CustomizationFormText = "id"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "id"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem1.Text = "id"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(183, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(524, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEditRAGIONE_SOCIALE
        Me.LayoutControlItem3.CustomizationFormText = "codice"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(707, 24)
        Me.LayoutControlItem3.Text = "codice"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(122, 13)
        '
        'XpoUnitaDiMisuraEdita
        '
        Me.XpoUnitaDiMisuraEdita.LoadingEnabled = False
        Me.XpoUnitaDiMisuraEdita.ObjectType = GetType(CALTEVEX.COM.dati.unitaDiMisura)
        Me.XpoUnitaDiMisuraEdita.Session = Me.GetSession()
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        '
        'UnitOfMeasureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "st"
        Me.SetAutoMaximized(True)
        Me.Text = "st"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoUnitaDiMisura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.TextEditRAGIONE_SOCIALE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDESCRIZIONE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit_id.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup_Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoUnitaDiMisuraEdita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
  Friend WithEvents XpoUnitaDiMisura As DevExpress.Xpo.XPCollection
  Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
  Friend WithEvents TextEditRAGIONE_SOCIALE As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TextEditDESCRIZIONE As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LayoutControlGroup_Root As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents XpoUnitaDiMisuraEdita As DevExpress.Xpo.XPCollection
    Friend WithEvents dxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TextEdit_id As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
