Partial NotInheritable Class AppointmentForm
    Inherits MainForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Me.AppointmentSubjectDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.kleRipartisci = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.XtraLayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cmdnuovo = New DevExpress.XtraEditors.SimpleButton()
        Me.Descriptiontxt = New DevExpress.XtraEditors.TextEdit()
        Me.Locationtxt = New DevExpress.XtraEditors.TextEdit()
        Me.cmdanag = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdanagArt = New DevExpress.XtraEditors.SimpleButton()
        Me.LegendaTxt = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDescrArt = New DevExpress.XtraEditors.TextEdit()
        Me.idArticolo = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.cmdPacchetto = New DevExpress.XtraEditors.SimpleButton()
        Me.AppointmentSubjectTxt = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCreaIncarico = New DevExpress.XtraEditors.SimpleButton()
        Me.gridappGoto = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Session1 = New DevExpress.Xpo.Session(Me._components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AppointmentDescriptioTxt = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdincarico = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.AppointmentLabelComboBox = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.AppointmentStatusComboBox = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit()
        Me.AppointmentEventType = New DevExpress.XtraEditors.DateEdit()
        Me.AppointmentResourcesEdit = New DevExpress.XtraScheduler.UI.AppointmentResourceEdit()
        Me.GridLookUpEdit1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.XpoCollection1 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Session2 = New DevExpress.Xpo.Session(Me._components)
        Me.clienti = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BalanceLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me._components)
        CType(Me.AppointmentSubjectDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentSubjectDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraLayoutControl1.SuspendLayout()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Descriptiontxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Locationtxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LegendaTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idArticolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridappGoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentDescriptioTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentLabelComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentStatusComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentEventType.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentEventType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentResourcesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AppointmentSubjectDateEdit
        '
        Me.AppointmentSubjectDateEdit.EditValue = Nothing
        Me.AppointmentSubjectDateEdit.Location = New System.Drawing.Point(93, 155)
        Me.AppointmentSubjectDateEdit.MenuManager = Me.BarManager1
        Me.AppointmentSubjectDateEdit.Name = "AppointmentSubjectDateEdit"
        Me.AppointmentSubjectDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentSubjectDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.AppointmentSubjectDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentSubjectDateEdit.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.AppointmentSubjectDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.AppointmentSubjectDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.AppointmentSubjectDateEdit.Properties.EditFormat.FormatString = "dd/MM/yy HH:mm"
        Me.AppointmentSubjectDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.AppointmentSubjectDateEdit.Properties.Mask.EditMask = "dd/MM/yy HH:mm"
        Me.AppointmentSubjectDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AppointmentSubjectDateEdit.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.AppointmentSubjectDateEdit.Size = New System.Drawing.Size(375, 20)
        Me.AppointmentSubjectDateEdit.StyleController = Me.XtraLayoutControl1
        Me.AppointmentSubjectDateEdit.TabIndex = 7
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.kleRipartisci})
        Me.BarManager1.DockControls.Add(Me.BarDockControl5)
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem1})
        Me.BarManager1.MaxItemId = 1
        Me.BarManager1.StatusBar = Me.kleRipartisci
        '
        'kleRipartisci
        '
        Me.kleRipartisci.BarName = "Custom 1"
        Me.kleRipartisci.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.kleRipartisci.DockCol = 0
        Me.kleRipartisci.DockRow = 0
        Me.kleRipartisci.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.kleRipartisci.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1)})
        Me.kleRipartisci.OptionsBar.AllowQuickCustomization = False
        Me.kleRipartisci.OptionsBar.DrawDragBorder = False
        Me.kleRipartisci.OptionsBar.UseWholeRow = True
        Me.kleRipartisci.Text = "Custom 1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Avviso telefonico via email"
        Me.BarStaticItem1.Id = 0
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl5.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl5.Size = New System.Drawing.Size(939, 0)
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 620)
        Me.BarDockControl1.Size = New System.Drawing.Size(939, 25)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl4.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 620)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl2.Location = New System.Drawing.Point(939, 0)
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 620)
        '
        'XtraLayoutControl1
        '
        Me.XtraLayoutControl1.Controls.Add(Me.BalanceEdit)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdnuovo)
        Me.XtraLayoutControl1.Controls.Add(Me.Descriptiontxt)
        Me.XtraLayoutControl1.Controls.Add(Me.Locationtxt)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdanag)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdanagArt)
        Me.XtraLayoutControl1.Controls.Add(Me.LegendaTxt)
        Me.XtraLayoutControl1.Controls.Add(Me.txtDescrArt)
        Me.XtraLayoutControl1.Controls.Add(Me.idArticolo)
        Me.XtraLayoutControl1.Controls.Add(Me.TextEdit2)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdPacchetto)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentSubjectTxt)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdCreaIncarico)
        Me.XtraLayoutControl1.Controls.Add(Me.gridappGoto)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentDescriptioTxt)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdincarico)
        Me.XtraLayoutControl1.Controls.Add(Me.cmdAnnulla)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentLabelComboBox)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentStatusComboBox)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentEventType)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentSubjectDateEdit)
        Me.XtraLayoutControl1.Controls.Add(Me.AppointmentResourcesEdit)
        Me.XtraLayoutControl1.Controls.Add(Me.GridLookUpEdit1)
        Me.XtraLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraLayoutControl1.Name = "XtraLayoutControl1"
        Me.XtraLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(889, 142, 250, 350)
        Me.XtraLayoutControl1.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.XtraLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.XtraLayoutControl1.Root = Me.LayoutControlGroup1
        Me.XtraLayoutControl1.Size = New System.Drawing.Size(939, 620)
        Me.XtraLayoutControl1.TabIndex = 0
        Me.XtraLayoutControl1.Text = "XtraLayoutControl1"
        '
        'BalanceEdit
        '
        Me.BalanceEdit.Location = New System.Drawing.Point(685, 28)
        Me.BalanceEdit.MenuManager = Me.BarManager1
        Me.BalanceEdit.Name = "strutturapaziente"
        Me.BalanceEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BalanceEdit.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.BalanceEdit.Properties.Appearance.Options.UseBackColor = True
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceEdit.Properties.DisplayFormat.FormatString = "d"
        Me.BalanceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BalanceEdit.Size = New System.Drawing.Size(78, 20)
        Me.BalanceEdit.StyleController = Me.XtraLayoutControl1
        Me.BalanceEdit.TabIndex = 2
        Me.BalanceEdit.TabStop = False
        '
        'cmdnuovo
        '
        Me.cmdnuovo.Image = ImageResources.NewItemIcon
        Me.cmdnuovo.Location = New System.Drawing.Point(12, 570)
        Me.cmdnuovo.Name = "cmdnuovo"
        Me.cmdnuovo.Size = New System.Drawing.Size(226, 38)
        Me.cmdnuovo.StyleController = Me.XtraLayoutControl1
        Me.cmdnuovo.TabIndex = 15
        Me.cmdnuovo.Text = "Nuovo paziente"
        '
        'Descriptiontxt
        '
        Me.Descriptiontxt.Location = New System.Drawing.Point(849, 28)
        Me.Descriptiontxt.MenuManager = Me.BarManager1
        Me.Descriptiontxt.Name = "Descriptiontxt"
        Me.Descriptiontxt.Size = New System.Drawing.Size(78, 20)
        Me.Descriptiontxt.StyleController = Me.XtraLayoutControl1
        Me.Descriptiontxt.TabIndex = 4
        '
        'Locationtxt
        '
        Me.Locationtxt.Location = New System.Drawing.Point(767, 28)
        Me.Locationtxt.MenuManager = Me.BarManager1
        Me.Locationtxt.Name = "Locationtxt"
        Me.Locationtxt.Size = New System.Drawing.Size(78, 20)
        Me.Locationtxt.StyleController = Me.XtraLayoutControl1
        Me.Locationtxt.TabIndex = 3
        '
        'cmdanag
        '
        Me.cmdanag.AllowFocus = False
        Me.cmdanag.Image = ImageResources.NewItemIcon
        Me.cmdanag.Location = New System.Drawing.Point(723, 289)
        Me.cmdanag.Name = "cmdanag"
        Me.cmdanag.Size = New System.Drawing.Size(204, 54)
        Me.cmdanag.StyleController = Me.XtraLayoutControl1
        Me.cmdanag.TabIndex = 21
        Me.cmdanag.Text = "prodotto"
        '
        'cmdanagArt
        '
        Me.cmdanagArt.Image = ImageResources.ArticleIcon
        Me.cmdanagArt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdanagArt.Location = New System.Drawing.Point(870, 54)
        Me.cmdanagArt.Name = "cmdanagArt"
        Me.cmdanagArt.Size = New System.Drawing.Size(57, 73)
        Me.cmdanagArt.StyleController = Me.XtraLayoutControl1
        Me.cmdanagArt.TabIndex = 5
        '
        'LegendaTxt
        '
        Me.LegendaTxt.Location = New System.Drawing.Point(220, 54)
        Me.LegendaTxt.MenuManager = Me.BarManager1
        Me.LegendaTxt.Name = "LegendaTxt"
        Me.LegendaTxt.Properties.ReadOnly = True
        Me.LegendaTxt.Size = New System.Drawing.Size(646, 73)
        Me.LegendaTxt.StyleController = Me.XtraLayoutControl1
        Me.LegendaTxt.TabIndex = 20
        Me.LegendaTxt.TabStop = False
        '
        'txtDescrArt
        '
        Me.txtDescrArt.Location = New System.Drawing.Point(17, 102)
        Me.txtDescrArt.MenuManager = Me.BarManager1
        Me.txtDescrArt.Name = "txtDescrArt"
        Me.txtDescrArt.Properties.ReadOnly = True
        Me.txtDescrArt.Size = New System.Drawing.Size(166, 20)
        Me.txtDescrArt.StyleController = Me.XtraLayoutControl1
        Me.txtDescrArt.TabIndex = 19
        Me.txtDescrArt.TabStop = False
        '
        'idArticolo
        '
        Me.idArticolo.Location = New System.Drawing.Point(17, 78)
        Me.idArticolo.MenuManager = Me.BarManager1
        Me.idArticolo.Name = "idArticolo"
        Me.idArticolo.Properties.ReadOnly = True
        Me.idArticolo.Size = New System.Drawing.Size(166, 20)
        Me.idArticolo.StyleController = Me.XtraLayoutControl1
        Me.idArticolo.TabIndex = 18
        Me.idArticolo.TabStop = False
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(12, 28)
        Me.TextEdit2.MenuManager = Me.BarManager1
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(176, 20)
        Me.TextEdit2.StyleController = Me.XtraLayoutControl1
        Me.TextEdit2.TabIndex = 0
        '
        'cmdPacchetto
        '
        Me.cmdPacchetto.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cmdPacchetto.Appearance.Options.UseFont = True
        Me.cmdPacchetto.Location = New System.Drawing.Point(12, 289)
        Me.cmdPacchetto.MinimumSize = New System.Drawing.Size(0, 54)
        Me.cmdPacchetto.Name = "cmdPacchetto"
        Me.cmdPacchetto.Size = New System.Drawing.Size(219, 54)
        Me.cmdPacchetto.StyleController = Me.XtraLayoutControl1
        Me.cmdPacchetto.TabIndex = 12
        Me.cmdPacchetto.Text = "Inserisci pacchetto"
        '
        'AppointmentSubjectTxt
        '
        Me.AppointmentSubjectTxt.AllowFocus = False
        Me.AppointmentSubjectTxt.Image = ImageResources.ProductIcon
        Me.AppointmentSubjectTxt.Location = New System.Drawing.Point(235, 289)
        Me.AppointmentSubjectTxt.Name = "AppointmentSubjectTxt"
        Me.AppointmentSubjectTxt.Size = New System.Drawing.Size(233, 54)
        Me.AppointmentSubjectTxt.StyleController = Me.XtraLayoutControl1
        Me.AppointmentSubjectTxt.TabIndex = 15
        Me.AppointmentSubjectTxt.Text = "prodotto da inserire"
        '
        'cmdCreaIncarico
        '
        Me.cmdCreaIncarico.Image = ImageResources.TaskIcon
        Me.cmdCreaIncarico.Location = New System.Drawing.Point(472, 289)
        Me.cmdCreaIncarico.Name = ResourceStringResolver.GetString(358729788)
        Me.cmdCreaIncarico.Size = New System.Drawing.Size(237, 54)
        Me.cmdCreaIncarico.StyleController = Me.XtraLayoutControl1
        Me.cmdCreaIncarico.TabIndex = 13
        Me.cmdCreaIncarico.Text = ResourceStringResolver.GetString(358729750)
        '
        'gridappGoto
        '
        Me.gridappGoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.gridappGoto.DataSource = Me.XpCollection1
        Me.gridappGoto.Location = New System.Drawing.Point(12, 363)
        Me.gridappGoto.MainView = Me.GridView1
        Me.gridappGoto.MenuManager = Me.BarManager1
        Me.gridappGoto.Name = "gridappGoto"
        Me.gridappGoto.Size = New System.Drawing.Size(915, 203)
        Me.gridappGoto.TabIndex = 14
        Me.gridappGoto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(CaltevexCom.tmpAAs.tmpAA)
        Me.XpCollection1.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn8})
        Me.GridView1.GridControl = Me.gridappGoto
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn1.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "subject"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 122
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "startDate"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn3.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "Descriptio"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 496
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "Locations"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 157
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "codline"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 122
        '
        'AppointmentDescriptioTxt
        '
        Me.AppointmentDescriptioTxt.Location = New System.Drawing.Point(12, 219)
        Me.AppointmentDescriptioTxt.MenuManager = Me.BarManager1
        Me.AppointmentDescriptioTxt.Name = "AppointmentDescriptioTxt"
        Me.AppointmentDescriptioTxt.Size = New System.Drawing.Size(915, 66)
        Me.AppointmentDescriptioTxt.StyleController = Me.XtraLayoutControl1
        Me.AppointmentDescriptioTxt.TabIndex = 11
        '
        'cmdincarico
        '
        Me.cmdincarico.Image = ImageResources.OkIcon
        Me.cmdincarico.Location = New System.Drawing.Point(472, 570)
        Me.cmdincarico.Name = "cmdincarico"
        Me.cmdincarico.Size = New System.Drawing.Size(455, 38)
        Me.cmdincarico.StyleController = Me.XtraLayoutControl1
        Me.cmdincarico.TabIndex = 17
        Me.cmdincarico.Text = "annota appunto"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Image = ImageResources.CancelIcon
        Me.cmdAnnulla.Location = New System.Drawing.Point(242, 570)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(226, 38)
        Me.cmdAnnulla.StyleController = Me.XtraLayoutControl1
        Me.cmdAnnulla.TabIndex = 16
        Me.cmdAnnulla.Text = "annullaform"
        '
        'AppointmentLabelComboBox
        '
        Me.AppointmentLabelComboBox.Location = New System.Drawing.Point(553, 179)
        Me.AppointmentLabelComboBox.MenuManager = Me.BarManager1
        Me.AppointmentLabelComboBox.Name = "AppointmentLabelComboBox"
        Me.AppointmentLabelComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentLabelComboBox.Size = New System.Drawing.Size(374, 20)
        Me.AppointmentLabelComboBox.StyleController = Me.XtraLayoutControl1
        Me.AppointmentLabelComboBox.TabIndex = 10
        '
        'AppointmentStatusComboBox
        '
        Me.AppointmentStatusComboBox.Location = New System.Drawing.Point(93, 179)
        Me.AppointmentStatusComboBox.MenuManager = Me.BarManager1
        Me.AppointmentStatusComboBox.Name = "AppointmentStatusComboBox"
        Me.AppointmentStatusComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentStatusComboBox.Size = New System.Drawing.Size(375, 20)
        Me.AppointmentStatusComboBox.StyleController = Me.XtraLayoutControl1
        Me.AppointmentStatusComboBox.TabIndex = 9
        '
        'AppointmentEventType
        '
        Me.AppointmentEventType.EditValue = Nothing
        Me.AppointmentEventType.Location = New System.Drawing.Point(553, 155)
        Me.AppointmentEventType.MenuManager = Me.BarManager1
        Me.AppointmentEventType.Name = "AppointmentEventType"
        Me.AppointmentEventType.Properties.AppearanceDropDown.FontSizeDelta = 4
        Me.AppointmentEventType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.AppointmentEventType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentEventType.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.AppointmentEventType.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentEventType.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.AppointmentEventType.Properties.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.AppointmentEventType.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.AppointmentEventType.Properties.EditFormat.FormatString = "dd/MM/yy HH:mm"
        Me.AppointmentEventType.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.AppointmentEventType.Properties.Mask.EditMask = "dd/MM/yy HH:mm"
        Me.AppointmentEventType.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.AppointmentEventType.Size = New System.Drawing.Size(374, 20)
        Me.AppointmentEventType.StyleController = Me.XtraLayoutControl1
        Me.AppointmentEventType.TabIndex = 8
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule1.Control = Me.AppointmentSubjectDateEdit
        CompareAgainstControlValidationRule1.ErrorText = ResourceStringResolver.GetString(358799900)
        Me.ValidationProvider1.SetValidationRule(Me.AppointmentEventType, CompareAgainstControlValidationRule1)
        '
        'AppointmentResourcesEdit
        '
        Me.AppointmentResourcesEdit.Location = New System.Drawing.Point(93, 131)
        Me.AppointmentResourcesEdit.MenuManager = Me.BarManager1
        Me.AppointmentResourcesEdit.Name = "AppointmentResourcesEdit"
        Me.AppointmentResourcesEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentResourcesEdit.Size = New System.Drawing.Size(834, 20)
        Me.AppointmentResourcesEdit.StyleController = Me.XtraLayoutControl1
        Me.AppointmentResourcesEdit.TabIndex = 6
        '
        'GridLookUpEdit1
        '
        Me.GridLookUpEdit1.Location = New System.Drawing.Point(192, 30)
        Me.GridLookUpEdit1.Name = "GridLookUpEdit1"
        Me.GridLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEdit1.Properties.DataSource = Me.XpoCollection1
        Me.GridLookUpEdit1.Properties.DisplayMember = "programma"
        Me.GridLookUpEdit1.Properties.NullText = "cliente"
        Me.GridLookUpEdit1.Properties.ValueMember = "rid"
        Me.GridLookUpEdit1.Properties.View = Me.clienti
        Me.GridLookUpEdit1.Size = New System.Drawing.Size(489, 20)
        Me.GridLookUpEdit1.StyleController = Me.XtraLayoutControl1
        Me.GridLookUpEdit1.TabIndex = 1
        '
        'XpoCollection1
        '
        Me.XpoCollection1.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.XpoCollection1.Session = Me.Session2
        '
        'Session2
        '
        Me.Session2.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session2.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session2.TrackPropertiesModifications = False
        '
        'clienti
        '
        Me.clienti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.clienti.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.clienti.Name = "clienti"
        Me.clienti.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.clienti.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "CLIENTE"
        Me.GridColumn6.FieldName = "Descriptio"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "COD. CLIENTE"
        Me.GridColumn7.FieldName = "rid_art"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.FieldName = "strutturapaziente"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn10
        '
        Me.GridColumn10.FieldName = "Cognome"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        '
        'GridColumn11
        '
        Me.GridColumn11.FieldName = "Nome"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem30, Me.LayoutControlItem18, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem26, Me.LayoutControlItem17, Me.LayoutControlItem28, Me.LayoutControlItem12, Me.LayoutControlItem19, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlGroup2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.StatusLayoutItem, Me.BalanceLayoutItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(939, 620)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.GridLookUpEdit1
        Me.LayoutControlItem31.CustomizationFormText = "cliente"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(180, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(493, 42)
        Me.LayoutControlItem31.Text = "cliente"
        Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.AppointmentResourcesEdit
        Me.LayoutControlItem4.CustomizationFormText = "struttura"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(919, 24)
        Me.LayoutControlItem4.Text = "struttura"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.AppointmentSubjectDateEdit
        Me.LayoutControlItem6.CustomizationFormText = "codice"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem6.Text = "codice"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.AppointmentEventType
        Me.LayoutControlItem7.CustomizationFormText = "data"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(460, 143)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(459, 24)
        Me.LayoutControlItem7.Text = "data"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.AppointmentStatusComboBox
        Me.LayoutControlItem30.CustomizationFormText = "commessa"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem30.Text = "commessa"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem30.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.AppointmentLabelComboBox
        Me.LayoutControlItem18.CustomizationFormText = "stato"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(460, 167)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(459, 24)
        Me.LayoutControlItem18.Text = "stato"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem18.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmdAnnulla
        Me.LayoutControlItem8.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(230, 558)
        Me.LayoutControlItem8.Name = ResourceStringResolver.GetString(358644934)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(230, 42)
        Me.LayoutControlItem8.Text = ResourceStringResolver.GetString(358644934)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmdincarico
        Me.LayoutControlItem9.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.LayoutControlItem9.Location = New System.Drawing.Point(460, 558)
        Me.LayoutControlItem9.Name = ResourceStringResolver.GetString(358644799)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(459, 42)
        Me.LayoutControlItem9.Text = ResourceStringResolver.GetString(358644799)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.AppointmentDescriptioTxt
        Me.LayoutControlItem3.CustomizationFormText = "note"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(919, 86)
        Me.LayoutControlItem3.Text = "note"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gridappGoto
        Me.LayoutControlItem2.CustomizationFormText = "gridapp"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 335)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(919, 223)
        Me.LayoutControlItem2.Text = "gridapp"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.BestFitWeight = 25
        Me.LayoutControlItem26.Control = Me.cmdCreaIncarico
        Me.LayoutControlItem26.CustomizationFormText = "crea_incarico"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(460, 277)
        Me.LayoutControlItem26.Name = "crea_incarico"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(241, 58)
        Me.LayoutControlItem26.Text = "crea_incarico"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.BestFitWeight = 25
        Me.LayoutControlItem17.Control = Me.AppointmentSubjectTxt
        Me.LayoutControlItem17.CustomizationFormText = "prodotti_inserito"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(223, 277)
        Me.LayoutControlItem17.Name = "prodotti_inserito"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(237, 58)
        Me.LayoutControlItem17.Text = "prodotti_inserito"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.BestFitWeight = 25
        Me.LayoutControlItem28.Control = Me.cmdPacchetto
        Me.LayoutControlItem28.CustomizationFormText = "pacchetto"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 277)
        Me.LayoutControlItem28.Name = "pacchetto"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(223, 58)
        Me.LayoutControlItem28.Text = "pacchetto"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.TextEdit2
        Me.LayoutControlItem12.CustomizationFormText = "intestazione"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(180, 42)
        Me.LayoutControlItem12.Text = "intestazione"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem19.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem19.Control = Me.LegendaTxt
        Me.LayoutControlItem19.CustomizationFormText = "note"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(180, 42)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(678, 77)
        Me.LayoutControlItem19.Text = "note"
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(23, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmdanagArt
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(858, 42)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(46, 42)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(61, 77)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cmdanag
        Me.LayoutControlItem15.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.LayoutControlItem15.Location = New System.Drawing.Point(701, 277)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(106, 42)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 2, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(218, 58)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "codice prodotto"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(180, 77)
        Me.LayoutControlGroup2.Text = "codice prodotto"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.idArticolo
        Me.LayoutControlItem13.CustomizationFormText = "codice prodotto"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem13.Text = "codice prodotto"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtDescrArt
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem16.Text = "descrizione prodotto"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.Locationtxt
        Me.LayoutControlItem10.CustomizationFormText = ResourceStringResolver.GetString(358799554)
        Me.LayoutControlItem10.Location = New System.Drawing.Point(755, 0)
        Me.LayoutControlItem10.Name = ResourceStringResolver.GetString(358799423)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(82, 42)
        Me.LayoutControlItem10.Text = ResourceStringResolver.GetString(358799554)
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.Descriptiontxt
        Me.LayoutControlItem11.CustomizationFormText = ResourceStringResolver.GetString(358799401)
        Me.LayoutControlItem11.Location = New System.Drawing.Point(837, 0)
        Me.LayoutControlItem11.Name = ResourceStringResolver.GetString(358799385)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(82, 42)
        Me.LayoutControlItem11.Text = ResourceStringResolver.GetString(358799401)
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(78, 13)
        '
        'StatusLayoutItem
        '
        Me.StatusLayoutItem.Control = Me.cmdnuovo
        Me.StatusLayoutItem.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.StatusLayoutItem.Location = New System.Drawing.Point(0, 558)
        Me.StatusLayoutItem.Name = ResourceStringResolver.GetString(358643900)
        Me.StatusLayoutItem.Size = New System.Drawing.Size(230, 42)
        Me.StatusLayoutItem.Text = ResourceStringResolver.GetString(358643900)
        Me.StatusLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.StatusLayoutItem.TextToControlDistance = 0
        Me.StatusLayoutItem.TextVisible = False
        '
        'BalanceLayoutItem
        '
        Me.BalanceLayoutItem.Control = Me.BalanceEdit
        Me.BalanceLayoutItem.CustomizationFormText = "LayoutControlItem1"
        Me.BalanceLayoutItem.Location = New System.Drawing.Point(673, 0)
        Me.BalanceLayoutItem.Name = "LayoutControlItem1"
        Me.BalanceLayoutItem.Size = New System.Drawing.Size(82, 42)
        Me.BalanceLayoutItem.Text = "LayoutControlItem1"
        Me.BalanceLayoutItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.BalanceLayoutItem.TextSize = New System.Drawing.Size(78, 13)
        '
        'AppointmentForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 645)
        Me.Controls.Add(Me.XtraLayoutControl1)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.BarDockControl5)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "AppointmentForm"
        Me.Text = "scadenza prodotto"
        CType(Me.AppointmentSubjectDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentSubjectDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraLayoutControl1.ResumeLayout(False)
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Descriptiontxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Locationtxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LegendaTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idArticolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridappGoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentDescriptioTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentLabelComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentStatusComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentEventType.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentEventType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentResourcesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        WireEvents()
    End Sub
End Class
