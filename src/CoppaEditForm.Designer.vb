<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoppaEditForm
    Inherits ToolbarForm

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim numericCondition1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.xpoDb = New DevExpress.Xpo.XPCollection(Me.components)
        Me.dataLayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.tbGiri = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grDescrizione = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ciDescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dxErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpoDb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dataLayoutControl.SuspendLayout()
        CType(Me.tbGiri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grDescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ciDescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xpoDb
        '
        Me.xpoDb.LoadingEnabled = False
        Me.xpoDb.ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.xpoDb.Session = Me.GetSession()
        '
        'dataLayoutControl
        '
        Me.dataLayoutControl.Controls.Add(Me.tbGiri)
        Me.dataLayoutControl.DataSource = Me.xpoDb
        Me.dataLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataLayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.dataLayoutControl.Name = "dataLayoutControl"
        Me.dataLayoutControl.OptionsView.HighlightFocusedItem = True
        Me.dataLayoutControl.Root = Me.LayoutControlGroup1
        Me.dataLayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.dataLayoutControl.TabIndex = 5
        Me.dataLayoutControl.Text = "dataLayoutControl"
        '
        'tbGiri
        '
        Me.tbGiri.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.xpoDb, "Descrizione", True))
        Me.tbGiri.Location = New System.Drawing.Point(68, 12)
        Me.tbGiri.MenuManager = Me.GetBarManager()
        Me.tbGiri.Name = "tbGiri"
        Me.tbGiri.Size = New System.Drawing.Size(647, 20)
        Me.tbGiri.StyleController = Me.dataLayoutControl
        Me.tbGiri.TabIndex = 4
        numericCondition1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        numericCondition1.ErrorText = "Descrizione obbligatorio"
        Me.dxErrorProvider.SetValidationRule(Me.tbGiri, numericCondition1)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grDescrizione, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'grDescrizione
        '
        Me.grDescrizione.AllowDrawBackground = False
        Me.grDescrizione.CustomizationFormText = "grDescrizione"
        Me.grDescrizione.GroupBordersVisible = False
        Me.grDescrizione.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ciDescrizione})
        Me.grDescrizione.Location = New System.Drawing.Point(0, 0)
        Me.grDescrizione.Name = "grDescrizione"
        Me.grDescrizione.Size = New System.Drawing.Size(707, 24)
        Me.grDescrizione.Text = "grDescrizione"
        '
        'ciDescrizione
        '
        Me.ciDescrizione.Control = Me.tbGiri
        Me.ciDescrizione.CustomizationFormText = "Descrizione"
        Me.ciDescrizione.Location = New System.Drawing.Point(0, 0)
        Me.ciDescrizione.Name = "ciDescrizione"
        Me.ciDescrizione.Size = New System.Drawing.Size(707, 24)
        Me.ciDescrizione.Text = "Descrizione"
        Me.ciDescrizione.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(707, 203)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'CoppaEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.dataLayoutControl)
        Me.Name = "hornoGUI"
        Me.Text = "hornoGUI"
        Me.Controls.SetChildIndex(Me.dataLayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpoDb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dataLayoutControl.ResumeLayout(False)
        CType(Me.tbGiri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grDescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ciDescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents xpoDb As DevExpress.Xpo.XPCollection
    Friend WithEvents dataLayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents tbGiri As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grDescrizione As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ciDescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dxErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
#End Region

End Class
