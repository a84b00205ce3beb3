<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashMovementForm
    Inherits MainForm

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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CashMovementForm))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.NoteMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OutflowCheck = New DevExpress.XtraEditors.CheckButton()
        Me.InflowCheck = New DevExpress.XtraEditors.CheckButton()
        Me.TreePicker = New NumericKeypad()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TreePickerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.InflowCheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OutflowCheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NoteMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreePickerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InflowCheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutflowCheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.NoteMemo)
        Me.LayoutControl.Controls.Add(Me.OutflowCheck)
        Me.LayoutControl.Controls.Add(Me.InflowCheck)
        Me.LayoutControl.Controls.Add(Me.TreePicker)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.AmountSpin)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-453, 240, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(770, 318)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'NoteMemo
        '
        Me.NoteMemo.Location = New System.Drawing.Point(12, 58)
        Me.NoteMemo.Name = "Note"
        Me.NoteMemo.Size = New System.Drawing.Size(341, 86)
        Me.NoteMemo.StyleController = Me.LayoutControl
        Me.NoteMemo.TabIndex = 15
        '
        'OutflowCheck
        '
        Me.OutflowCheck.GroupIndex = 1
        Me.OutflowCheck.Image = CType(resources.GetObject("entra.Image"), System.Drawing.Image)
        Me.OutflowCheck.Location = New System.Drawing.Point(180, 179)
        Me.OutflowCheck.Name = "entra"
        Me.OutflowCheck.Size = New System.Drawing.Size(161, 38)
        Me.OutflowCheck.StyleController = Me.LayoutControl
        Me.OutflowCheck.TabIndex = 14
        Me.OutflowCheck.TabStop = False
        Me.OutflowCheck.Text = "ENTRANO"
        '
        'InflowCheck
        '
        Me.InflowCheck.GroupIndex = 1
        Me.InflowCheck.Image = CType(resources.GetObject("esci.Image"), System.Drawing.Image)
        Me.InflowCheck.Location = New System.Drawing.Point(24, 179)
        Me.InflowCheck.Name = "esci"
        Me.InflowCheck.Size = New System.Drawing.Size(152, 38)
        Me.InflowCheck.StyleController = Me.LayoutControl
        Me.InflowCheck.TabIndex = 13
        Me.InflowCheck.TabStop = False
        Me.InflowCheck.Text = "ESCONO"
        '
        'TreePicker
        '
        Me.TreePicker.SetNegative(False)
        Me.TreePicker.Location = New System.Drawing.Point(357, 12)
        Me.TreePicker.Name = "Calendar"
        Me.TreePicker.Size = New System.Drawing.Size(401, 294)
        Me.TreePicker.TabIndex = 12
        Me.TreePicker.TabStop = False
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(173, 268)
        Me.OkButton.Name = "btnInsert"
        Me.OkButton.Size = New System.Drawing.Size(180, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 11
        Me.OkButton.Text = "INSERISCI"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 268)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(157, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 10
        Me.CancelButton.Text = "ANNULLA"
        '
        'AmountSpin
        '
        Me.AmountSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountSpin.EnterMoveNextControl = True
        Me.AmountSpin.Location = New System.Drawing.Point(53, 12)
        Me.AmountSpin.Name = "quantita"
        Me.AmountSpin.Properties.Appearance.FontSizeDelta = 4
        Me.AmountSpin.Properties.Appearance.Options.UseFont = True
        Me.AmountSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AmountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.AmountSpin.Properties.DisplayFormat.FormatString = "c2"
        Me.AmountSpin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountSpin.Size = New System.Drawing.Size(300, 26)
        Me.AmountSpin.StyleController = Me.LayoutControl
        Me.AmountSpin.TabIndex = 8
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AmountItem, Me.CancelButtonItem, Me.OkButtonItem, Me.TreePickerItem, Me.SpacerItem, Me.NoteItem, Me.CheckGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(770, 318)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountSpin
        Me.AmountItem.CustomizationFormText = "SPESA"
        Me.AmountItem.Location = New System.Drawing.Point(0, 0)
        Me.AmountItem.Name = "LayoutControlItem1"
        Me.AmountItem.Size = New System.Drawing.Size(345, 30)
        Me.AmountItem.Text = "SPESA"
        Me.AmountItem.TextSize = New System.Drawing.Size(38, 13)
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "btnCancel_logico"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 256)
        Me.CancelButtonItem.Name = "btnCancel_logico"
        Me.CancelButtonItem.Size = New System.Drawing.Size(161, 42)
        Me.CancelButtonItem.Text = "btnCancel_logico"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "btnInsert_logico"
        Me.OkButtonItem.Location = New System.Drawing.Point(161, 256)
        Me.OkButtonItem.Name = "btnInsert_logico"
        Me.OkButtonItem.Size = New System.Drawing.Size(184, 42)
        Me.OkButtonItem.Text = "btnInsert_logico"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'TreePickerItem
        '
        Me.TreePickerItem.Control = Me.TreePicker
        Me.TreePickerItem.CustomizationFormText = "calendarioItem"
        Me.TreePickerItem.Location = New System.Drawing.Point(345, 0)
        Me.TreePickerItem.Name = "calendarioItem"
        Me.TreePickerItem.Size = New System.Drawing.Size(405, 298)
        Me.TreePickerItem.Text = "calendarioItem"
        Me.TreePickerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TreePickerItem.TextToControlDistance = 0
        Me.TreePickerItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "emptySpaceItem"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 221)
        Me.SpacerItem.Name = "emptySpaceItem"
        Me.SpacerItem.Size = New System.Drawing.Size(345, 35)
        Me.SpacerItem.Text = "emptySpaceItem"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'NoteItem
        '
        Me.NoteItem.Control = Me.NoteMemo
        Me.NoteItem.CustomizationFormText = "Note"
        Me.NoteItem.Location = New System.Drawing.Point(0, 30)
        Me.NoteItem.Name = "NoteItem"
        Me.NoteItem.Size = New System.Drawing.Size(345, 106)
        Me.NoteItem.Text = "Note"
        Me.NoteItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NoteItem.TextSize = New System.Drawing.Size(38, 13)
        '
        'CheckGroup
        '
        Me.CheckGroup.CustomizationFormText = "LayoutControlGroup2"
        Me.CheckGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.InflowCheckItem, Me.OutflowCheckItem})
        Me.CheckGroup.Location = New System.Drawing.Point(0, 136)
        Me.CheckGroup.Name = "tipo_logic"
        Me.CheckGroup.Size = New System.Drawing.Size(345, 85)
        Me.CheckGroup.Text = "LayoutControlGroup2"
        '
        'InflowCheckItem
        '
        Me.InflowCheckItem.Control = Me.InflowCheck
        Me.InflowCheckItem.CustomizationFormText = "LayoutControlItem2"
        Me.InflowCheckItem.Location = New System.Drawing.Point(0, 0)
        Me.InflowCheckItem.Name = "LayoutControlItem2"
        Me.InflowCheckItem.Size = New System.Drawing.Size(156, 42)
        Me.InflowCheckItem.Text = "LayoutControlItem2"
        Me.InflowCheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.InflowCheckItem.TextToControlDistance = 0
        Me.InflowCheckItem.TextVisible = False
        '
        'OutflowCheckItem
        '
        Me.OutflowCheckItem.Control = Me.OutflowCheck
        Me.OutflowCheckItem.CustomizationFormText = "LayoutControlItem4"
        Me.OutflowCheckItem.Location = New System.Drawing.Point(156, 0)
        Me.OutflowCheckItem.Name = "LayoutControlItem4"
        Me.OutflowCheckItem.Size = New System.Drawing.Size(165, 42)
        Me.OutflowCheckItem.Text = "LayoutControlItem4"
        Me.OutflowCheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OutflowCheckItem.TextToControlDistance = 0
        Me.OutflowCheckItem.TextVisible = False
        '
        'CashMovementForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 318)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "cassaModal"
        Me.Text = "INSERIMENTO MOVIMENTO di CASSA"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NoteMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreePickerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InflowCheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutflowCheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AmountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TreePicker As NumericKeypad
    Friend WithEvents TreePickerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OutflowCheck As DevExpress.XtraEditors.CheckButton
    Friend WithEvents InflowCheck As DevExpress.XtraEditors.CheckButton
    Friend WithEvents OutflowCheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InflowCheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckGroup As DevExpress.XtraLayout.LayoutControlGroup
End Class
