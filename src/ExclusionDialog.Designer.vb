Partial NotInheritable Class ExclusionDialog
    Inherits MainForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.EighthSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.SeventhSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.SixthSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ThirdGroupSecondSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ThirdGroupThirdSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ThirdGroupFirstSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.FirstSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.SecondSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ThirdSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.FourthSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.FifthSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch34 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch35 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch36 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch37 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch27 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch28 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch29 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch30 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch31 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch32 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch33 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch26 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch25 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch16 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch17 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch18 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch19 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch20 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch21 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch22 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch23 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch24 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch07 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch08 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch09 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch10 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch11 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch12 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch13 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch14 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch15 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch05 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch06 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch03 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch04 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch02 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToggleSwitch01 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LayoutGroup01 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutGroup02 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItem02 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem01 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem03 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem04 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem05 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem06 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem01 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutGroup03 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItem07 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FourthItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem08 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem09 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FifthItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutGroup04 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SixthItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SeventhItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EighthItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutGroup05 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FirstGroupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstGroupSecondItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstGroupThirdItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SecondGroupFirstItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondGroupSecondItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ThirdGroupThirdItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ThirdGroupFirstItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ThirdGroupSecondItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.EighthSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroupSecondSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroupThirdSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroupFirstSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EighthItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGroupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGroupSecondItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGroupThirdItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroupFirstItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroupSecondItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroupThirdItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroupFirstItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroupSecondItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.EighthSwitch)
        Me.LayoutControl.Controls.Add(Me.SeventhSwitch)
        Me.LayoutControl.Controls.Add(Me.SixthSwitch)
        Me.LayoutControl.Controls.Add(Me.ThirdGroupSecondSwitch)
        Me.LayoutControl.Controls.Add(Me.ThirdGroupThirdSwitch)
        Me.LayoutControl.Controls.Add(Me.ThirdGroupFirstSwitch)
        Me.LayoutControl.Controls.Add(Me.FirstSwitch)
        Me.LayoutControl.Controls.Add(Me.SecondSwitch)
        Me.LayoutControl.Controls.Add(Me.ThirdSwitch)
        Me.LayoutControl.Controls.Add(Me.FourthSwitch)
        Me.LayoutControl.Controls.Add(Me.FifthSwitch)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch34)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch35)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch36)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch37)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch27)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch28)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch29)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch30)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch31)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch32)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch33)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch26)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch25)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch16)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch17)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch18)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch19)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch20)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch21)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch22)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch23)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch24)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch07)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch08)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch09)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch10)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch11)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch12)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch13)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch14)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch15)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch05)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch06)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch03)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch04)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch02)
        Me.LayoutControl.Controls.Add(Me.ToggleSwitch01)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.LayoutGroup01
        Me.LayoutControl.Size = New System.Drawing.Size(1116, 515)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'EighthSwitch
        '
        Me.EighthSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.EighthSwitch.EditValue = True
        Me.EighthSwitch.Location = New System.Drawing.Point(703, 211)
        Me.EighthSwitch.Name = "tggSTARTTLSREQUIRED"
        Me.EighthSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.EighthSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EighthSwitch.Properties.Appearance.Options.UseFont = True
        Me.EighthSwitch.Properties.OffText = "No"
        Me.EighthSwitch.Properties.OnText = "Sì"
        Me.EighthSwitch.Size = New System.Drawing.Size(365, 24)
        Me.EighthSwitch.StyleController = Me.LayoutControl
        Me.EighthSwitch.TabIndex = 53
        Me.EighthSwitch.Tag = "STARTTLSREQUIRED"
        '
        'SeventhSwitch
        '
        Me.SeventhSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.SeventhSwitch.EditValue = True
        Me.SeventhSwitch.Location = New System.Drawing.Point(423, 211)
        Me.SeventhSwitch.Name = "tggSTARTTLS"
        Me.SeventhSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.SeventhSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SeventhSwitch.Properties.Appearance.Options.UseFont = True
        Me.SeventhSwitch.Properties.OffText = "No"
        Me.SeventhSwitch.Properties.OnText = "Sì"
        Me.SeventhSwitch.Size = New System.Drawing.Size(157, 24)
        Me.SeventhSwitch.StyleController = Me.LayoutControl
        Me.SeventhSwitch.TabIndex = 52
        Me.SeventhSwitch.Tag = "STARTTLS"
        '
        'SixthSwitch
        '
        Me.SixthSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.SixthSwitch.EditValue = True
        Me.SixthSwitch.Location = New System.Drawing.Point(143, 211)
        Me.SixthSwitch.Name = "tggSSL"
        Me.SixthSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.SixthSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SixthSwitch.Properties.Appearance.Options.UseFont = True
        Me.SixthSwitch.Properties.OffText = "No"
        Me.SixthSwitch.Properties.OnText = "Sì"
        Me.SixthSwitch.Size = New System.Drawing.Size(157, 24)
        Me.SixthSwitch.StyleController = Me.LayoutControl
        Me.SixthSwitch.TabIndex = 50
        Me.SixthSwitch.Tag = "SSL"
        '
        'ThirdGroupSecondSwitch
        '
        Me.ThirdGroupSecondSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroupSecondSwitch.EditValue = True
        Me.ThirdGroupSecondSwitch.Location = New System.Drawing.Point(773, 71)
        Me.ThirdGroupSecondSwitch.Name = "tggPROXYAUTHMETHODUNIFY"
        Me.ThirdGroupSecondSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroupSecondSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ThirdGroupSecondSwitch.Properties.Appearance.Options.UseFont = True
        Me.ThirdGroupSecondSwitch.Properties.OffText = "No"
        Me.ThirdGroupSecondSwitch.Properties.OnText = "Sì"
        Me.ThirdGroupSecondSwitch.Size = New System.Drawing.Size(278, 24)
        Me.ThirdGroupSecondSwitch.StyleController = Me.LayoutControl
        Me.ThirdGroupSecondSwitch.TabIndex = 51
        Me.ThirdGroupSecondSwitch.Tag = "PROXY-AUTHMETHODUNIFY"
        '
        'ThirdGroupThirdSwitch
        '
        Me.ThirdGroupThirdSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroupThirdSwitch.EditValue = True
        Me.ThirdGroupThirdSwitch.Location = New System.Drawing.Point(455, 71)
        Me.ThirdGroupThirdSwitch.Name = "tggPROXYAUTHMETHODSSPI"
        Me.ThirdGroupThirdSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroupThirdSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ThirdGroupThirdSwitch.Properties.Appearance.Options.UseFont = True
        Me.ThirdGroupThirdSwitch.Properties.OffText = "No"
        Me.ThirdGroupThirdSwitch.Properties.OnText = "Sì"
        Me.ThirdGroupThirdSwitch.Size = New System.Drawing.Size(198, 24)
        Me.ThirdGroupThirdSwitch.StyleController = Me.LayoutControl
        Me.ThirdGroupThirdSwitch.TabIndex = 50
        Me.ThirdGroupThirdSwitch.Tag = "PROXY-AUTHMETHODSSPI"
        '
        'ThirdGroupFirstSwitch
        '
        Me.ThirdGroupFirstSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroupFirstSwitch.EditValue = True
        Me.ThirdGroupFirstSwitch.Location = New System.Drawing.Point(809, 323)
        Me.ThirdGroupFirstSwitch.Name = "tggPROXYAUTHMETHODPASSWORD"
        Me.ThirdGroupFirstSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroupFirstSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ThirdGroupFirstSwitch.Properties.Appearance.Options.UseFont = True
        Me.ThirdGroupFirstSwitch.Properties.OffText = "No"
        Me.ThirdGroupFirstSwitch.Properties.OnText = "Sì"
        Me.ThirdGroupFirstSwitch.Size = New System.Drawing.Size(259, 24)
        Me.ThirdGroupFirstSwitch.StyleController = Me.LayoutControl
        Me.ThirdGroupFirstSwitch.TabIndex = 50
        Me.ThirdGroupFirstSwitch.Tag = "PROXY-AUTHMETHODPASSWORD"
        '
        'FirstSwitch
        '
        Me.FirstSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.FirstSwitch.EditValue = True
        Me.FirstSwitch.Location = New System.Drawing.Point(437, 323)
        Me.FirstSwitch.Name = "tggPROXYAUTHMETHODNTLM"
        Me.FirstSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.FirstSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.FirstSwitch.Properties.Appearance.Options.UseFont = True
        Me.FirstSwitch.Properties.OffText = "No"
        Me.FirstSwitch.Properties.OnText = "Sì"
        Me.FirstSwitch.Size = New System.Drawing.Size(269, 24)
        Me.FirstSwitch.StyleController = Me.LayoutControl
        Me.FirstSwitch.TabIndex = 48
        Me.FirstSwitch.Tag = "PROXY-AUTHMETHODNTLM"
        '
        'SecondSwitch
        '
        Me.SecondSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.SecondSwitch.EditValue = True
        Me.SecondSwitch.Location = New System.Drawing.Point(123, 323)
        Me.SecondSwitch.Name = "tggPROXYAUTHMETHODNEGOTIATE"
        Me.SecondSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.SecondSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SecondSwitch.Properties.Appearance.Options.UseFont = True
        Me.SecondSwitch.Properties.OffText = "No"
        Me.SecondSwitch.Properties.OnText = "Sì"
        Me.SecondSwitch.Size = New System.Drawing.Size(211, 24)
        Me.SecondSwitch.StyleController = Me.LayoutControl
        Me.SecondSwitch.TabIndex = 47
        Me.SecondSwitch.Tag = "PROXY-AUTHMETHODNEGOTIATE"
        '
        'ThirdSwitch
        '
        Me.ThirdSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdSwitch.EditValue = True
        Me.ThirdSwitch.Location = New System.Drawing.Point(819, 267)
        Me.ThirdSwitch.Name = "tggPROXYAUTHMETHODGSSAPI"
        Me.ThirdSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ThirdSwitch.Properties.Appearance.Options.UseFont = True
        Me.ThirdSwitch.Properties.OffText = "No"
        Me.ThirdSwitch.Properties.OnText = "Sì"
        Me.ThirdSwitch.Size = New System.Drawing.Size(249, 24)
        Me.ThirdSwitch.StyleController = Me.LayoutControl
        Me.ThirdSwitch.TabIndex = 46
        Me.ThirdSwitch.Tag = "PROXY-AUTHMETHODGSSAPI"
        '
        'FourthSwitch
        '
        Me.FourthSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.FourthSwitch.EditValue = True
        Me.FourthSwitch.Location = New System.Drawing.Point(450, 267)
        Me.FourthSwitch.Name = "tggPROXYAUTHMETHODDIGEST"
        Me.FourthSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.FourthSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.FourthSwitch.Properties.Appearance.Options.UseFont = True
        Me.FourthSwitch.Properties.OffText = "No"
        Me.FourthSwitch.Properties.OnText = "Sì"
        Me.FourthSwitch.Size = New System.Drawing.Size(249, 24)
        Me.FourthSwitch.StyleController = Me.LayoutControl
        Me.FourthSwitch.TabIndex = 45
        Me.FourthSwitch.Tag = "PROXY-AUTHMETHODDIGEST"
        '
        'FifthSwitch
        '
        Me.FifthSwitch.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.FifthSwitch.EditValue = True
        Me.FifthSwitch.Location = New System.Drawing.Point(140, 267)
        Me.FifthSwitch.Name = "tggPROXYAUTHMETHODBASIC"
        Me.FifthSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.FifthSwitch.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.FifthSwitch.Properties.Appearance.Options.UseFont = True
        Me.FifthSwitch.Properties.OffText = "No"
        Me.FifthSwitch.Properties.OnText = "Sì"
        Me.FifthSwitch.Size = New System.Drawing.Size(190, 24)
        Me.FifthSwitch.StyleController = Me.LayoutControl
        Me.FifthSwitch.TabIndex = 44
        Me.FifthSwitch.Tag = "PROXY-AUTHMETHODBASIC"
        '
        'ToggleSwitch34
        '
        Me.ToggleSwitch34.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch34.EditValue = True
        Me.ToggleSwitch34.Location = New System.Drawing.Point(664, 239)
        Me.ToggleSwitch34.Name = "tggMETHODTLS"
        Me.ToggleSwitch34.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch34.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch34.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch34.Properties.OffText = "No"
        Me.ToggleSwitch34.Properties.OnText = "Sì"
        Me.ToggleSwitch34.Size = New System.Drawing.Size(404, 24)
        Me.ToggleSwitch34.StyleController = Me.LayoutControl
        Me.ToggleSwitch34.TabIndex = 43
        Me.ToggleSwitch34.Tag = "METHODTLS"
        '
        'ToggleSwitch35
        '
        Me.ToggleSwitch35.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch35.EditValue = True
        Me.ToggleSwitch35.Location = New System.Drawing.Point(140, 239)
        Me.ToggleSwitch35.Name = "tggMETHODSSL"
        Me.ToggleSwitch35.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch35.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch35.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch35.Properties.OffText = "No"
        Me.ToggleSwitch35.Properties.OnText = "Sì"
        Me.ToggleSwitch35.Size = New System.Drawing.Size(404, 24)
        Me.ToggleSwitch35.StyleController = Me.LayoutControl
        Me.ToggleSwitch35.TabIndex = 42
        Me.ToggleSwitch35.Tag = "METHODSSL"
        '
        'ToggleSwitch36
        '
        Me.ToggleSwitch36.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch36.EditValue = True
        Me.ToggleSwitch36.Location = New System.Drawing.Point(664, 211)
        Me.ToggleSwitch36.Name = "tggMETHODNONE"
        Me.ToggleSwitch36.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch36.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch36.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch36.Properties.OffText = "No"
        Me.ToggleSwitch36.Properties.OnText = "Sì"
        Me.ToggleSwitch36.Size = New System.Drawing.Size(404, 24)
        Me.ToggleSwitch36.StyleController = Me.LayoutControl
        Me.ToggleSwitch36.TabIndex = 41
        Me.ToggleSwitch36.Tag = "METHODNONE"
        '
        'ToggleSwitch37
        '
        Me.ToggleSwitch37.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch37.EditValue = True
        Me.ToggleSwitch37.Location = New System.Drawing.Point(140, 211)
        Me.ToggleSwitch37.Name = "tggMETHODDSMTPS"
        Me.ToggleSwitch37.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch37.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch37.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch37.Properties.OffText = "No"
        Me.ToggleSwitch37.Properties.OnText = "Sì"
        Me.ToggleSwitch37.Size = New System.Drawing.Size(404, 24)
        Me.ToggleSwitch37.StyleController = Me.LayoutControl
        Me.ToggleSwitch37.TabIndex = 40
        Me.ToggleSwitch37.Tag = "METHODDSMTPS"
        '
        'ToggleSwitch27
        '
        Me.ToggleSwitch27.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch27.EditValue = True
        Me.ToggleSwitch27.Location = New System.Drawing.Point(703, 183)
        Me.ToggleSwitch27.Name = "tggAUTHMETHODCRAMMD5"
        Me.ToggleSwitch27.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch27.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch27.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch27.Properties.OffText = "No"
        Me.ToggleSwitch27.Properties.OnText = "Sì"
        Me.ToggleSwitch27.Size = New System.Drawing.Size(365, 24)
        Me.ToggleSwitch27.StyleController = Me.LayoutControl
        Me.ToggleSwitch27.TabIndex = 39
        Me.ToggleSwitch27.Tag = "AUTHMETHODCRAMMD5"
        '
        'ToggleSwitch28
        '
        Me.ToggleSwitch28.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch28.EditValue = True
        Me.ToggleSwitch28.Location = New System.Drawing.Point(423, 183)
        Me.ToggleSwitch28.Name = "tggAUTHMETHODOAUTH1"
        Me.ToggleSwitch28.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch28.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch28.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch28.Properties.OffText = "No"
        Me.ToggleSwitch28.Properties.OnText = "Sì"
        Me.ToggleSwitch28.Size = New System.Drawing.Size(157, 24)
        Me.ToggleSwitch28.StyleController = Me.LayoutControl
        Me.ToggleSwitch28.TabIndex = 38
        Me.ToggleSwitch28.Tag = "AUTHMETHODOAUTH1"
        '
        'ToggleSwitch29
        '
        Me.ToggleSwitch29.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch29.EditValue = True
        Me.ToggleSwitch29.Location = New System.Drawing.Point(143, 183)
        Me.ToggleSwitch29.Name = "tggAUTHMETHODNTLM"
        Me.ToggleSwitch29.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch29.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch29.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch29.Properties.OffText = "No"
        Me.ToggleSwitch29.Properties.OnText = "Sì"
        Me.ToggleSwitch29.Size = New System.Drawing.Size(157, 24)
        Me.ToggleSwitch29.StyleController = Me.LayoutControl
        Me.ToggleSwitch29.TabIndex = 37
        Me.ToggleSwitch29.Tag = "AUTHMETHODNTLM"
        '
        'ToggleSwitch30
        '
        Me.ToggleSwitch30.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch30.EditValue = True
        Me.ToggleSwitch30.Location = New System.Drawing.Point(703, 155)
        Me.ToggleSwitch30.Name = "tggAUTHMETHODAPOP"
        Me.ToggleSwitch30.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch30.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch30.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch30.Properties.OffText = "No"
        Me.ToggleSwitch30.Properties.OnText = "Sì"
        Me.ToggleSwitch30.Size = New System.Drawing.Size(365, 24)
        Me.ToggleSwitch30.StyleController = Me.LayoutControl
        Me.ToggleSwitch30.TabIndex = 36
        Me.ToggleSwitch30.Tag = "AUTHMETHODAPOP"
        '
        'ToggleSwitch31
        '
        Me.ToggleSwitch31.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch31.EditValue = True
        Me.ToggleSwitch31.Location = New System.Drawing.Point(423, 155)
        Me.ToggleSwitch31.Name = "tggAUTHMETHODLOGIN"
        Me.ToggleSwitch31.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch31.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch31.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch31.Properties.OffText = "No"
        Me.ToggleSwitch31.Properties.OnText = "Sì"
        Me.ToggleSwitch31.Size = New System.Drawing.Size(157, 24)
        Me.ToggleSwitch31.StyleController = Me.LayoutControl
        Me.ToggleSwitch31.TabIndex = 35
        Me.ToggleSwitch31.Tag = "AUTHMETHODLOGIN"
        '
        'ToggleSwitch32
        '
        Me.ToggleSwitch32.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch32.EditValue = True
        Me.ToggleSwitch32.Location = New System.Drawing.Point(143, 155)
        Me.ToggleSwitch32.Name = "tggAUTHMETHODPLAIN"
        Me.ToggleSwitch32.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch32.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch32.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch32.Properties.OffText = "No"
        Me.ToggleSwitch32.Properties.OnText = "Sì"
        Me.ToggleSwitch32.Size = New System.Drawing.Size(157, 24)
        Me.ToggleSwitch32.StyleController = Me.LayoutControl
        Me.ToggleSwitch32.TabIndex = 34
        Me.ToggleSwitch32.Tag = "AUTHMETHODPLAIN"
        '
        'ToggleSwitch33
        '
        Me.ToggleSwitch33.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch33.EditValue = True
        Me.ToggleSwitch33.Location = New System.Drawing.Point(703, 127)
        Me.ToggleSwitch33.Name = ResourceStringResolver.GetString(358836427)
        Me.ToggleSwitch33.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch33.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch33.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch33.Properties.OffText = "No"
        Me.ToggleSwitch33.Properties.OnText = "Sì"
        Me.ToggleSwitch33.Size = New System.Drawing.Size(365, 24)
        Me.ToggleSwitch33.StyleController = Me.LayoutControl
        Me.ToggleSwitch33.TabIndex = 33
        Me.ToggleSwitch33.Tag = ResourceStringResolver.GetString(358627500)
        '
        'ToggleSwitch26
        '
        Me.ToggleSwitch26.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch26.EditValue = True
        Me.ToggleSwitch26.Location = New System.Drawing.Point(423, 127)
        Me.ToggleSwitch26.Name = ResourceStringResolver.GetString(358836260)
        Me.ToggleSwitch26.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch26.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch26.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch26.Properties.OffText = "No"
        Me.ToggleSwitch26.Properties.OnText = "Sì"
        Me.ToggleSwitch26.Size = New System.Drawing.Size(157, 24)
        Me.ToggleSwitch26.StyleController = Me.LayoutControl
        Me.ToggleSwitch26.TabIndex = 32
        Me.ToggleSwitch26.Tag = ResourceStringResolver.GetString(358628172)
        '
        'ToggleSwitch25
        '
        Me.ToggleSwitch25.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch25.EditValue = True
        Me.ToggleSwitch25.Location = New System.Drawing.Point(143, 127)
        Me.ToggleSwitch25.Name = ResourceStringResolver.GetString(358836254)
        Me.ToggleSwitch25.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch25.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch25.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch25.Properties.OffText = "No"
        Me.ToggleSwitch25.Properties.OnText = "Sì"
        Me.ToggleSwitch25.Size = New System.Drawing.Size(157, 24)
        Me.ToggleSwitch25.StyleController = Me.LayoutControl
        Me.ToggleSwitch25.TabIndex = 31
        Me.ToggleSwitch25.Tag = ResourceStringResolver.GetString(358628147)
        '
        'ToggleSwitch16
        '
        Me.ToggleSwitch16.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch16.EditValue = True
        Me.ToggleSwitch16.Location = New System.Drawing.Point(455, 239)
        Me.ToggleSwitch16.Name = ResourceStringResolver.GetString(358836336)
        Me.ToggleSwitch16.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch16.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch16.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch16.Properties.OffText = "No"
        Me.ToggleSwitch16.Properties.OnText = "Sì"
        Me.ToggleSwitch16.Size = New System.Drawing.Size(596, 24)
        Me.ToggleSwitch16.StyleController = Me.LayoutControl
        Me.ToggleSwitch16.TabIndex = 30
        Me.ToggleSwitch16.Tag = ResourceStringResolver.GetString(358628623)
        '
        'ToggleSwitch17
        '
        Me.ToggleSwitch17.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch17.EditValue = True
        Me.ToggleSwitch17.Location = New System.Drawing.Point(140, 239)
        Me.ToggleSwitch17.Name = ResourceStringResolver.GetString(358836332)
        Me.ToggleSwitch17.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch17.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch17.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch17.Properties.OffText = "No"
        Me.ToggleSwitch17.Properties.OnText = "Sì"
        Me.ToggleSwitch17.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch17.StyleController = Me.LayoutControl
        Me.ToggleSwitch17.TabIndex = 29
        Me.ToggleSwitch17.Tag = ResourceStringResolver.GetString(358628793)
        '
        'ToggleSwitch18
        '
        Me.ToggleSwitch18.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch18.EditValue = True
        Me.ToggleSwitch18.Location = New System.Drawing.Point(455, 211)
        Me.ToggleSwitch18.Name = ResourceStringResolver.GetString(358836313)
        Me.ToggleSwitch18.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch18.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch18.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch18.Properties.OffText = "No"
        Me.ToggleSwitch18.Properties.OnText = "Sì"
        Me.ToggleSwitch18.Size = New System.Drawing.Size(198, 24)
        Me.ToggleSwitch18.StyleController = Me.LayoutControl
        Me.ToggleSwitch18.TabIndex = 28
        Me.ToggleSwitch18.Tag = ResourceStringResolver.GetString(358628887)
        '
        'ToggleSwitch19
        '
        Me.ToggleSwitch19.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch19.EditValue = True
        Me.ToggleSwitch19.Location = New System.Drawing.Point(773, 211)
        Me.ToggleSwitch19.Name = ResourceStringResolver.GetString(358848445)
        Me.ToggleSwitch19.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch19.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch19.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch19.Properties.OffText = "No"
        Me.ToggleSwitch19.Properties.OnText = "Sì"
        Me.ToggleSwitch19.Size = New System.Drawing.Size(278, 24)
        Me.ToggleSwitch19.StyleController = Me.LayoutControl
        Me.ToggleSwitch19.TabIndex = 27
        Me.ToggleSwitch19.Tag = ResourceStringResolver.GetString(358629116)
        '
        'ToggleSwitch20
        '
        Me.ToggleSwitch20.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch20.EditValue = True
        Me.ToggleSwitch20.Location = New System.Drawing.Point(140, 211)
        Me.ToggleSwitch20.Name = ResourceStringResolver.GetString(358848426)
        Me.ToggleSwitch20.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch20.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch20.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch20.Properties.OffText = "No"
        Me.ToggleSwitch20.Properties.OnText = "Sì"
        Me.ToggleSwitch20.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch20.StyleController = Me.LayoutControl
        Me.ToggleSwitch20.TabIndex = 26
        Me.ToggleSwitch20.Tag = ResourceStringResolver.GetString(358629152)
        '
        'ToggleSwitch21
        '
        Me.ToggleSwitch21.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch21.EditValue = True
        Me.ToggleSwitch21.Location = New System.Drawing.Point(773, 183)
        Me.ToggleSwitch21.Name = ResourceStringResolver.GetString(358848409)
        Me.ToggleSwitch21.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch21.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch21.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch21.Properties.OffText = "No"
        Me.ToggleSwitch21.Properties.OnText = "Sì"
        Me.ToggleSwitch21.Size = New System.Drawing.Size(278, 24)
        Me.ToggleSwitch21.StyleController = Me.LayoutControl
        Me.ToggleSwitch21.TabIndex = 25
        Me.ToggleSwitch21.Tag = ResourceStringResolver.GetString(358625347)
        '
        'ToggleSwitch22
        '
        Me.ToggleSwitch22.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch22.EditValue = True
        Me.ToggleSwitch22.Location = New System.Drawing.Point(455, 183)
        Me.ToggleSwitch22.Name = ResourceStringResolver.GetString(358848499)
        Me.ToggleSwitch22.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch22.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch22.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch22.Properties.OffText = "No"
        Me.ToggleSwitch22.Properties.OnText = "Sì"
        Me.ToggleSwitch22.Size = New System.Drawing.Size(198, 24)
        Me.ToggleSwitch22.StyleController = Me.LayoutControl
        Me.ToggleSwitch22.TabIndex = 24
        Me.ToggleSwitch22.Tag = ResourceStringResolver.GetString(358625309)
        '
        'ToggleSwitch23
        '
        Me.ToggleSwitch23.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch23.EditValue = True
        Me.ToggleSwitch23.Location = New System.Drawing.Point(140, 183)
        Me.ToggleSwitch23.Name = ResourceStringResolver.GetString(358848480)
        Me.ToggleSwitch23.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch23.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch23.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch23.Properties.OffText = "No"
        Me.ToggleSwitch23.Properties.OnText = "Sì"
        Me.ToggleSwitch23.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch23.StyleController = Me.LayoutControl
        Me.ToggleSwitch23.TabIndex = 23
        Me.ToggleSwitch23.Tag = ResourceStringResolver.GetString(358625477)
        '
        'ToggleSwitch24
        '
        Me.ToggleSwitch24.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch24.EditValue = True
        Me.ToggleSwitch24.Location = New System.Drawing.Point(773, 155)
        Me.ToggleSwitch24.Name = ResourceStringResolver.GetString(358848465)
        Me.ToggleSwitch24.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch24.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch24.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch24.Properties.OffText = "No"
        Me.ToggleSwitch24.Properties.OnText = "Sì"
        Me.ToggleSwitch24.Size = New System.Drawing.Size(278, 24)
        Me.ToggleSwitch24.StyleController = Me.LayoutControl
        Me.ToggleSwitch24.TabIndex = 22
        Me.ToggleSwitch24.Tag = ResourceStringResolver.GetString(358625450)
        '
        'ToggleSwitch07
        '
        Me.ToggleSwitch07.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch07.EditValue = True
        Me.ToggleSwitch07.Location = New System.Drawing.Point(455, 155)
        Me.ToggleSwitch07.Name = ResourceStringResolver.GetString(358848457)
        Me.ToggleSwitch07.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch07.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch07.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch07.Properties.OffText = "No"
        Me.ToggleSwitch07.Properties.OnText = "Sì"
        Me.ToggleSwitch07.Size = New System.Drawing.Size(198, 24)
        Me.ToggleSwitch07.StyleController = Me.LayoutControl
        Me.ToggleSwitch07.TabIndex = 21
        Me.ToggleSwitch07.Tag = ResourceStringResolver.GetString(358625872)
        '
        'ToggleSwitch08
        '
        Me.ToggleSwitch08.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch08.EditValue = True
        Me.ToggleSwitch08.Location = New System.Drawing.Point(140, 155)
        Me.ToggleSwitch08.Name = ResourceStringResolver.GetString(358848303)
        Me.ToggleSwitch08.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch08.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch08.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch08.Properties.OffText = "No"
        Me.ToggleSwitch08.Properties.OnText = "Sì"
        Me.ToggleSwitch08.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch08.StyleController = Me.LayoutControl
        Me.ToggleSwitch08.TabIndex = 20
        Me.ToggleSwitch08.Tag = ResourceStringResolver.GetString(358626024)
        '
        'ToggleSwitch09
        '
        Me.ToggleSwitch09.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch09.EditValue = True
        Me.ToggleSwitch09.Location = New System.Drawing.Point(773, 127)
        Me.ToggleSwitch09.Name = ResourceStringResolver.GetString(358848282)
        Me.ToggleSwitch09.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch09.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch09.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch09.Properties.OffText = "No"
        Me.ToggleSwitch09.Properties.OnText = "Sì"
        Me.ToggleSwitch09.Size = New System.Drawing.Size(278, 24)
        Me.ToggleSwitch09.StyleController = Me.LayoutControl
        Me.ToggleSwitch09.TabIndex = 19
        Me.ToggleSwitch09.Tag = ResourceStringResolver.GetString(358625950)
        '
        'ToggleSwitch10
        '
        Me.ToggleSwitch10.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch10.EditValue = True
        Me.ToggleSwitch10.Location = New System.Drawing.Point(455, 127)
        Me.ToggleSwitch10.Name = ResourceStringResolver.GetString(358848265)
        Me.ToggleSwitch10.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch10.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch10.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch10.Properties.OffText = "No"
        Me.ToggleSwitch10.Properties.OnText = "Sì"
        Me.ToggleSwitch10.Size = New System.Drawing.Size(198, 24)
        Me.ToggleSwitch10.StyleController = Me.LayoutControl
        Me.ToggleSwitch10.TabIndex = 18
        Me.ToggleSwitch10.Tag = ResourceStringResolver.GetString(358626108)
        '
        'ToggleSwitch11
        '
        Me.ToggleSwitch11.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch11.EditValue = True
        Me.ToggleSwitch11.Location = New System.Drawing.Point(140, 127)
        Me.ToggleSwitch11.Name = ResourceStringResolver.GetString(358848355)
        Me.ToggleSwitch11.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch11.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch11.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch11.Properties.OffText = "No"
        Me.ToggleSwitch11.Properties.OnText = "Sì"
        Me.ToggleSwitch11.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch11.StyleController = Me.LayoutControl
        Me.ToggleSwitch11.TabIndex = 17
        Me.ToggleSwitch11.Tag = ResourceStringResolver.GetString(358626395)
        '
        'ToggleSwitch12
        '
        Me.ToggleSwitch12.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch12.EditValue = True
        Me.ToggleSwitch12.Location = New System.Drawing.Point(773, 99)
        Me.ToggleSwitch12.Name = ResourceStringResolver.GetString(358848346)
        Me.ToggleSwitch12.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch12.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch12.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch12.Properties.OffText = "No"
        Me.ToggleSwitch12.Properties.OnText = "Sì"
        Me.ToggleSwitch12.Size = New System.Drawing.Size(278, 24)
        Me.ToggleSwitch12.StyleController = Me.LayoutControl
        Me.ToggleSwitch12.TabIndex = 16
        Me.ToggleSwitch12.Tag = ResourceStringResolver.GetString(358626520)
        '
        'ToggleSwitch13
        '
        Me.ToggleSwitch13.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch13.EditValue = True
        Me.ToggleSwitch13.Location = New System.Drawing.Point(140, 99)
        Me.ToggleSwitch13.Name = ResourceStringResolver.GetString(358848182)
        Me.ToggleSwitch13.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch13.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch13.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch13.Properties.OffText = "No"
        Me.ToggleSwitch13.Properties.OnText = "Sì"
        Me.ToggleSwitch13.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch13.StyleController = Me.LayoutControl
        Me.ToggleSwitch13.TabIndex = 15
        Me.ToggleSwitch13.Tag = ResourceStringResolver.GetString(358627147)
        '
        'ToggleSwitch14
        '
        Me.ToggleSwitch14.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch14.EditValue = True
        Me.ToggleSwitch14.Location = New System.Drawing.Point(455, 99)
        Me.ToggleSwitch14.Name = ResourceStringResolver.GetString(358848161)
        Me.ToggleSwitch14.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch14.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch14.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch14.Properties.OffText = "No"
        Me.ToggleSwitch14.Properties.OnText = "Sì"
        Me.ToggleSwitch14.Size = New System.Drawing.Size(198, 24)
        Me.ToggleSwitch14.StyleController = Me.LayoutControl
        Me.ToggleSwitch14.TabIndex = 14
        Me.ToggleSwitch14.Tag = ResourceStringResolver.GetString(358627094)
        '
        'ToggleSwitch15
        '
        Me.ToggleSwitch15.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch15.EditValue = True
        Me.ToggleSwitch15.Location = New System.Drawing.Point(140, 71)
        Me.ToggleSwitch15.Name = ResourceStringResolver.GetString(358848135)
        Me.ToggleSwitch15.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch15.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch15.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch15.Properties.OffText = "No"
        Me.ToggleSwitch15.Properties.OnText = "Sì"
        Me.ToggleSwitch15.Size = New System.Drawing.Size(195, 24)
        Me.ToggleSwitch15.StyleController = Me.LayoutControl
        Me.ToggleSwitch15.TabIndex = 8
        Me.ToggleSwitch15.Tag = ResourceStringResolver.GetString(358627211)
        '
        'ToggleSwitch05
        '
        Me.ToggleSwitch05.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch05.EditValue = True
        Me.ToggleSwitch05.Location = New System.Drawing.Point(140, 295)
        Me.ToggleSwitch05.Name = ResourceStringResolver.GetString(358848253)
        Me.ToggleSwitch05.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch05.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch05.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch05.Properties.OffText = "No"
        Me.ToggleSwitch05.Properties.OnText = "Sì"
        Me.ToggleSwitch05.Properties.Tag = ResourceStringResolver.GetString(358716862)
        Me.ToggleSwitch05.Size = New System.Drawing.Size(952, 24)
        Me.ToggleSwitch05.StyleController = Me.LayoutControl
        Me.ToggleSwitch05.TabIndex = 11
        Me.ToggleSwitch05.Tag = ResourceStringResolver.GetString(358716862)
        '
        'ToggleSwitch06
        '
        Me.ToggleSwitch06.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch06.EditValue = True
        Me.ToggleSwitch06.Location = New System.Drawing.Point(140, 239)
        Me.ToggleSwitch06.Name = ResourceStringResolver.GetString(358848232)
        Me.ToggleSwitch06.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch06.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch06.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch06.Properties.OffText = "No"
        Me.ToggleSwitch06.Properties.OnText = "Sì"
        Me.ToggleSwitch06.Size = New System.Drawing.Size(952, 24)
        Me.ToggleSwitch06.StyleController = Me.LayoutControl
        Me.ToggleSwitch06.TabIndex = 10
        Me.ToggleSwitch06.Tag = ResourceStringResolver.GetString(358716995)
        '
        'ToggleSwitch03
        '
        Me.ToggleSwitch03.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch03.EditValue = True
        Me.ToggleSwitch03.Location = New System.Drawing.Point(140, 183)
        Me.ToggleSwitch03.Name = ResourceStringResolver.GetString(358848195)
        Me.ToggleSwitch03.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch03.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch03.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch03.Properties.OffText = "No"
        Me.ToggleSwitch03.Properties.OnText = "Sì"
        Me.ToggleSwitch03.Size = New System.Drawing.Size(952, 24)
        Me.ToggleSwitch03.StyleController = Me.LayoutControl
        Me.ToggleSwitch03.TabIndex = 9
        Me.ToggleSwitch03.Tag = ResourceStringResolver.GetString(358717011)
        '
        'ToggleSwitch04
        '
        Me.ToggleSwitch04.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch04.EditValue = True
        Me.ToggleSwitch04.Location = New System.Drawing.Point(140, 155)
        Me.ToggleSwitch04.Name = ResourceStringResolver.GetString(358848063)
        Me.ToggleSwitch04.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch04.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch04.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch04.Properties.OffText = "No"
        Me.ToggleSwitch04.Properties.OnText = "Sì"
        Me.ToggleSwitch04.Size = New System.Drawing.Size(952, 24)
        Me.ToggleSwitch04.StyleController = Me.LayoutControl
        Me.ToggleSwitch04.TabIndex = 8
        Me.ToggleSwitch04.Tag = ResourceStringResolver.GetString(358717055)
        '
        'ToggleSwitch02
        '
        Me.ToggleSwitch02.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch02.EditValue = True
        Me.ToggleSwitch02.Location = New System.Drawing.Point(140, 43)
        Me.ToggleSwitch02.Name = ResourceStringResolver.GetString(358848019)
        Me.ToggleSwitch02.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch02.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch02.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch02.Properties.OffText = "No"
        Me.ToggleSwitch02.Properties.OnText = "Sì"
        Me.ToggleSwitch02.Size = New System.Drawing.Size(952, 24)
        Me.ToggleSwitch02.StyleController = Me.LayoutControl
        Me.ToggleSwitch02.TabIndex = 7
        Me.ToggleSwitch02.Tag = ResourceStringResolver.GetString(358716931)
        '
        'ToggleSwitch01
        '
        Me.ToggleSwitch01.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch01.EditValue = True
        Me.ToggleSwitch01.Location = New System.Drawing.Point(140, 99)
        Me.ToggleSwitch01.Name = ResourceStringResolver.GetString(358848012)
        Me.ToggleSwitch01.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch01.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch01.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch01.Properties.OffText = "No"
        Me.ToggleSwitch01.Properties.OnText = "Sì"
        Me.ToggleSwitch01.Size = New System.Drawing.Size(952, 24)
        Me.ToggleSwitch01.StyleController = Me.LayoutControl
        Me.ToggleSwitch01.TabIndex = 5
        Me.ToggleSwitch01.Tag = ResourceStringResolver.GetString(358635492)
        '
        'LayoutGroup01
        '
        Me.LayoutGroup01.CustomizationFormText = "Root"
        Me.LayoutGroup01.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutGroup01.GroupBordersVisible = False
        Me.LayoutGroup01.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutGroup02})
        Me.LayoutGroup01.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroup01.Name = "Root"
        Me.LayoutGroup01.Size = New System.Drawing.Size(1116, 515)
        Me.LayoutGroup01.Text = "Root"
        Me.LayoutGroup01.TextVisible = False
        '
        'LayoutGroup02
        '
        Me.LayoutGroup02.CustomizationFormText = "Sicurezza"
        Me.LayoutGroup02.ExpandButtonVisible = True
        Me.LayoutGroup02.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItem02, Me.LayoutItem01, Me.LayoutItem03, Me.LayoutItem04, Me.LayoutItem05, Me.LayoutItem06, Me.EmptySpaceItem01, Me.LayoutGroup03, Me.LayoutGroup04, Me.LayoutGroup05, Me.FirstGroup, Me.SecondGroup})
        Me.LayoutGroup02.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroup02.Name = "emptySpaceItem3"
        Me.LayoutGroup02.Size = New System.Drawing.Size(1096, 495)
        Me.LayoutGroup02.Text = "Sicurezza"
        '
        'LayoutItem02
        '
        Me.LayoutItem02.Control = Me.ToggleSwitch02
        Me.LayoutItem02.CustomizationFormText = ResourceStringResolver.GetString(358716794)
        Me.LayoutItem02.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItem02.Name = ResourceStringResolver.GetString(358644922)
        Me.LayoutItem02.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutItem02.Text = ResourceStringResolver.GetString(358716794)
        Me.LayoutItem02.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem01
        '
        Me.LayoutItem01.Control = Me.ToggleSwitch01
        Me.LayoutItem01.CustomizationFormText = ResourceStringResolver.GetString(358716754)
        Me.LayoutItem01.Location = New System.Drawing.Point(0, 56)
        Me.LayoutItem01.Name = ResourceStringResolver.GetString(358645061)
        Me.LayoutItem01.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutItem01.Text = ResourceStringResolver.GetString(358716754)
        Me.LayoutItem01.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem03
        '
        Me.LayoutItem03.Control = Me.ToggleSwitch04
        Me.LayoutItem03.CustomizationFormText = ResourceStringResolver.GetString(358628317)
        Me.LayoutItem03.Location = New System.Drawing.Point(0, 112)
        Me.LayoutItem03.Name = ResourceStringResolver.GetString(358645100)
        Me.LayoutItem03.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutItem03.Text = ResourceStringResolver.GetString(358628317)
        Me.LayoutItem03.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem04
        '
        Me.LayoutItem04.Control = Me.ToggleSwitch03
        Me.LayoutItem04.CustomizationFormText = ResourceStringResolver.GetString(358716747)
        Me.LayoutItem04.Location = New System.Drawing.Point(0, 140)
        Me.LayoutItem04.Name = ResourceStringResolver.GetString(358644883)
        Me.LayoutItem04.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutItem04.Text = ResourceStringResolver.GetString(358716747)
        Me.LayoutItem04.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem05
        '
        Me.LayoutItem05.Control = Me.ToggleSwitch06
        Me.LayoutItem05.CustomizationFormText = ResourceStringResolver.GetString(358716601)
        Me.LayoutItem05.Location = New System.Drawing.Point(0, 196)
        Me.LayoutItem05.Name = ResourceStringResolver.GetString(358644872)
        Me.LayoutItem05.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutItem05.Text = ResourceStringResolver.GetString(358716601)
        Me.LayoutItem05.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem06
        '
        Me.LayoutItem06.Control = Me.ToggleSwitch05
        Me.LayoutItem06.CustomizationFormText = ResourceStringResolver.GetString(358848089)
        Me.LayoutItem06.Location = New System.Drawing.Point(0, 252)
        Me.LayoutItem06.Name = ResourceStringResolver.GetString(358644961)
        Me.LayoutItem06.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutItem06.Text = ResourceStringResolver.GetString(358848089)
        Me.LayoutItem06.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem01
        '
        Me.EmptySpaceItem01.AllowHotTrack = False
        Me.EmptySpaceItem01.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.EmptySpaceItem01.Location = New System.Drawing.Point(0, 308)
        Me.EmptySpaceItem01.Name = ResourceStringResolver.GetString(358644756)
        Me.EmptySpaceItem01.Size = New System.Drawing.Size(1072, 144)
        Me.EmptySpaceItem01.Text = ResourceStringResolver.GetString(358644756)
        Me.EmptySpaceItem01.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutGroup03
        '
        Me.LayoutGroup03.CustomizationFormText = ResourceStringResolver.GetString(358616306)
        Me.LayoutGroup03.ExpandButtonVisible = True
        Me.LayoutGroup03.Expanded = False
        Me.LayoutGroup03.ExpandOnDoubleClick = True
        Me.LayoutGroup03.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItem07, Me.LayoutItem12, Me.LayoutItem14, Me.FourthItem, Me.LayoutItem08, Me.LayoutItem09, Me.FifthItem, Me.LayoutItem10, Me.LayoutItem13, Me.LayoutItem11, Me.LayoutItem17, Me.LayoutItem15, Me.LayoutItem18, Me.LayoutItem19, Me.LayoutItem20, Me.LayoutItem21, Me.LayoutItem23, Me.LayoutItem22, Me.LayoutItem24, Me.LayoutItem25})
        Me.LayoutGroup03.Location = New System.Drawing.Point(0, 28)
        Me.LayoutGroup03.Name = ResourceStringResolver.GetString(358847922)
        Me.LayoutGroup03.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutGroup03.Text = ResourceStringResolver.GetString(358616306)
        '
        'LayoutItem07
        '
        Me.LayoutItem07.Control = Me.ToggleSwitch15
        Me.LayoutItem07.CustomizationFormText = ResourceStringResolver.GetString(358627219)
        Me.LayoutItem07.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItem07.Name = ResourceStringResolver.GetString(358644039)
        Me.LayoutItem07.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem07.Text = ResourceStringResolver.GetString(358627219)
        Me.LayoutItem07.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem12
        '
        Me.LayoutItem12.Control = Me.ToggleSwitch10
        Me.LayoutItem12.CustomizationFormText = ResourceStringResolver.GetString(358626243)
        Me.LayoutItem12.Location = New System.Drawing.Point(315, 56)
        Me.LayoutItem12.MinSize = New System.Drawing.Size(277, 28)
        Me.LayoutItem12.Name = ResourceStringResolver.GetString(358644826)
        Me.LayoutItem12.Size = New System.Drawing.Size(318, 28)
        Me.LayoutItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutItem12.Text = ResourceStringResolver.GetString(358626243)
        Me.LayoutItem12.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem14
        '
        Me.LayoutItem14.Control = Me.ToggleSwitch08
        Me.LayoutItem14.CustomizationFormText = ResourceStringResolver.GetString(358625987)
        Me.LayoutItem14.Location = New System.Drawing.Point(0, 84)
        Me.LayoutItem14.Name = ResourceStringResolver.GetString(358644630)
        Me.LayoutItem14.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem14.Text = ResourceStringResolver.GetString(358625987)
        Me.LayoutItem14.TextSize = New System.Drawing.Size(113, 13)
        '
        'FourthItem
        '
        Me.FourthItem.Control = Me.ThirdGroupThirdSwitch
        Me.FourthItem.CustomizationFormText = ResourceStringResolver.GetString(358847919)
        Me.FourthItem.Location = New System.Drawing.Point(315, 0)
        Me.FourthItem.Name = ResourceStringResolver.GetString(358803281)
        Me.FourthItem.Size = New System.Drawing.Size(318, 28)
        Me.FourthItem.Text = ResourceStringResolver.GetString(358847919)
        Me.FourthItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem08
        '
        Me.LayoutItem08.Control = Me.ToggleSwitch14
        Me.LayoutItem08.CustomizationFormText = ResourceStringResolver.GetString(358627076)
        Me.LayoutItem08.Location = New System.Drawing.Point(315, 28)
        Me.LayoutItem08.Name = ResourceStringResolver.GetString(358643900)
        Me.LayoutItem08.Size = New System.Drawing.Size(318, 28)
        Me.LayoutItem08.Text = ResourceStringResolver.GetString(358627076)
        Me.LayoutItem08.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem09
        '
        Me.LayoutItem09.Control = Me.ToggleSwitch13
        Me.LayoutItem09.CustomizationFormText = ResourceStringResolver.GetString(358716559)
        Me.LayoutItem09.Location = New System.Drawing.Point(0, 28)
        Me.LayoutItem09.Name = ResourceStringResolver.GetString(358643852)
        Me.LayoutItem09.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem09.Text = ResourceStringResolver.GetString(358716559)
        Me.LayoutItem09.TextSize = New System.Drawing.Size(113, 13)
        '
        'FifthItem
        '
        Me.FifthItem.Control = Me.ThirdGroupSecondSwitch
        Me.FifthItem.CustomizationFormText = ResourceStringResolver.GetString(358847879)
        Me.FifthItem.Location = New System.Drawing.Point(633, 0)
        Me.FifthItem.Name = ResourceStringResolver.GetString(358801563)
        Me.FifthItem.Size = New System.Drawing.Size(398, 28)
        Me.FifthItem.Text = ResourceStringResolver.GetString(358847879)
        Me.FifthItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem10
        '
        Me.LayoutItem10.Control = Me.ToggleSwitch12
        Me.LayoutItem10.CustomizationFormText = ResourceStringResolver.GetString(358626530)
        Me.LayoutItem10.Location = New System.Drawing.Point(633, 28)
        Me.LayoutItem10.Name = ResourceStringResolver.GetString(358644750)
        Me.LayoutItem10.Size = New System.Drawing.Size(398, 28)
        Me.LayoutItem10.Text = ResourceStringResolver.GetString(358626530)
        Me.LayoutItem10.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem13
        '
        Me.LayoutItem13.Control = Me.ToggleSwitch09
        Me.LayoutItem13.CustomizationFormText = ResourceStringResolver.GetString(358625977)
        Me.LayoutItem13.Location = New System.Drawing.Point(633, 56)
        Me.LayoutItem13.MinSize = New System.Drawing.Size(277, 28)
        Me.LayoutItem13.Name = ResourceStringResolver.GetString(358643938)
        Me.LayoutItem13.Size = New System.Drawing.Size(398, 28)
        Me.LayoutItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutItem13.Text = ResourceStringResolver.GetString(358625977)
        Me.LayoutItem13.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem11
        '
        Me.LayoutItem11.Control = Me.ToggleSwitch11
        Me.LayoutItem11.CustomizationFormText = ResourceStringResolver.GetString(358626238)
        Me.LayoutItem11.Location = New System.Drawing.Point(0, 56)
        Me.LayoutItem11.MinSize = New System.Drawing.Size(277, 28)
        Me.LayoutItem11.Name = ResourceStringResolver.GetString(358644836)
        Me.LayoutItem11.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutItem11.Text = ResourceStringResolver.GetString(358626238)
        Me.LayoutItem11.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem17
        '
        Me.LayoutItem17.Control = Me.ToggleSwitch24
        Me.LayoutItem17.CustomizationFormText = ResourceStringResolver.GetString(358802408)
        Me.LayoutItem17.Location = New System.Drawing.Point(633, 84)
        Me.LayoutItem17.Name = ResourceStringResolver.GetString(358644706)
        Me.LayoutItem17.Size = New System.Drawing.Size(398, 28)
        Me.LayoutItem17.Text = ResourceStringResolver.GetString(358802408)
        Me.LayoutItem17.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem15
        '
        Me.LayoutItem15.Control = Me.ToggleSwitch07
        Me.LayoutItem15.CustomizationFormText = ResourceStringResolver.GetString(358625869)
        Me.LayoutItem15.Location = New System.Drawing.Point(315, 84)
        Me.LayoutItem15.Name = ResourceStringResolver.GetString(358644620)
        Me.LayoutItem15.Size = New System.Drawing.Size(318, 28)
        Me.LayoutItem15.Text = ResourceStringResolver.GetString(358625869)
        Me.LayoutItem15.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem18
        '
        Me.LayoutItem18.Control = Me.ToggleSwitch23
        Me.LayoutItem18.CustomizationFormText = ResourceStringResolver.GetString(358625330)
        Me.LayoutItem18.Location = New System.Drawing.Point(0, 112)
        Me.LayoutItem18.Name = ResourceStringResolver.GetString(358644696)
        Me.LayoutItem18.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem18.Text = ResourceStringResolver.GetString(358625330)
        Me.LayoutItem18.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem19
        '
        Me.LayoutItem19.Control = Me.ToggleSwitch22
        Me.LayoutItem19.CustomizationFormText = ResourceStringResolver.GetString(358625290)
        Me.LayoutItem19.Location = New System.Drawing.Point(315, 112)
        Me.LayoutItem19.Name = ResourceStringResolver.GetString(358639145)
        Me.LayoutItem19.Size = New System.Drawing.Size(318, 28)
        Me.LayoutItem19.Text = ResourceStringResolver.GetString(358625290)
        Me.LayoutItem19.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem20
        '
        Me.LayoutItem20.Control = Me.ToggleSwitch21
        Me.LayoutItem20.CustomizationFormText = ResourceStringResolver.GetString(358847999)
        Me.LayoutItem20.Location = New System.Drawing.Point(633, 112)
        Me.LayoutItem20.Name = ResourceStringResolver.GetString(358639216)
        Me.LayoutItem20.Size = New System.Drawing.Size(398, 28)
        Me.LayoutItem20.Text = ResourceStringResolver.GetString(358847999)
        Me.LayoutItem20.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem21
        '
        Me.LayoutItem21.Control = Me.ToggleSwitch20
        Me.LayoutItem21.CustomizationFormText = ResourceStringResolver.GetString(358629151)
        Me.LayoutItem21.Location = New System.Drawing.Point(0, 140)
        Me.LayoutItem21.Name = ResourceStringResolver.GetString(358638989)
        Me.LayoutItem21.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem21.Text = ResourceStringResolver.GetString(358629151)
        Me.LayoutItem21.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem23
        '
        Me.LayoutItem23.Control = Me.ToggleSwitch18
        Me.LayoutItem23.CustomizationFormText = ResourceStringResolver.GetString(358847979)
        Me.LayoutItem23.Location = New System.Drawing.Point(315, 140)
        Me.LayoutItem23.Name = ResourceStringResolver.GetString(358638886)
        Me.LayoutItem23.Size = New System.Drawing.Size(318, 28)
        Me.LayoutItem23.Text = ResourceStringResolver.GetString(358847979)
        Me.LayoutItem23.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem22
        '
        Me.LayoutItem22.Control = Me.ToggleSwitch19
        Me.LayoutItem22.CustomizationFormText = ResourceStringResolver.GetString(358629101)
        Me.LayoutItem22.Location = New System.Drawing.Point(633, 140)
        Me.LayoutItem22.Name = ResourceStringResolver.GetString(358639057)
        Me.LayoutItem22.Size = New System.Drawing.Size(398, 28)
        Me.LayoutItem22.Text = ResourceStringResolver.GetString(358629101)
        Me.LayoutItem22.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem24
        '
        Me.LayoutItem24.Control = Me.ToggleSwitch17
        Me.LayoutItem24.CustomizationFormText = ResourceStringResolver.GetString(358847950)
        Me.LayoutItem24.Location = New System.Drawing.Point(0, 168)
        Me.LayoutItem24.Name = ResourceStringResolver.GetString(358638856)
        Me.LayoutItem24.Size = New System.Drawing.Size(315, 28)
        Me.LayoutItem24.Text = ResourceStringResolver.GetString(358847950)
        Me.LayoutItem24.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem25
        '
        Me.LayoutItem25.Control = Me.ToggleSwitch16
        Me.LayoutItem25.CustomizationFormText = ResourceStringResolver.GetString(358847805)
        Me.LayoutItem25.Location = New System.Drawing.Point(315, 168)
        Me.LayoutItem25.Name = ResourceStringResolver.GetString(358631562)
        Me.LayoutItem25.Size = New System.Drawing.Size(716, 28)
        Me.LayoutItem25.Text = ResourceStringResolver.GetString(358847805)
        Me.LayoutItem25.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutGroup04
        '
        Me.LayoutGroup04.CustomizationFormText = "Utilizzare la connessione protetta (SSL)"
        Me.LayoutGroup04.ExpandButtonVisible = True
        Me.LayoutGroup04.Expanded = False
        Me.LayoutGroup04.ExpandOnDoubleClick = True
        Me.LayoutGroup04.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItem26, Me.LayoutItem27, Me.LayoutItem28, Me.LayoutItem29, Me.LayoutItem30, Me.LayoutItem31, Me.LayoutItem32, Me.LayoutItem33, Me.LayoutItem34, Me.SixthItem, Me.SeventhItem, Me.EighthItem})
        Me.LayoutGroup04.Location = New System.Drawing.Point(0, 84)
        Me.LayoutGroup04.Name = "lcgSicurezzaSMTPSSL"
        Me.LayoutGroup04.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutGroup04.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutGroup04.Text = "Utilizzare la connessione protetta (SSL)"
        '
        'LayoutItem26
        '
        Me.LayoutItem26.Control = Me.ToggleSwitch25
        Me.LayoutItem26.CustomizationFormText = ResourceStringResolver.GetString(358628317)
        Me.LayoutItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItem26.Name = ResourceStringResolver.GetString(358631648)
        Me.LayoutItem26.Size = New System.Drawing.Size(280, 28)
        Me.LayoutItem26.Text = ResourceStringResolver.GetString(358628317)
        Me.LayoutItem26.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem27
        '
        Me.LayoutItem27.Control = Me.ToggleSwitch26
        Me.LayoutItem27.CustomizationFormText = ResourceStringResolver.GetString(358847757)
        Me.LayoutItem27.Location = New System.Drawing.Point(280, 0)
        Me.LayoutItem27.Name = ResourceStringResolver.GetString(358631448)
        Me.LayoutItem27.Size = New System.Drawing.Size(280, 28)
        Me.LayoutItem27.Text = ResourceStringResolver.GetString(358847757)
        Me.LayoutItem27.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem28
        '
        Me.LayoutItem28.Control = Me.ToggleSwitch33
        Me.LayoutItem28.CustomizationFormText = ResourceStringResolver.GetString(358616423)
        Me.LayoutItem28.Location = New System.Drawing.Point(560, 0)
        Me.LayoutItem28.Name = ResourceStringResolver.GetString(358631505)
        Me.LayoutItem28.Size = New System.Drawing.Size(488, 28)
        Me.LayoutItem28.Text = ResourceStringResolver.GetString(358616423)
        Me.LayoutItem28.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem29
        '
        Me.LayoutItem29.Control = Me.ToggleSwitch32
        Me.LayoutItem29.CustomizationFormText = "Testo normale"
        Me.LayoutItem29.Location = New System.Drawing.Point(0, 28)
        Me.LayoutItem29.Name = "LayoutControlItem23"
        Me.LayoutItem29.Size = New System.Drawing.Size(280, 28)
        Me.LayoutItem29.Text = "Testo normale"
        Me.LayoutItem29.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem30
        '
        Me.LayoutItem30.Control = Me.ToggleSwitch31
        Me.LayoutItem30.CustomizationFormText = "Nome utente e Password."
        Me.LayoutItem30.Location = New System.Drawing.Point(280, 28)
        Me.LayoutItem30.Name = "LayoutControlItem11"
        Me.LayoutItem30.Size = New System.Drawing.Size(280, 28)
        Me.LayoutItem30.Text = "Nome utente e Password."
        Me.LayoutItem30.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem31
        '
        Me.LayoutItem31.Control = Me.ToggleSwitch30
        Me.LayoutItem31.CustomizationFormText = ResourceStringResolver.GetString(358847814)
        Me.LayoutItem31.Location = New System.Drawing.Point(560, 28)
        Me.LayoutItem31.Name = ResourceStringResolver.GetString(358801961)
        Me.LayoutItem31.Size = New System.Drawing.Size(488, 28)
        Me.LayoutItem31.Text = ResourceStringResolver.GetString(358847814)
        Me.LayoutItem31.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem32
        '
        Me.LayoutItem32.Control = Me.ToggleSwitch29
        Me.LayoutItem32.CustomizationFormText = ResourceStringResolver.GetString(358627953)
        Me.LayoutItem32.Location = New System.Drawing.Point(0, 56)
        Me.LayoutItem32.Name = ResourceStringResolver.GetString(358802141)
        Me.LayoutItem32.Size = New System.Drawing.Size(280, 28)
        Me.LayoutItem32.Text = ResourceStringResolver.GetString(358627953)
        Me.LayoutItem32.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem33
        '
        Me.LayoutItem33.Control = Me.ToggleSwitch28
        Me.LayoutItem33.CustomizationFormText = ResourceStringResolver.GetString(358627659)
        Me.LayoutItem33.Location = New System.Drawing.Point(280, 56)
        Me.LayoutItem33.Name = ResourceStringResolver.GetString(358801971)
        Me.LayoutItem33.Size = New System.Drawing.Size(280, 28)
        Me.LayoutItem33.Text = ResourceStringResolver.GetString(358627659)
        Me.LayoutItem33.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutItem34
        '
        Me.LayoutItem34.Control = Me.ToggleSwitch27
        Me.LayoutItem34.CustomizationFormText = "CRAM-MD5"
        Me.LayoutItem34.Location = New System.Drawing.Point(560, 56)
        Me.LayoutItem34.Name = "LayoutControlItem4"
        Me.LayoutItem34.Size = New System.Drawing.Size(488, 28)
        Me.LayoutItem34.Text = "CRAM-MD5"
        Me.LayoutItem34.TextSize = New System.Drawing.Size(116, 13)
        '
        'SixthItem
        '
        Me.SixthItem.Control = Me.SixthSwitch
        Me.SixthItem.CustomizationFormText = "Connessione protetta (SSL)"
        Me.SixthItem.Location = New System.Drawing.Point(0, 84)
        Me.SixthItem.Name = ResourceStringResolver.GetString(358801749)
        Me.SixthItem.Size = New System.Drawing.Size(280, 28)
        Me.SixthItem.Text = "Connessione protetta (SSL)"
        Me.SixthItem.TextSize = New System.Drawing.Size(116, 13)
        '
        'SeventhItem
        '
        Me.SeventhItem.Control = Me.SeventhSwitch
        Me.SeventhItem.CustomizationFormText = "Impostazione automatica se il server lo supporta (STARTTLS)"
        Me.SeventhItem.Location = New System.Drawing.Point(280, 84)
        Me.SeventhItem.Name = ResourceStringResolver.GetString(358801739)
        Me.SeventhItem.Size = New System.Drawing.Size(280, 28)
        Me.SeventhItem.Text = "Impostazione automatica se il server lo supporta (STARTTLS)"
        Me.SeventhItem.TextSize = New System.Drawing.Size(116, 13)
        '
        'EighthItem
        '
        Me.EighthItem.Control = Me.EighthSwitch
        Me.EighthItem.CustomizationFormText = "Richiedere supporto (STARTTLS)"
        Me.EighthItem.Location = New System.Drawing.Point(560, 84)
        Me.EighthItem.Name = ResourceStringResolver.GetString(358802011)
        Me.EighthItem.Size = New System.Drawing.Size(488, 28)
        Me.EighthItem.Text = "Richiedere supporto (STARTTLS)"
        Me.EighthItem.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutGroup05
        '
        Me.LayoutGroup05.CustomizationFormText = ResourceStringResolver.GetString(358847692)
        Me.LayoutGroup05.ExpandButtonVisible = True
        Me.LayoutGroup05.Expanded = False
        Me.LayoutGroup05.ExpandOnDoubleClick = True
        Me.LayoutGroup05.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItem35, Me.LayoutItem36, Me.FirstItem, Me.SecondItem})
        Me.LayoutGroup05.Location = New System.Drawing.Point(0, 168)
        Me.LayoutGroup05.Name = ResourceStringResolver.GetString(358847537)
        Me.LayoutGroup05.Size = New System.Drawing.Size(1072, 28)
        Me.LayoutGroup05.Text = ResourceStringResolver.GetString(358847692)
        '
        'LayoutItem35
        '
        Me.LayoutItem35.Control = Me.ToggleSwitch37
        Me.LayoutItem35.CustomizationFormText = ResourceStringResolver.GetString(358847521)
        Me.LayoutItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItem35.Name = ResourceStringResolver.GetString(358803422)
        Me.LayoutItem35.Size = New System.Drawing.Size(524, 28)
        Me.LayoutItem35.Text = ResourceStringResolver.GetString(358847521)
        Me.LayoutItem35.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutItem36
        '
        Me.LayoutItem36.Control = Me.ToggleSwitch36
        Me.LayoutItem36.CustomizationFormText = "Nessuna (connessione non protetta)"
        Me.LayoutItem36.Location = New System.Drawing.Point(524, 0)
        Me.LayoutItem36.Name = "LayoutControlItem3"
        Me.LayoutItem36.Size = New System.Drawing.Size(524, 28)
        Me.LayoutItem36.Text = "Nessuna (connessione non protetta)"
        Me.LayoutItem36.TextSize = New System.Drawing.Size(113, 13)
        '
        'FirstItem
        '
        Me.FirstItem.Control = Me.ToggleSwitch35
        Me.FirstItem.CustomizationFormText = "Connessione protetta (SSL) come standard (POP3, IMAP o NNTP)"
        Me.FirstItem.Location = New System.Drawing.Point(0, 28)
        Me.FirstItem.Name = "LayoutControlItem5"
        Me.FirstItem.Size = New System.Drawing.Size(524, 28)
        Me.FirstItem.Text = "Connessione protetta (SSL) come standard (POP3, IMAP o NNTP)"
        Me.FirstItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'SecondItem
        '
        Me.SecondItem.Control = Me.ToggleSwitch34
        Me.SecondItem.CustomizationFormText = ResourceStringResolver.GetString(358847602)
        Me.SecondItem.Location = New System.Drawing.Point(524, 28)
        Me.SecondItem.Name = ResourceStringResolver.GetString(358803319)
        Me.SecondItem.Size = New System.Drawing.Size(524, 28)
        Me.SecondItem.Text = ResourceStringResolver.GetString(358847602)
        Me.SecondItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'FirstGroup
        '
        Me.FirstGroup.CustomizationFormText = ResourceStringResolver.GetString(358808194)
        Me.FirstGroup.ExpandButtonVisible = True
        Me.FirstGroup.Expanded = False
        Me.FirstGroup.ExpandOnDoubleClick = True
        Me.FirstGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FirstGroupItem, Me.FirstGroupSecondItem, Me.FirstGroupThirdItem})
        Me.FirstGroup.Location = New System.Drawing.Point(0, 224)
        Me.FirstGroup.Name = ResourceStringResolver.GetString(358847592)
        Me.FirstGroup.Size = New System.Drawing.Size(1072, 28)
        Me.FirstGroup.Text = ResourceStringResolver.GetString(358808194)
        '
        'FirstGroupItem
        '
        Me.FirstGroupItem.Control = Me.FifthSwitch
        Me.FirstGroupItem.CustomizationFormText = ResourceStringResolver.GetString(358623148)
        Me.FirstGroupItem.Location = New System.Drawing.Point(0, 0)
        Me.FirstGroupItem.Name = ResourceStringResolver.GetString(358802998)
        Me.FirstGroupItem.Size = New System.Drawing.Size(310, 28)
        Me.FirstGroupItem.Text = ResourceStringResolver.GetString(358623148)
        Me.FirstGroupItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'FirstGroupSecondItem
        '
        Me.FirstGroupSecondItem.Control = Me.FourthSwitch
        Me.FirstGroupSecondItem.CustomizationFormText = ResourceStringResolver.GetString(358622986)
        Me.FirstGroupSecondItem.Location = New System.Drawing.Point(310, 0)
        Me.FirstGroupSecondItem.Name = ResourceStringResolver.GetString(358802988)
        Me.FirstGroupSecondItem.Size = New System.Drawing.Size(369, 28)
        Me.FirstGroupSecondItem.Text = ResourceStringResolver.GetString(358622986)
        Me.FirstGroupSecondItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'FirstGroupThirdItem
        '
        Me.FirstGroupThirdItem.Control = Me.ThirdSwitch
        Me.FirstGroupThirdItem.CustomizationFormText = ResourceStringResolver.GetString(358623035)
        Me.FirstGroupThirdItem.Location = New System.Drawing.Point(679, 0)
        Me.FirstGroupThirdItem.Name = ResourceStringResolver.GetString(358802946)
        Me.FirstGroupThirdItem.Size = New System.Drawing.Size(369, 28)
        Me.FirstGroupThirdItem.Text = ResourceStringResolver.GetString(358623035)
        Me.FirstGroupThirdItem.TextSize = New System.Drawing.Size(113, 13)
        '
        'SecondGroup
        '
        Me.SecondGroup.CustomizationFormText = ResourceStringResolver.GetString(358648959)
        Me.SecondGroup.ExpandButtonVisible = True
        Me.SecondGroup.Expanded = False
        Me.SecondGroup.ExpandOnDoubleClick = True
        Me.SecondGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SecondGroupFirstItem, Me.SecondGroupSecondItem, Me.ThirdGroupThirdItem})
        Me.SecondGroup.Location = New System.Drawing.Point(0, 280)
        Me.SecondGroup.Name = ResourceStringResolver.GetString(358847559)
        Me.SecondGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.SecondGroup.Size = New System.Drawing.Size(1072, 28)
        Me.SecondGroup.Text = ResourceStringResolver.GetString(358648959)
        '
        'SecondGroupFirstItem
        '
        Me.SecondGroupFirstItem.Control = Me.SecondSwitch
        Me.SecondGroupFirstItem.CustomizationFormText = "Negoziare"
        Me.SecondGroupFirstItem.Location = New System.Drawing.Point(0, 0)
        Me.SecondGroupFirstItem.Name = "LayoutControlItem16"
        Me.SecondGroupFirstItem.Size = New System.Drawing.Size(314, 28)
        Me.SecondGroupFirstItem.Text = "Negoziare"
        Me.SecondGroupFirstItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'SecondGroupSecondItem
        '
        Me.SecondGroupSecondItem.Control = Me.FirstSwitch
        Me.SecondGroupSecondItem.CustomizationFormText = "NTLM"
        Me.SecondGroupSecondItem.Location = New System.Drawing.Point(314, 0)
        Me.SecondGroupSecondItem.Name = "LayoutControlItem7"
        Me.SecondGroupSecondItem.Size = New System.Drawing.Size(372, 28)
        Me.SecondGroupSecondItem.Text = "NTLM"
        Me.SecondGroupSecondItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'ThirdGroupThirdItem
        '
        Me.ThirdGroupThirdItem.Control = Me.ThirdGroupFirstSwitch
        Me.ThirdGroupThirdItem.CustomizationFormText = ResourceStringResolver.GetString(358625252)
        Me.ThirdGroupThirdItem.Location = New System.Drawing.Point(686, 0)
        Me.ThirdGroupThirdItem.Name = ResourceStringResolver.GetString(358802915)
        Me.ThirdGroupThirdItem.Size = New System.Drawing.Size(362, 28)
        Me.ThirdGroupThirdItem.Text = ResourceStringResolver.GetString(358625252)
        Me.ThirdGroupThirdItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutItem16
        '
        Me.LayoutItem16.Control = Me.ToggleSwitch10
        Me.LayoutItem16.CustomizationFormText = ResourceStringResolver.GetString(358626243)
        Me.LayoutItem16.Location = New System.Drawing.Point(592, 28)
        Me.LayoutItem16.Name = ResourceStringResolver.GetString(358644826)
        Me.LayoutItem16.Size = New System.Drawing.Size(277, 28)
        Me.LayoutItem16.Text = ResourceStringResolver.GetString(358626243)
        Me.LayoutItem16.TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutItem16.TextToControlDistance = 5
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.ResetButton)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainLayout.Location = New System.Drawing.Point(0, 515)
        Me.MainLayout.Name = "LayoutControl2"
        Me.MainLayout.Root = Me.ThirdGroup
        Me.MainLayout.Size = New System.Drawing.Size(1116, 62)
        Me.MainLayout.TabIndex = 49
        Me.MainLayout.Text = "LayoutControl2"
        '
        'ResetButton
        '
        Me.ResetButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ResetButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(12, 12)
        Me.ResetButton.Name = "btnCANCEL"
        Me.ResetButton.Size = New System.Drawing.Size(547, 38)
        Me.ResetButton.StyleController = Me.MainLayout
        Me.ResetButton.TabIndex = 13
        Me.ResetButton.Text = "Cancel"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(563, 12)
        Me.ConfirmButton.Name = "btnOK"
        Me.ConfirmButton.Size = New System.Drawing.Size(541, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        Me.ConfirmButton.TabIndex = 14
        Me.ConfirmButton.Text = "Controlla"
        '
        'ThirdGroup
        '
        Me.ThirdGroup.CustomizationFormText = "Root"
        Me.ThirdGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGroup.GroupBordersVisible = False
        Me.ThirdGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ThirdGroupFirstItem, Me.ThirdGroupSecondItem})
        Me.ThirdGroup.Location = New System.Drawing.Point(0, 0)
        Me.ThirdGroup.Name = "Root"
        Me.ThirdGroup.Size = New System.Drawing.Size(1116, 62)
        Me.ThirdGroup.Text = "Root"
        Me.ThirdGroup.TextVisible = False
        '
        'ThirdGroupFirstItem
        '
        Me.ThirdGroupFirstItem.Control = Me.ConfirmButton
        Me.ThirdGroupFirstItem.CustomizationFormText = "LayoutControlItem8"
        Me.ThirdGroupFirstItem.Location = New System.Drawing.Point(551, 0)
        Me.ThirdGroupFirstItem.Name = "LayoutControlItem8"
        Me.ThirdGroupFirstItem.Size = New System.Drawing.Size(545, 42)
        Me.ThirdGroupFirstItem.Text = "LayoutControlItem8"
        Me.ThirdGroupFirstItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThirdGroupFirstItem.TextToControlDistance = 0
        Me.ThirdGroupFirstItem.TextVisible = False
        '
        'ThirdGroupSecondItem
        '
        Me.ThirdGroupSecondItem.Control = Me.ResetButton
        Me.ThirdGroupSecondItem.CustomizationFormText = "LayoutControlItem9"
        Me.ThirdGroupSecondItem.Location = New System.Drawing.Point(0, 0)
        Me.ThirdGroupSecondItem.Name = "LayoutControlItem9"
        Me.ThirdGroupSecondItem.Size = New System.Drawing.Size(551, 42)
        Me.ThirdGroupSecondItem.Text = "LayoutControlItem9"
        Me.ThirdGroupSecondItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThirdGroupSecondItem.TextToControlDistance = 0
        Me.ThirdGroupSecondItem.TextVisible = False
        '
        'ExclusionDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 577)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "ExclusionDialog"
        Me.Text = "SMTPConfigurationForm"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.EighthSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroupSecondSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroupThirdSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroupFirstSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EighthItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGroupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGroupSecondItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGroupThirdItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroupFirstItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroupSecondItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroupThirdItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroupFirstItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroupSecondItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents EighthSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents SeventhSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents SixthSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ThirdGroupSecondSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ThirdGroupThirdSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ThirdGroupFirstSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents FirstSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents SecondSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ThirdSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents FourthSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents FifthSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch34 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch35 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch36 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch37 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch27 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch28 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch29 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch30 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch31 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch32 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch33 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch26 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch25 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch16 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch17 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch18 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch19 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch20 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch21 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch22 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch23 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch24 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch07 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch08 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch09 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch10 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch11 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch12 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch13 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch14 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch15 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch05 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch06 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch03 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch04 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch02 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch01 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutGroup01 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutGroup02 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem02 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem01 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem03 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem04 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem05 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem06 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem01 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutGroup03 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem07 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FourthItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem08 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem09 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FifthItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutGroup04 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SixthItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SeventhItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EighthItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutGroup05 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FirstGroupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstGroupSecondItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstGroupThirdItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SecondGroupFirstItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondGroupSecondItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThirdGroupThirdItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ThirdGroupFirstItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThirdGroupSecondItem As DevExpress.XtraLayout.LayoutControlItem
End Class
