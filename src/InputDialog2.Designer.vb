<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputDialog2
  Inherits MainForm

  'Form overrides dispose to clean up the component list.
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
    Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
    Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
    Me.bOK = New DevExpress.XtraEditors.SimpleButton()
    Me.bCancel = New DevExpress.XtraEditors.SimpleButton()
    Me.teIPAddress = New DevExpress.XtraEditors.TextEdit()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.cpErrore = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.dxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl1.SuspendLayout()
    CType(Me.teIPAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cpErrore, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LayoutControl1
    '
    Me.LayoutControl1.Controls.Add(Me.bOK)
    Me.LayoutControl1.Controls.Add(Me.bCancel)
    Me.LayoutControl1.Controls.Add(Me.teIPAddress)
    Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControl1.Name = ResourceStringResolver.GetString(358643298)
    Me.LayoutControl1.Root = Me.LayoutControlGroup1
    Me.LayoutControl1.Size = New System.Drawing.Size(592, 130)
    Me.LayoutControl1.TabIndex = 0
    Me.LayoutControl1.Text = ResourceStringResolver.GetString(358643298)
    '
    'bOK
    '
    Me.bOK.Image = ImageResources.OkIcon
    Me.bOK.Location = New System.Drawing.Point(298, 80)
    Me.bOK.Name = ResourceStringResolver.GetString(358813395)
    Me.bOK.Size = New System.Drawing.Size(282, 38)
    Me.bOK.StyleController = Me.LayoutControl1
    Me.bOK.TabIndex = 6
    Me.bOK.Text = ResourceStringResolver.GetString(358653535)
    '
    'bCancel
    '
    Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.bCancel.Image = ImageResources.CancelIcon
    Me.bCancel.Location = New System.Drawing.Point(12, 80)
    Me.bCancel.Name = ResourceStringResolver.GetString(358766544)
    Me.bCancel.Size = New System.Drawing.Size(282, 38)
    Me.bCancel.StyleController = Me.LayoutControl1
    Me.bCancel.TabIndex = 5
    Me.bCancel.TabStop = False
    Me.bCancel.Text = ResourceStringResolver.GetString(358632549)
    '
    'teIPAddress
    '
    Me.teIPAddress.EnterMoveNextControl = True
    Me.teIPAddress.Location = New System.Drawing.Point(12, 34)
    Me.teIPAddress.Name = ResourceStringResolver.GetString(358929519)
    Me.teIPAddress.Properties.Appearance.FontSizeDelta = 2
    Me.teIPAddress.Properties.Appearance.Options.UseFont = True
    Me.teIPAddress.Size = New System.Drawing.Size(568, 24)
    Me.teIPAddress.StyleController = Me.LayoutControl1
    Me.teIPAddress.TabIndex = 4
    ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
    ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358929497)
    Me.dxValidationProvider1.SetValidationRule(Me.teIPAddress, ConditionValidationRule1)
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = ResourceStringResolver.GetString(358645110)
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.cpErrore, Me.LayoutControlItem8, Me.LayoutControlItem1, Me.EmptySpaceItem1})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = ResourceStringResolver.GetString(358631559)
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(592, 130)
    Me.LayoutControlGroup1.Text = ResourceStringResolver.GetString(358631559)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'cpErrore
    '
    Me.cpErrore.AppearanceItemCaption.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
    Me.cpErrore.AppearanceItemCaption.FontSizeDelta = 2
    Me.cpErrore.AppearanceItemCaption.Options.UseFont = True
    Me.cpErrore.Control = Me.teIPAddress
    Me.cpErrore.CustomizationFormText = ResourceStringResolver.GetString(358802715)
    Me.cpErrore.Location = New System.Drawing.Point(0, 0)
    Me.cpErrore.Name = ResourceStringResolver.GetString(358645100)
    Me.cpErrore.Size = New System.Drawing.Size(572, 50)
    Me.cpErrore.Text = ResourceStringResolver.GetString(358802715)
    Me.cpErrore.TextLocation = DevExpress.Utils.Locations.Left
    Me.cpErrore.TextSize = New System.Drawing.Size(115, 19)
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.bCancel
    Me.LayoutControlItem8.CustomizationFormText = ResourceStringResolver.GetString(358645061)
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 68)
    Me.LayoutControlItem8.Name = ResourceStringResolver.GetString(358645061)
    Me.LayoutControlItem8.Size = New System.Drawing.Size(286, 42)
    Me.LayoutControlItem8.Text = ResourceStringResolver.GetString(358645061)
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem8.TextToControlDistance = 0
    Me.LayoutControlItem8.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.bOK
    Me.LayoutControlItem1.CustomizationFormText = ResourceStringResolver.GetString(358644922)
    Me.LayoutControlItem1.Location = New System.Drawing.Point(286, 68)
    Me.LayoutControlItem1.Name = ResourceStringResolver.GetString(358644922)
    Me.LayoutControlItem1.Size = New System.Drawing.Size(286, 42)
    Me.LayoutControlItem1.Text = ResourceStringResolver.GetString(358644922)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextToControlDistance = 0
    Me.LayoutControlItem1.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.CustomizationFormText = ResourceStringResolver.GetString(358644756)
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 50)
    Me.EmptySpaceItem1.Name = ResourceStringResolver.GetString(358644756)
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(572, 18)
    Me.EmptySpaceItem1.Text = ResourceStringResolver.GetString(358644756)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'InputDialog2
    '
    Me.Appearance.Options.UseFont = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(592, 130)
    Me.Controls.Add(Me.LayoutControl1)
    Me.Name = ResourceStringResolver.GetString(358929319)
    Me.Text = ResourceStringResolver.GetString(358929323)
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl1.ResumeLayout(False)
    CType(Me.teIPAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cpErrore, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents bOK As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents bCancel As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents teIPAddress As DevExpress.XtraEditors.TextEdit
  Friend WithEvents dxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
  Friend WithEvents cpErrore As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
