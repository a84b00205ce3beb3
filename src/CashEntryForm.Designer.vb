<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend NotInheritable Class CashEntryForm
    Inherits MainForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ListPanel = New NumericKeypad()
        Me.SubtractButton = New DevExpress.XtraEditors.CheckButton()
        Me.AddButton = New DevExpress.XtraEditors.CheckButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButtonControl = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TrialPanel = New CashTilesControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SubtractItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.CashPage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TrialItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ListPage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ListItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubtractItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrialItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ListPanel)
        Me.LayoutControl.Controls.Add(Me.SubtractButton)
        Me.LayoutControl.Controls.Add(Me.AddButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButtonControl)
        Me.LayoutControl.Controls.Add(Me.AmountEdit)
        Me.LayoutControl.Controls.Add(Me.TrialPanel)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "layoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(457, 343, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(873, 595)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "layoutControl1"
        '
        'ListPanel
        '
        Me.ListPanel.SetNegative(False)
        Me.ListPanel.Location = New System.Drawing.Point(24, 90)
        Me.ListPanel.Name = "pdfFormSelector"
        Me.ListPanel.Size = New System.Drawing.Size(825, 439)
        Me.ListPanel.TabIndex = 10
        '
        'SubtractButton
        '
        Me.SubtractButton.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.SubtractButton.Appearance.Options.UseFont = True
        Me.SubtractButton.GroupIndex = 1
        Me.SubtractButton.Location = New System.Drawing.Point(12, 12)
        Me.SubtractButton.Name = "btnAggiungiFoto"
        Me.SubtractButton.Size = New System.Drawing.Size(71, 40)
        Me.SubtractButton.StyleController = Me.LayoutControl
        Me.SubtractButton.TabIndex = 9
        Me.SubtractButton.TabStop = False
        Me.SubtractButton.Text = "+"
        '
        'AddButton
        '
        Me.AddButton.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.Checked = True
        Me.AddButton.GroupIndex = 1
        Me.AddButton.Location = New System.Drawing.Point(790, 12)
        Me.AddButton.Name = "btnFullScreen"
        Me.AddButton.Size = New System.Drawing.Size(71, 40)
        Me.AddButton.StyleController = Me.LayoutControl
        Me.AddButton.TabIndex = 8
        Me.AddButton.Text = "Layout"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(438, 545)
        Me.OkButton.Name = "btnClose"
        Me.OkButton.Size = New System.Drawing.Size(423, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "CHIUDI"
        '
        'CancelButtonControl
        '
        Me.CancelButtonControl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButtonControl.Image = ImageResources.CancelIcon
        Me.CancelButtonControl.Location = New System.Drawing.Point(12, 545)
        Me.CancelButtonControl.Name = "btnSave"
        Me.CancelButtonControl.Size = New System.Drawing.Size(422, 38)
        Me.CancelButtonControl.StyleController = Me.LayoutControl
        Me.CancelButtonControl.TabIndex = 6
        Me.CancelButtonControl.Text = "SALVA"
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AmountEdit.Location = New System.Drawing.Point(87, 12)
        Me.AmountEdit.Name = "spOrdine"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AmountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, False, False, CType(2, DevExpress.XtraEditors.ImageLocation), Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.AmountEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.AmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Properties.EditFormat.FormatString = "n2"
        Me.AmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountEdit.Size = New System.Drawing.Size(699, 40)
        Me.AmountEdit.StyleController = Me.LayoutControl
        Me.AmountEdit.TabIndex = 5
        '
        'TrialPanel
        '
        Me.TrialPanel.SetItemCount(0)
        Me.TrialPanel.Location = New System.Drawing.Point(24, 90)
        Me.TrialPanel.Name = "gridPrintAnteprima"
        Me.TrialPanel.Size = New System.Drawing.Size(825, 439)
        Me.TrialPanel.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AmountItem, Me.CancelItem, Me.OkItem, Me.AddItem, Me.SubtractItem, Me.TabGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(873, 595)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'AmountItem
        '
        Me.AmountItem.Control = Me.AmountEdit
        Me.AmountItem.CustomizationFormText = "NUMERO ORDINE: "
        Me.AmountItem.Location = New System.Drawing.Point(75, 0)
        Me.AmountItem.Name = "Item2"
        Me.AmountItem.Size = New System.Drawing.Size(703, 44)
        Me.AmountItem.Text = "NUMERO ORDINE: "
        Me.AmountItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.AmountItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AmountItem.TextToControlDistance = 0
        Me.AmountItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButtonControl
        Me.CancelItem.CustomizationFormText = "btnSave"
        Me.CancelItem.Location = New System.Drawing.Point(0, 533)
        Me.CancelItem.Name = "btnSave"
        Me.CancelItem.Size = New System.Drawing.Size(426, 42)
        Me.CancelItem.Text = "btnSave"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "btnClose"
        Me.OkItem.Location = New System.Drawing.Point(426, 533)
        Me.OkItem.Name = "btnClose"
        Me.OkItem.Size = New System.Drawing.Size(427, 42)
        Me.OkItem.Text = "btnClose"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'AddItem
        '
        Me.AddItem.Control = Me.AddButton
        Me.AddItem.CustomizationFormText = "aggiungiFoto"
        Me.AddItem.Location = New System.Drawing.Point(778, 0)
        Me.AddItem.MinSize = New System.Drawing.Size(24, 26)
        Me.AddItem.Name = "aggiungiFoto"
        Me.AddItem.Size = New System.Drawing.Size(75, 44)
        Me.AddItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.AddItem.Text = "aggiungiFoto"
        Me.AddItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddItem.TextToControlDistance = 0
        Me.AddItem.TextVisible = False
        '
        'SubtractItem
        '
        Me.SubtractItem.Control = Me.SubtractButton
        Me.SubtractItem.CustomizationFormText = "sottraiItem"
        Me.SubtractItem.Location = New System.Drawing.Point(0, 0)
        Me.SubtractItem.Name = "sottraiItem"
        Me.SubtractItem.Size = New System.Drawing.Size(75, 44)
        Me.SubtractItem.Text = "sottraiItem"
        Me.SubtractItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SubtractItem.TextToControlDistance = 0
        Me.SubtractItem.TextVisible = False
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = "pdfAnteprimaGrid"
        Me.TabGroup.Location = New System.Drawing.Point(0, 44)
        Me.TabGroup.Name = "pdfAnteprimaGrid"
        Me.TabGroup.SelectedTabPage = Me.CashPage
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(853, 489)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CashPage, Me.ListPage})
        Me.TabGroup.Text = "pdfAnteprimaGrid"
        '
        'CashPage
        '
        Me.CashPage.CustomizationFormText = "CONTANTI"
        Me.CashPage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TrialItem})
        Me.CashPage.Location = New System.Drawing.Point(0, 0)
        Me.CashPage.Name = "tabContanti"
        Me.CashPage.Size = New System.Drawing.Size(829, 443)
        Me.CashPage.Text = "CONTANTI"
        '
        'TrialItem
        '
        Me.TrialItem.Control = Me.TrialPanel
        Me.TrialItem.CustomizationFormText = "gridFoto"
        Me.TrialItem.Location = New System.Drawing.Point(0, 0)
        Me.TrialItem.Name = "gridFoto"
        Me.TrialItem.Size = New System.Drawing.Size(829, 443)
        Me.TrialItem.Text = "gridFoto"
        Me.TrialItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TrialItem.TextToControlDistance = 0
        Me.TrialItem.TextVisible = False
        '
        'ListPage
        '
        Me.ListPage.CustomizationFormText = "TASTIERA"
        Me.ListPage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ListItem})
        Me.ListPage.Location = New System.Drawing.Point(0, 0)
        Me.ListPage.Name = "tabTastiera"
        Me.ListPage.Size = New System.Drawing.Size(829, 443)
        Me.ListPage.Text = "TASTIERA"
        '
        'ListItem
        '
        Me.ListItem.Control = Me.ListPanel
        Me.ListItem.CustomizationFormText = "tastieraItem"
        Me.ListItem.Location = New System.Drawing.Point(0, 0)
        Me.ListItem.Name = "tastieraItem"
        Me.ListItem.Size = New System.Drawing.Size(829, 443)
        Me.ListItem.Text = "tastieraItem"
        Me.ListItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ListItem.TextToControlDistance = 0
        Me.ListItem.TextVisible = False
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Timer
        '
        Me.Timer.Interval = 200
        '
        'CashEntryForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 595)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "prodotti_foto"
        Me.Text = "NUMERO ORDINE: "
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubtractItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrialItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TrialPanel As CashTilesControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents AmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonControl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SubtractButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents AddItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SubtractItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ListPanel As NumericKeypad
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents CashPage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TrialItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ListPage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ListItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Timer As System.Windows.Forms.Timer
End Class
