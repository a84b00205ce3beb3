<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SettingsForm2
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim serializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IntegerSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.MaskedTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MaskedTextItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SpinEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaskedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaskedTextItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CheckEdit)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.IntegerSpinEdit)
        Me.LayoutControl.Controls.Add(Me.MaskedTextEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(754, 4, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(419, 178)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CheckEdit
        '
        Me.CheckEdit.Location = New System.Drawing.Point(12, 52)
        Me.CheckEdit.Name = "cbRichiediCodicePassword"
        Me.CheckEdit.Properties.Caption = "Richiedi codice di accesso dell'utente in uso in fase di accesso"
        Me.CheckEdit.Size = New System.Drawing.Size(395, 19)
        Me.CheckEdit.StyleController = Me.LayoutControl
        Me.CheckEdit.TabIndex = 13
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(211, 128)
        Me.OkButton.Name = "btnImporta"
        Me.OkButton.Size = New System.Drawing.Size(196, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Importa"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 128)
        Me.CancelButton.Name = "btnEsporta"
        Me.CancelButton.Size = New System.Drawing.Size(195, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Esporta"
        '
        'IntegerSpinEdit
        '
        Me.IntegerSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IntegerSpinEdit.Location = New System.Drawing.Point(309, 28)
        Me.IntegerSpinEdit.Name = "NeRigheInEsportazione"
        Me.IntegerSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.IntegerSpinEdit.Properties.IsFloatValue = False
        Me.IntegerSpinEdit.Properties.Mask.EditMask = "N00"
        Me.IntegerSpinEdit.Size = New System.Drawing.Size(98, 20)
        Me.IntegerSpinEdit.StyleController = Me.LayoutControl
        Me.IntegerSpinEdit.TabIndex = 5
        '
        'MaskedTextEdit
        '
        Me.MaskedTextEdit.Location = New System.Drawing.Point(12, 28)
        Me.MaskedTextEdit.Name = "txtPercorsoCartellaDati"
        Me.MaskedTextEdit.Properties.Mask.EditMask = "N00"
        Me.MaskedTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.MaskedTextEdit.Size = New System.Drawing.Size(293, 20)
        Me.MaskedTextEdit.StyleController = Me.LayoutControl
        Me.MaskedTextEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MaskedTextItem, Me.CancelButtonItem, Me.OkButtonItem, Me.SpacerItem, Me.SpinEditItem, Me.CheckEditItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(419, 178)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'MaskedTextItem
        '
        Me.MaskedTextItem.Control = Me.MaskedTextEdit
        Me.MaskedTextItem.CustomizationFormText = "Percorso cartella dati"
        Me.MaskedTextItem.Location = New System.Drawing.Point(0, 0)
        Me.MaskedTextItem.Name = "logcf"
        Me.MaskedTextItem.Size = New System.Drawing.Size(297, 40)
        Me.MaskedTextItem.Text = "Percorso cartella dati"
        Me.MaskedTextItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.MaskedTextItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "Esporta"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 116)
        Me.CancelButtonItem.Name = "Esporta"
        Me.CancelButtonItem.Size = New System.Drawing.Size(199, 42)
        Me.CancelButtonItem.Text = "Esporta"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "Importa"
        Me.OkButtonItem.Location = New System.Drawing.Point(199, 116)
        Me.OkButtonItem.Name = "Importa"
        Me.OkButtonItem.Size = New System.Drawing.Size(200, 42)
        Me.OkButtonItem.Text = "Importa"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 63)
        Me.SpacerItem.Name = "EmptySpaceItem2"
        Me.SpacerItem.Size = New System.Drawing.Size(399, 53)
        Me.SpacerItem.Text = "EmptySpaceItem2"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SpinEditItem
        '
        Me.SpinEditItem.Control = Me.IntegerSpinEdit
        Me.SpinEditItem.CustomizationFormText = "Numero righe"
        Me.SpinEditItem.Location = New System.Drawing.Point(297, 0)
        Me.SpinEditItem.Name = "LogXtpwd312"
        Me.SpinEditItem.Size = New System.Drawing.Size(102, 40)
        Me.SpinEditItem.Text = "Numero righe"
        Me.SpinEditItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SpinEditItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'CheckEditItem
        '
        Me.CheckEditItem.Control = Me.CheckEdit
        Me.CheckEditItem.CustomizationFormText = "Richiedi codice di accesso dell'utente in uso in fase di accesso"
        Me.CheckEditItem.Location = New System.Drawing.Point(0, 40)
        Me.CheckEditItem.Name = "Richiedi codice di accesso dell'utente in uso in fase di accesso"
        Me.CheckEditItem.Size = New System.Drawing.Size(399, 23)
        Me.CheckEditItem.Text = "Richiedi codice di accesso dell'utente in uso in fase di accesso"
        Me.CheckEditItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckEditItem.TextToControlDistance = 0
        Me.CheckEditItem.TextVisible = False
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        '
        'SettingsForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 178)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "nlog"
        Me.Text = "Importa / Esporta dati"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaskedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaskedTextItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MaskedTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaskedTextItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IntegerSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditItem As DevExpress.XtraLayout.LayoutControlItem
End Class
