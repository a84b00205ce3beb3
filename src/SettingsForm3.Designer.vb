<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm3
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ValueSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.PortCombo = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.CancelButtonControl = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BaudRateCombo = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BaudRateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PortItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValueItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ValueSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaudRateCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaudRateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OptionCheck)
        Me.LayoutControl.Controls.Add(Me.ValueSpin)
        Me.LayoutControl.Controls.Add(Me.PortCombo)
        Me.LayoutControl.Controls.Add(Me.CancelButtonControl)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.HeaderLabel)
        Me.LayoutControl.Controls.Add(Me.BaudRateCombo)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(536, 269)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ValueSpin
        '
        Me.ValueSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValueSpin.Location = New System.Drawing.Point(89, 87)
        Me.ValueSpin.Name = "SpinEdit2"
        Me.ValueSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueSpin.Size = New System.Drawing.Size(177, 20)
        Me.ValueSpin.StyleController = Me.LayoutControl
        Me.ValueSpin.TabIndex = 11
        '
        'PortCombo
        '
        Me.PortCombo.Location = New System.Drawing.Point(89, 63)
        Me.PortCombo.Name = "ImageComboBoxEdit7"
        Me.PortCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PortCombo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1 - Buoni", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2 - Medi", 5, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("3 - Scarsi", 6, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("4 - Pessimi", 7, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("5 - Scollegato", 8, -1)})
        Me.PortCombo.Size = New System.Drawing.Size(435, 20)
        Me.PortCombo.StyleController = Me.LayoutControl
        Me.PortCombo.TabIndex = 10
        '
        'CancelButtonControl
        '
        Me.CancelButtonControl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButtonControl.Image = ImageResources.CancelIcon
        Me.CancelButtonControl.Location = New System.Drawing.Point(12, 219)
        Me.CancelButtonControl.Name = "cmdCancel"
        Me.CancelButtonControl.Size = New System.Drawing.Size(254, 38)
        Me.CancelButtonControl.StyleController = Me.LayoutControl
        Me.CancelButtonControl.TabIndex = 8
        Me.CancelButtonControl.Text = "Chiudi"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(270, 219)
        Me.OkButton.Name = "cmdConferma"
        Me.OkButton.Size = New System.Drawing.Size(254, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Salva"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AllowHtmlString = True
        Me.HeaderLabel.Appearance.BackColor = System.Drawing.Color.Silver
        Me.HeaderLabel.Appearance.BackColor2 = System.Drawing.Color.Gainsboro
        Me.HeaderLabel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.HeaderLabel.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HeaderLabel.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.HeaderLabel.Appearance.Image = ImageResources.aaag
        Me.HeaderLabel.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HeaderLabel.IndentBetweenImageAndText = 50
        Me.HeaderLabel.Location = New System.Drawing.Point(12, 12)
        Me.HeaderLabel.Name = "LabelControl8"
        Me.HeaderLabel.Padding = New System.Windows.Forms.Padding(5)
        Me.HeaderLabel.Size = New System.Drawing.Size(512, 23)
        Me.HeaderLabel.StyleController = Me.LayoutControl
        Me.HeaderLabel.TabIndex = 4
        Me.HeaderLabel.Text = "Le costanti (in sola lettura) impostate sulla singola postazione, verranno utizzat" & _
    "e<b>esclusivamente </b>per controllare il<b> terminale Kiosk e i Dispositivi Sem" & _
    "ifissi</b>, installati sulla postazione corrente. "
        '
        'BaudRateCombo
        '
        Me.BaudRateCombo.Location = New System.Drawing.Point(89, 39)
        Me.BaudRateCombo.Name = "ImageComboBoxEdit1"
        Me.BaudRateCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BaudRateCombo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("9600 Bounds", 9600, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("14400 Bounds", 14400, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("19200 Bounds", 19200, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("38400 Bounds", 38400, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("57600 Bounds", 57600, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("115200 Bounds", 115200, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("128000 Bounds", 128000, -1)})
        Me.BaudRateCombo.Size = New System.Drawing.Size(435, 20)
        Me.BaudRateCombo.StyleController = Me.LayoutControl
        Me.BaudRateCombo.TabIndex = 9
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Dispositivi MultiMediali"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SpacerItem, Me.LabelItem, Me.OkButtonItem, Me.CancelButtonItem, Me.BaudRateItem, Me.PortItem, Me.ValueItem, Me.OptionItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(536, 269)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 99)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(516, 108)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'LabelItem
        '
        Me.LabelItem.Control = Me.HeaderLabel
        Me.LabelItem.CustomizationFormText = "LayoutControlItem1"
        Me.LabelItem.Location = New System.Drawing.Point(0, 0)
        Me.LabelItem.Name = "LayoutControlItem1"
        Me.LabelItem.Size = New System.Drawing.Size(516, 27)
        Me.LabelItem.Text = "LayoutControlItem1"
        Me.LabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LabelItem.TextToControlDistance = 0
        Me.LabelItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.OkButtonItem.Location = New System.Drawing.Point(258, 207)
        Me.OkButtonItem.Name = "LayoutControlItem2"
        Me.OkButtonItem.Size = New System.Drawing.Size(258, 42)
        Me.OkButtonItem.Text = "LayoutControlItem2"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButtonControl
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 207)
        Me.CancelButtonItem.Name = "LayoutControlItem5"
        Me.CancelButtonItem.Size = New System.Drawing.Size(258, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem5"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'BaudRateItem
        '
        Me.BaudRateItem.Control = Me.BaudRateCombo
        Me.BaudRateItem.CustomizationFormText = "Velocità UART"
        Me.BaudRateItem.Location = New System.Drawing.Point(0, 27)
        Me.BaudRateItem.Name = "PaylodAdifferrafe"
        Me.BaudRateItem.Size = New System.Drawing.Size(516, 24)
        Me.BaudRateItem.Text = "Velocità UART"
        Me.BaudRateItem.TextSize = New System.Drawing.Size(74, 13)
        '
        'PortItem
        '
        Me.PortItem.Control = Me.PortCombo
        Me.PortItem.CustomizationFormText = "Qualità Acquisizione"
        Me.PortItem.Location = New System.Drawing.Point(0, 51)
        Me.PortItem.Name = "PayLoadala"
        Me.PortItem.Size = New System.Drawing.Size(516, 24)
        Me.PortItem.Text = "Qualità Acquisizione"
        Me.PortItem.TextSize = New System.Drawing.Size(74, 13)
        '
        'ValueItem
        '
        Me.ValueItem.Control = Me.ValueSpin
        Me.ValueItem.CustomizationFormText = "Log Level"
        Me.ValueItem.Location = New System.Drawing.Point(0, 75)
        Me.ValueItem.Name = "PayLoadBuddle"
        Me.ValueItem.Size = New System.Drawing.Size(258, 24)
        Me.ValueItem.Text = "Log Level"
        Me.ValueItem.TextSize = New System.Drawing.Size(74, 13)
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(270, 87)
        Me.OptionCheck.Name = "chkHandshake"
        Me.OptionCheck.Properties.Caption = "Handshake sui Dispositivi di Input"
        Me.OptionCheck.Size = New System.Drawing.Size(254, 19)
        Me.OptionCheck.StyleController = Me.LayoutControl
        Me.OptionCheck.TabIndex = 12
        '
        'OptionItem
        '
        Me.OptionItem.Control = Me.OptionCheck
        Me.OptionItem.CustomizationFormText = "LayoutControlItem6"
        Me.OptionItem.Location = New System.Drawing.Point(258, 75)
        Me.OptionItem.Name = "LayoutControlItem6"
        Me.OptionItem.Size = New System.Drawing.Size(258, 24)
        Me.OptionItem.Text = "LayoutControlItem6"
        Me.OptionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OptionItem.TextToControlDistance = 0
        Me.OptionItem.TextVisible = False
        '
        'SettingsForm3
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 269)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ri"
        Me.SetAutoMaximized(True)
        Me.Text = "Impostazioni Fisse"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ValueSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaudRateCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaudRateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonControl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BaudRateCombo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents BaudRateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PortCombo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents PortItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValueSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ValueItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionItem As DevExpress.XtraLayout.LayoutControlItem
End Class
