<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class PaymentMethodForm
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
        Me.components = New System.ComponentModel.Container
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Resources = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton
        Me.ResourceLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.PaymentTypeRadio = New DevExpress.XtraEditors.RadioGroup
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.RadioItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Resources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ResourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Resources
        '
        Me.Resources.ObjectType = GetType(CALTEVEX.COM.dati.aziRisorse)
        Me.Resources.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.ResourceLookUp)
        Me.LayoutControl.Controls.Add(Me.PaymentTypeRadio)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(637, 32, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(627, 206)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(315, 156)
        Me.ConfirmButton.Name = "btnAnnulla"
        Me.ConfirmButton.Size = New System.Drawing.Size(300, 38)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 7
        Me.ConfirmButton.Text = "Annulla"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 156)
        Me.CancelButton.Name = "btnApplica"
        Me.CancelButton.Size = New System.Drawing.Size(299, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Applica"
        '
        'ResourceLookUp
        '
        Me.ResourceLookUp.Location = New System.Drawing.Point(89, 60)
        Me.ResourceLookUp.Name = "LookUpEdit1"
        Me.ResourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResourceLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", "DESCRIZIONE", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SIGLA", "SIGLA", 39, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idContoCorrente", "idContoCorrente", 34, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ResourceLookUp.Properties.DataSource = Me.Resources
        Me.ResourceLookUp.Properties.DisplayMember = "DESCRIZIONE"
        Me.ResourceLookUp.Properties.ValueMember = "DESCRIZIONE"
        Me.ResourceLookUp.Size = New System.Drawing.Size(526, 20)
        Me.ResourceLookUp.StyleController = Me.LayoutControl
        Me.ResourceLookUp.TabIndex = 5
        '
        'PaymentTypeRadio
        '
        Me.PaymentTypeRadio.Location = New System.Drawing.Point(12, 12)
        Me.PaymentTypeRadio.Name = "RadioGroup1"
        Me.PaymentTypeRadio.Properties.Columns = 3
        Me.PaymentTypeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Contanti", "Contanti"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Banca", "Banca"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Altro", "Altro")})
        Me.PaymentTypeRadio.Size = New System.Drawing.Size(603, 44)
        Me.PaymentTypeRadio.StyleController = Me.LayoutControl
        Me.PaymentTypeRadio.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.RadioItem, Me.LookUpItem, Me.SpaceItem, Me.LayoutControlItem8, Me.ConfirmItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(627, 206)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'RadioItem
        '
        Me.RadioItem.Control = Me.PaymentTypeRadio
        Me.RadioItem.CustomizationFormText = "LayoutControlItem4"
        Me.RadioItem.Location = New System.Drawing.Point(0, 0)
        Me.RadioItem.Name = "LayoutControlItem4"
        Me.RadioItem.Size = New System.Drawing.Size(607, 48)
        Me.RadioItem.Text = "LayoutControlItem4"
        Me.RadioItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RadioItem.TextToControlDistance = 0
        Me.RadioItem.TextVisible = False
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.ResourceLookUp
        Me.LookUpItem.CustomizationFormText = "SE BANCA"
        Me.LookUpItem.Location = New System.Drawing.Point(0, 48)
        Me.LookUpItem.Name = "LayoutControlItem7"
        Me.LookUpItem.Size = New System.Drawing.Size(607, 24)
        Me.LookUpItem.Text = "SE BANCA"
        Me.LookUpItem.TextSize = New System.Drawing.Size(74, 13)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem4"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 72)
        Me.SpaceItem.Name = "EmptySpaceItem4"
        Me.SpaceItem.Size = New System.Drawing.Size(607, 72)
        Me.SpaceItem.Text = "EmptySpaceItem4"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CancelButton
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(303, 42)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "LayoutControlItem9"
        Me.ConfirmItem.Location = New System.Drawing.Point(303, 144)
        Me.ConfirmItem.Name = "LayoutControlItem9"
        Me.ConfirmItem.Size = New System.Drawing.Size(304, 42)
        Me.ConfirmItem.Text = "LayoutControlItem9"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'PaymentMethodForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 206)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "PaymentMethodForm"
        Me.Text = "Modifica tipo di pagamento"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Resources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ResourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaymentTypeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RadioItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Resources As DevExpress.Xpo.XPCollection
End Class
