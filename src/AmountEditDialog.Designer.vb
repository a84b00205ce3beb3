<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AmountEditDialog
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FirstAmountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SecondAmountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.MainGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SecondSpinItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpinSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FirstSpinItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstAmountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondAmountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondSpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstSpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DateEdit)
        Me.LayoutControl.Controls.Add(Me.FirstAmountSpin)
        Me.LayoutControl.Controls.Add(Me.SecondAmountSpin)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.MainGroup
        Me.LayoutControl.Size = New System.Drawing.Size(454, 169)
        Me.LayoutControl.TabIndex = 6
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.Location = New System.Drawing.Point(115, 15)
        Me.DateEdit.MenuManager = Me.BarManager
        Me.DateEdit.Name = "DateEdit_data"
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Size = New System.Drawing.Size(201, 20)
        Me.DateEdit.StyleController = Me.LayoutControl
        Me.DateEdit.TabIndex = 6
        '
        'FirstAmountSpin
        '
        Me.FirstAmountSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.FirstAmountSpin.Location = New System.Drawing.Point(115, 45)
        Me.FirstAmountSpin.MenuManager = Me.BarManager
        Me.FirstAmountSpin.Name = "SpinEdit_debito"
        Me.FirstAmountSpin.Properties.Appearance.FontSizeDelta = 1
        Me.FirstAmountSpin.Properties.Appearance.Options.UseFont = True
        Me.FirstAmountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstAmountSpin.Properties.DisplayFormat.FormatString = "c"
        Me.FirstAmountSpin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FirstAmountSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.FirstAmountSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.FirstAmountSpin.Size = New System.Drawing.Size(327, 20)
        Me.FirstAmountSpin.StyleController = Me.LayoutControl
        Me.FirstAmountSpin.TabIndex = 7
        '
        'SecondAmountSpin
        '
        Me.SecondAmountSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SecondAmountSpin.Location = New System.Drawing.Point(115, 75)
        Me.SecondAmountSpin.MenuManager = Me.BarManager
        Me.SecondAmountSpin.Name = "SpinEdit_credito"
        Me.SecondAmountSpin.Properties.Appearance.FontSizeDelta = 1
        Me.SecondAmountSpin.Properties.Appearance.Options.UseFont = True
        Me.SecondAmountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondAmountSpin.Properties.DisplayFormat.FormatString = "c"
        Me.SecondAmountSpin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SecondAmountSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SecondAmountSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SecondAmountSpin.Size = New System.Drawing.Size(327, 20)
        Me.SecondAmountSpin.StyleController = Me.LayoutControl
        Me.SecondAmountSpin.TabIndex = 5
        '
        'MainGroup
        '
        Me.MainGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.MainGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGroup.GroupBordersVisible = False
        Me.MainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DateItem, Me.DateSpacerItem, Me.SecondSpinItem, Me.SpinSpacerItem, Me.FirstSpinItem})
        Me.MainGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainGroup.Name = "LayoutControlGroup1"
        Me.MainGroup.Size = New System.Drawing.Size(454, 169)
        Me.MainGroup.Text = "LayoutControlGroup1"
        Me.MainGroup.TextVisible = False
        '
        'DateItem
        '
        Me.DateItem.AppearanceItemCaption.FontSizeDelta = 1
        Me.DateItem.AppearanceItemCaption.Options.UseFont = True
        Me.DateItem.Control = Me.DateEdit
        Me.DateItem.CustomizationFormText = "Data"
        Me.DateItem.Location = New System.Drawing.Point(0, 0)
        Me.DateItem.Name = "LayoutControlItem_data"
        Me.DateItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.DateItem.Size = New System.Drawing.Size(308, 30)
        Me.DateItem.Text = "Data"
        Me.DateItem.TextSize = New System.Drawing.Size(100, 14)
        '
        'DateSpacerItem
        '
        Me.DateSpacerItem.AllowHotTrack = False
        Me.DateSpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.DateSpacerItem.Location = New System.Drawing.Point(308, 0)
        Me.DateSpacerItem.Name = "EmptySpaceItem1"
        Me.DateSpacerItem.Size = New System.Drawing.Size(126, 30)
        Me.DateSpacerItem.Text = "EmptySpaceItem1"
        Me.DateSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SecondSpinItem
        '
        Me.SecondSpinItem.AppearanceItemCaption.FontSizeDelta = 1
        Me.SecondSpinItem.AppearanceItemCaption.Options.UseFont = True
        Me.SecondSpinItem.Control = Me.SecondAmountSpin
        Me.SecondSpinItem.CustomizationFormText = "Credito"
        Me.SecondSpinItem.Location = New System.Drawing.Point(0, 60)
        Me.SecondSpinItem.Name = "LayoutControlItem_credito"
        Me.SecondSpinItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.SecondSpinItem.Size = New System.Drawing.Size(434, 30)
        Me.SecondSpinItem.Text = "Credito"
        Me.SecondSpinItem.TextSize = New System.Drawing.Size(100, 14)
        '
        'SpinSpacerItem
        '
        Me.SpinSpacerItem.AllowHotTrack = False
        Me.SpinSpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpinSpacerItem.Location = New System.Drawing.Point(0, 90)
        Me.SpinSpacerItem.Name = "EmptySpaceItem1"
        Me.SpinSpacerItem.Size = New System.Drawing.Size(434, 59)
        Me.SpinSpacerItem.Text = "EmptySpaceItem1"
        Me.SpinSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'FirstSpinItem
        '
        Me.FirstSpinItem.AppearanceItemCaption.FontSizeDelta = 1
        Me.FirstSpinItem.AppearanceItemCaption.Options.UseFont = True
        Me.FirstSpinItem.Control = Me.FirstAmountSpin
        Me.FirstSpinItem.CustomizationFormText = "Debito"
        Me.FirstSpinItem.Location = New System.Drawing.Point(0, 30)
        Me.FirstSpinItem.Name = "LayoutControlItem_debito"
        Me.FirstSpinItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.FirstSpinItem.Size = New System.Drawing.Size(434, 30)
        Me.FirstSpinItem.Text = "Debito"
        Me.FirstSpinItem.TextSize = New System.Drawing.Size(100, 14)
        '
        'FrmAmministrazione_importoDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 251)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "FrmAmministrazione_importoDialog"
        Me.Text = "frmDefinizioneCombo"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstAmountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondAmountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondSpinItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstSpinItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FirstAmountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SecondAmountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SecondSpinItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpinSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FirstSpinItem As DevExpress.XtraLayout.LayoutControlItem
End Class
