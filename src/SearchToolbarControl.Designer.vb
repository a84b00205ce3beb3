<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchToolbarControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchInput = New DevExpress.XtraEditors.SearchControl()
        Me.CheckButton = New DevExpress.XtraEditors.CheckButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SeventhButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FourthButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ThirdButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FifthButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SixthButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FlyoutPanel = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.FlyoutContent = New ImageButtonPanel()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel.SuspendLayout()
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.SixthButton)
        Me.LayoutControl.Controls.Add(Me.SecondButton)
        Me.LayoutControl.Controls.Add(Me.FifthButton)
        Me.LayoutControl.Controls.Add(Me.FirstButton)
        Me.LayoutControl.Controls.Add(Me.ThirdButton)
        Me.LayoutControl.Controls.Add(Me.FourthButton)
        Me.LayoutControl.Controls.Add(Me.SeventhButton)
        Me.LayoutControl.Controls.Add(Me.SearchInput)
        Me.LayoutControl.Controls.Add(Me.CheckButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(971, 335, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(1042, 59)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'SixthButton
        '
        Me.SixthButton.Image = ImageResources.Pricetag_24
        Me.SixthButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SixthButton.Location = New System.Drawing.Point(601, 12)
        Me.SixthButton.Name = "btnPrintTags"
        Me.SixthButton.Size = New System.Drawing.Size(79, 38)
        Me.SixthButton.StyleController = Me.LayoutControl
        ToolTipTitleItem9.Text = "Stampa Cartellino Pricing"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Genera il cartellino col prezzo di vendita selezionato per il prodotto selezionat" & _
            "o."
        SuperToolTip1.Items.Add(ToolTipTitleItem9)
        SuperToolTip1.Items.Add(ToolTipItem10)
        Me.SixthButton.SuperTip = SuperToolTip1
        Me.SixthButton.TabIndex = 19
        Me.SixthButton.Text = "Cartellini"
        '
        'SecondButton
        '
        Me.SecondButton.Image = ImageResources.Pushpin_24
        Me.SecondButton.Location = New System.Drawing.Point(113, 12)
        Me.SecondButton.Name = "btnAddProduct"
        Me.SecondButton.Size = New System.Drawing.Size(102, 38)
        Me.SecondButton.StyleController = Me.LayoutControl
        ToolTipTitleItem11.Text = "Prodotto in Evidenza"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Inserisce il pulsante del prodotto selezionato nell'ambiente relativo agli artico" & _
            "li in evidenza."
        SuperToolTip2.Items.Add(ToolTipTitleItem11)
        SuperToolTip2.Items.Add(ToolTipItem12)
        Me.SecondButton.SuperTip = SuperToolTip2
        Me.SecondButton.TabIndex = 18
        Me.SecondButton.Text = "Evidenza"
        '
        'FifthButton
        '
        Me.FifthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FifthButton.Appearance.Options.UseFont = True
        Me.FifthButton.Image = ImageResources.Excel_24
        Me.FifthButton.Location = New System.Drawing.Point(461, 12)
        Me.FifthButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.FifthButton.Name = "btnExcelProduct"
        Me.FifthButton.Size = New System.Drawing.Size(136, 38)
        Me.FifthButton.StyleController = Me.LayoutControl
        ToolTipTitleItem13.Text = "Excel Articolo"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Carica nella tabella articoli dati da file Excel in formato specifico. Il command" & _
            "o consente di importare nel database nuovi articoli."
        SuperToolTip3.Items.Add(ToolTipTitleItem13)
        SuperToolTip3.Items.Add(ToolTipItem14)
        Me.FifthButton.SuperTip = SuperToolTip3
        Me.FifthButton.TabIndex = 14
        Me.FifthButton.Text = "Excel Articolo"
        '
        'FirstButton
        '
        Me.FirstButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FirstButton.Appearance.Options.UseFont = True
        Me.FirstButton.Image = ImageResources.Refresh_24
        Me.FirstButton.Location = New System.Drawing.Point(12, 12)
        Me.FirstButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.FirstButton.Name = "btnTotalProducts"
        Me.FirstButton.Size = New System.Drawing.Size(97, 38)
        Me.FirstButton.StyleController = Me.LayoutControl
        ToolTipTitleItem1.Text = "Aggiorna Articoli"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Aggiorna la lista degli articoli del magazzino con l'aggiunta dei nuovi."
        SuperToolTip4.Items.Add(ToolTipTitleItem1)
        SuperToolTip4.Items.Add(ToolTipItem2)
        Me.FirstButton.SuperTip = SuperToolTip4
        Me.FirstButton.TabIndex = 12
        Me.FirstButton.Text = "Aggiorna"
        '
        'ThirdButton
        '
        Me.ThirdButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ThirdButton.Appearance.Options.UseFont = True
        Me.ThirdButton.Image = ImageResources.Data_24
        Me.ThirdButton.Location = New System.Drawing.Point(219, 12)
        Me.ThirdButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ThirdButton.Name = "btnReport"
        Me.ThirdButton.Size = New System.Drawing.Size(108, 38)
        Me.ThirdButton.StyleController = Me.LayoutControl
        ToolTipItem8.Text = "Apre una nuova schermata con pannello filtro per poter scegliere che tipo di repo" & _
            "rt utilizzare."
        SuperToolTip5.Items.Add(ToolTipItem8)
        Me.ThirdButton.SuperTip = SuperToolTip5
        Me.ThirdButton.TabIndex = 13
        Me.ThirdButton.Text = "Report"
        '
        'FourthButton
        '
        Me.FourthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FourthButton.Appearance.Options.UseFont = True
        Me.FourthButton.Image = ImageResources.EditProperties_24
        Me.FourthButton.Location = New System.Drawing.Point(331, 12)
        Me.FourthButton.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.FourthButton.Name = "btnMass"
        Me.FourthButton.Size = New System.Drawing.Size(113, 38)
        Me.FourthButton.StyleController = Me.LayoutControl
        ToolTipItem3.Text = "Apertura maschera Gestione Articoli."
        SuperToolTip6.Items.Add(ToolTipItem3)
        Me.FourthButton.SuperTip = SuperToolTip6
        Me.FourthButton.TabIndex = 14
        Me.FourthButton.Text = "Gestione"
        '
        'SeventhButton
        '
        Me.SeventhButton.Image = ImageResources.Print_24
        Me.SeventhButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SeventhButton.Location = New System.Drawing.Point(699, 12)
        Me.SeventhButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SeventhButton.Name = "btnPrint"
        Me.SeventhButton.Size = New System.Drawing.Size(38, 38)
        Me.SeventhButton.StyleController = Me.LayoutControl
        Me.SeventhButton.TabIndex = 17
        '
        'SearchInput
        '
        Me.SearchInput.Location = New System.Drawing.Point(783, 12)
        Me.SearchInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchInput.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchInput.Name = "slkSearchProducts"
        Me.SearchInput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchInput.Properties.Appearance.Options.UseFont = True
        Me.SearchInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.Erase_24, True, True), New DevExpress.XtraEditors.Repository.SearchButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.Search_24, True, True)})
        Me.SearchInput.Properties.FindDelay = 1500
        Me.SearchInput.Properties.NullValuePrompt = "Inserisci parola"
        Me.SearchInput.Size = New System.Drawing.Size(247, 27)
        Me.SearchInput.StyleController = Me.LayoutControl
        Me.SearchInput.TabIndex = 15
        '
        'CheckButton
        '
        Me.CheckButton.Checked = True
        Me.CheckButton.Image = ImageResources.ButtonUp
        Me.CheckButton.Location = New System.Drawing.Point(741, 12)
        Me.CheckButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckButton.MaximumSize = New System.Drawing.Size(49, 0)
        Me.CheckButton.Name = "ckbVisibleProduct"
        Me.CheckButton.Size = New System.Drawing.Size(38, 38)
        Me.CheckButton.StyleController = Me.LayoutControl
        ToolTipTitleItem2.Text = "Stampa Visibile"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Permette di stampare solo i prodotti visibili"
        SuperToolTip7.Items.Add(ToolTipTitleItem2)
        SuperToolTip7.Items.Add(ToolTipItem1)
        Me.CheckButton.SuperTip = SuperToolTip7
        Me.CheckButton.TabIndex = 16
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.CheckItem, Me.SeventhButtonItem, Me.FourthButtonItem, Me.ThirdButtonItem, Me.FirstButtonItem, Me.SpacerItem, Me.FifthButtonItem, Me.SecondButtonItem, Me.SixthButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 0)
        Me.RootGroup.Size = New System.Drawing.Size(1042, 59)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchInput
        Me.SearchItem.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.SearchItem.CustomizationFormText = "SearchControl"
        Me.SearchItem.Location = New System.Drawing.Point(771, 0)
        Me.SearchItem.Name = "SearchControl"
        Me.SearchItem.Size = New System.Drawing.Size(251, 49)
        Me.SearchItem.Text = "SearchControl"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'CheckItem
        '
        Me.CheckItem.Control = Me.CheckButton
        Me.CheckItem.CustomizationFormText = "LayoutControlItem3"
        Me.CheckItem.Location = New System.Drawing.Point(729, 0)
        Me.CheckItem.MaxSize = New System.Drawing.Size(42, 42)
        Me.CheckItem.MinSize = New System.Drawing.Size(42, 42)
        Me.CheckItem.Name = "LayoutControlItem3"
        Me.CheckItem.Size = New System.Drawing.Size(42, 49)
        Me.CheckItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CheckItem.Text = "LayoutControlItem3"
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        '
        'SeventhButtonItem
        '
        Me.SeventhButtonItem.Control = Me.SeventhButton
        Me.SeventhButtonItem.CustomizationFormText = "LayoutControlItem8"
        Me.SeventhButtonItem.Location = New System.Drawing.Point(687, 0)
        Me.SeventhButtonItem.MaxSize = New System.Drawing.Size(42, 42)
        Me.SeventhButtonItem.MinSize = New System.Drawing.Size(42, 42)
        Me.SeventhButtonItem.Name = "LayoutControlItem8"
        Me.SeventhButtonItem.Size = New System.Drawing.Size(42, 49)
        Me.SeventhButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SeventhButtonItem.Text = "LayoutControlItem8"
        Me.SeventhButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SeventhButtonItem.TextToControlDistance = 0
        Me.SeventhButtonItem.TextVisible = False
        '
        'FourthButtonItem
        '
        Me.FourthButtonItem.Control = Me.FourthButton
        Me.FourthButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.FourthButtonItem.Location = New System.Drawing.Point(319, 0)
        Me.FourthButtonItem.Name = "LayoutControlItem3"
        Me.FourthButtonItem.Size = New System.Drawing.Size(117, 49)
        Me.FourthButtonItem.Text = "LayoutControlItem3"
        Me.FourthButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FourthButtonItem.TextToControlDistance = 0
        Me.FourthButtonItem.TextVisible = False
        '
        'ThirdButtonItem
        '
        Me.ThirdButtonItem.Control = Me.ThirdButton
        Me.ThirdButtonItem.CustomizationFormText = "LayoutControlItem4"
        Me.ThirdButtonItem.Location = New System.Drawing.Point(207, 0)
        Me.ThirdButtonItem.Name = "LayoutControlItem4"
        Me.ThirdButtonItem.Size = New System.Drawing.Size(112, 49)
        Me.ThirdButtonItem.Text = "LayoutControlItem4"
        Me.ThirdButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThirdButtonItem.TextToControlDistance = 0
        Me.ThirdButtonItem.TextVisible = False
        '
        'FirstButtonItem
        '
        Me.FirstButtonItem.Control = Me.FirstButton
        Me.FirstButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.FirstButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.FirstButtonItem.Name = "LayoutControlItem5"
        Me.FirstButtonItem.Size = New System.Drawing.Size(101, 49)
        Me.FirstButtonItem.Text = "LayoutControlItem5"
        Me.FirstButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FirstButtonItem.TextToControlDistance = 0
        Me.FirstButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(672, 0)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(15, 49)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'FifthButtonItem
        '
        Me.FifthButtonItem.Control = Me.FifthButton
        Me.FifthButtonItem.CustomizationFormText = "btnExcelProduct"
        Me.FifthButtonItem.Location = New System.Drawing.Point(436, 0)
        Me.FifthButtonItem.Name = "LayoutControlItem10"
        Me.FifthButtonItem.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 2, 2, 2)
        Me.FifthButtonItem.Size = New System.Drawing.Size(153, 49)
        Me.FifthButtonItem.Text = "LayoutControlItem10"
        Me.FifthButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FifthButtonItem.TextToControlDistance = 0
        Me.FifthButtonItem.TextVisible = False
        Me.FifthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SecondButtonItem
        '
        Me.SecondButtonItem.Control = Me.SecondButton
        Me.SecondButtonItem.CustomizationFormText = "btnExcelProduct"
        Me.SecondButtonItem.Location = New System.Drawing.Point(101, 0)
        Me.SecondButtonItem.Name = "LayoutControlItem12"
        Me.SecondButtonItem.Size = New System.Drawing.Size(106, 49)
        Me.SecondButtonItem.Text = "LayoutControlItem12"
        Me.SecondButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SecondButtonItem.TextToControlDistance = 0
        Me.SecondButtonItem.TextVisible = False
        Me.SecondButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'SixthButtonItem
        '
        Me.SixthButtonItem.Control = Me.SixthButton
        Me.SixthButtonItem.CustomizationFormText = "LayoutControlItem13"
        Me.SixthButtonItem.Location = New System.Drawing.Point(589, 0)
        Me.SixthButtonItem.Name = "LayoutControlItem13"
        Me.SixthButtonItem.Size = New System.Drawing.Size(83, 49)
        Me.SixthButtonItem.Text = "LayoutControlItem13"
        Me.SixthButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SixthButtonItem.TextToControlDistance = 0
        Me.SixthButtonItem.TextVisible = False
        Me.SixthButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'FlyoutPanel
        '
        Me.FlyoutPanel.Controls.Add(Me.FlyoutPanelControl)
        Me.FlyoutPanel.Location = New System.Drawing.Point(765, 0)
        Me.FlyoutPanel.Name = "FlyoutPanel1"
        Me.FlyoutPanel.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.FlyoutPanel.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton()})
        Me.FlyoutPanel.OwnerControl = Me.SeventhButton
        Me.FlyoutPanel.Size = New System.Drawing.Size(93, 103)
        Me.FlyoutPanel.TabIndex = 13
        '
        'FlyoutPanelControl
        '
        Me.FlyoutPanelControl.Controls.Add(Me.FlyoutContent)
        Me.FlyoutPanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl.FlyoutPanel = Me.FlyoutPanel
        Me.FlyoutPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl.Size = New System.Drawing.Size(93, 103)
        Me.FlyoutPanelControl.TabIndex = 0
        '
        'FlyoutContent
        '
        Me.FlyoutContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutContent.Location = New System.Drawing.Point(2, 2)
        Me.FlyoutContent.Name = "ProductReportFiltersPeekControl1"
        Me.FlyoutContent.Size = New System.Drawing.Size(89, 99)
        Me.FlyoutContent.TabIndex = 0
        '
        'SearchToolbarControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlyoutPanel)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "SearchToolbarControl"
        Me.Size = New System.Drawing.Size(1042, 59)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel.ResumeLayout(False)
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' CONTROLLO PRINCIPALE CHE GESTISCE TUTTI I COMMAND CONTENUTI NELL'AMBIENTE.
    ''' </summary>
    ''' <remarks></remarks> 
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhButton As DevExpress.XtraEditors.SimpleButton
    Public WithEvents SearchInput As DevExpress.XtraEditors.SearchControl
    Friend WithEvents CheckButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SeventhButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FourthButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThirdButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents FlyoutContent As ImageButtonPanel
    Friend WithEvents FifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixthButtonItem As DevExpress.XtraLayout.LayoutControlItem

End Class
