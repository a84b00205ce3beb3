<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits MainForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Riferimento richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UserLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StaffList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UserLookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PasswordItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaffList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserLookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.OkButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.PasswordEdit)
        Me.MainLayout.Controls.Add(Me.UserLookUp)
        Me.MainLayout.Controls.Add(Me.TitleLabel)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(644, 251)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(324, 201)
        Me.OkButton.Name = "Button2"
        Me.OkButton.Size = New System.Drawing.Size(308, 38)
        Me.OkButton.StyleController = Me.MainLayout
        Me.OkButton.TabIndex = 18
        Me.OkButton.Text = "      Conferma"
        '
        'CancelButton
        '
        Me.CancelButton.CausesValidation = False
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 201)
        Me.CancelButton.Name = "Button1"
        Me.CancelButton.Size = New System.Drawing.Size(308, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 17
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "Button1"
        '
        'PasswordEdit
        '
        Me.PasswordEdit.EnterMoveNextControl = True
        Me.PasswordEdit.Location = New System.Drawing.Point(78, 108)
        Me.PasswordEdit.Name = "txtPswd"
        Me.PasswordEdit.Properties.UseSystemPasswordChar = True
        Me.PasswordEdit.Size = New System.Drawing.Size(554, 20)
        Me.PasswordEdit.StyleController = Me.MainLayout
        Me.PasswordEdit.TabIndex = 16
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Questo campo è obbligatorio."
        Me.ValidationProvider.SetValidationRule(Me.PasswordEdit, ConditionValidationRule1)
        '
        'UserLookUp
        '
        Me.UserLookUp.EnterMoveNextControl = True
        Me.UserLookUp.Location = New System.Drawing.Point(78, 84)
        Me.UserLookUp.Name = "txtStaff"
        Me.UserLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UserLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "ID", 36, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nome", "Nome", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.UserLookUp.Properties.DataSource = Me.StaffList
        Me.UserLookUp.Properties.DisplayMember = "nome"
        Me.UserLookUp.Properties.NullText = "Nessun Valore"
        Me.UserLookUp.Properties.ValueMember = "gid"
        Me.UserLookUp.Size = New System.Drawing.Size(554, 20)
        Me.UserLookUp.StyleController = Me.MainLayout
        Me.UserLookUp.TabIndex = 15
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Questo campo è obbligatorio."
        Me.ValidationProvider.SetValidationRule(Me.UserLookUp, ConditionValidationRule2)
        '
        'StaffList
        '
        Me.StaffList.CriteriaString = "[IsDeleted]=FALSE"
        Me.StaffList.ObjectType = GetType(CALTEVEX.COM.dati.staff)
        Me.StaffList.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AllowHtmlString = True
        Me.TitleLabel.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.TitleLabel.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Appearance.Image = ImageResources.aacm
        Me.TitleLabel.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.TitleLabel.IndentBetweenImageAndText = 10
        Me.TitleLabel.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel.MinimumSize = New System.Drawing.Size(0, 40)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.ShowLineShadow = False
        Me.TitleLabel.Size = New System.Drawing.Size(620, 68)
        Me.TitleLabel.StyleController = Me.MainLayout
        Me.TitleLabel.TabIndex = 14
        Me.TitleLabel.Text = "Inserisci i dati richiesti per effettuare il collegamento al database."
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.UserLookUpItem, Me.PasswordItem, Me.CancelItem, Me.OkItem, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(644, 251)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleLabel
        Me.TitleItem.CustomizationFormText = "LayoutControlItem1"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "LayoutControlItem1"
        Me.TitleItem.Size = New System.Drawing.Size(624, 72)
        Me.TitleItem.Text = "LayoutControlItem1"
        Me.TitleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TitleItem.TextToControlDistance = 0
        Me.TitleItem.TextVisible = False
        '
        'UserLookUpItem
        '
        Me.UserLookUpItem.Control = Me.UserLookUp
        Me.UserLookUpItem.CustomizationFormText = "Nome"
        Me.UserLookUpItem.Location = New System.Drawing.Point(0, 72)
        Me.UserLookUpItem.Name = "LayoutControlItem2"
        Me.UserLookUpItem.Size = New System.Drawing.Size(624, 24)
        Me.UserLookUpItem.Text = "Nome"
        Me.UserLookUpItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'PasswordItem
        '
        Me.PasswordItem.Control = Me.PasswordEdit
        Me.PasswordItem.CustomizationFormText = "Password"
        Me.PasswordItem.Location = New System.Drawing.Point(0, 96)
        Me.PasswordItem.Name = "LayoutControlItem3"
        Me.PasswordItem.Size = New System.Drawing.Size(624, 24)
        Me.PasswordItem.Text = "Password"
        Me.PasswordItem.TextSize = New System.Drawing.Size(63, 13)
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem4"
        Me.CancelItem.Location = New System.Drawing.Point(0, 189)
        Me.CancelItem.Name = "LayoutControlItem4"
        Me.CancelItem.Size = New System.Drawing.Size(312, 42)
        Me.CancelItem.Text = "LayoutControlItem4"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem5"
        Me.OkItem.Location = New System.Drawing.Point(312, 189)
        Me.OkItem.Name = "LayoutControlItem5"
        Me.OkItem.Size = New System.Drawing.Size(312, 42)
        Me.OkItem.Text = "LayoutControlItem5"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 120)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(624, 69)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ValidationProvider
        '
        '
        'LoginForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 251)
        Me.Controls.Add(Me.MainLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "LoginForm"
        Me.SetAutoMaximized(True)
        Me.Text = "Inserisci i dati richiesti per effettuare il collegamento al database."
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaffList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserLookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UserLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PasswordItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StaffList As DevExpress.Xpo.XPCollection
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
