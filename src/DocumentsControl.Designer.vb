<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentsControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grid_doc = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clm_t_gid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_inout = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_cpart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_fatturato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_tipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_ivaesenzione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gr_doc = New DevExpress.XtraGrid.GridControl()
        Me.xpcDocumenti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.session_starting_doc_start = New DevExpress.Xpo.Session(Me.components)
        Me.grid_row = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clm_r_gid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClmNumeroDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_nrif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_dtrif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClmCodPer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_idpagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_t_nome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clm_r_totale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xpcPagamenti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcClienti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.layoutControlMain = New DevExpress.XtraLayout.LayoutControl()
        Me.btn_print = New DevExpress.XtraEditors.DropDownButton()
        Me.popupControl = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.layoutcontrolpopup = New DevExpress.XtraLayout.LayoutControl()
        Me.btnMail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEma = New DevExpress.XtraEditors.SimpleButton()
        Me.btnModify = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClone = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layDup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layMod = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layEma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layMail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.btn_disable = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_periodo = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_showdetail = New DevExpress.XtraEditors.DropDownButton()
        Me.btn_aggrega = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_status = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancellaRiemetti = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_reload = New DevExpress.XtraEditors.SimpleButton()
        Me.DateEditFine = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditInizio = New DevExpress.XtraEditors.DateEdit()
        Me.lc_pag = New DevExpress.XtraEditors.LookUpEdit()
        Me.layDatiDoc = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layBtnCancRiemetti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layoutcontrolitem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layBtnStato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layBtnAggrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layBtnReload = New DevExpress.XtraLayout.LayoutControlItem()
        Me.leSeparator = New DevExpress.XtraLayout.SimpleSeparator()
        Me.layBtnShowDetail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ss_doc = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layDatiInizio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDatiFine = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPeriodo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layBtnDel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layBtnPrint = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xpcDocRows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ActionBarControl = New DevExpress.Utils.FlyoutPanel()
        Me.actionMainControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.dateRangePanel = New DateRangePanel()
        CType(Me.grid_doc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_doc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcDocumenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.session_starting_doc_start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid_row, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcPagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlMain.SuspendLayout()
        CType(Me.popupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupControl.SuspendLayout()
        CType(Me.layoutcontrolpopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutcontrolpopup.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFine.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditInizio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditInizio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lc_pag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatiDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnCancRiemetti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layoutcontrolitem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnStato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnAggrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnReload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnShowDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ss_doc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatiInizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatiFine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnDel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcDocRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionBarControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionBarControl.SuspendLayout()
        CType(Me.actionMainControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.actionMainControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'grid_doc
        '
        Me.grid_doc.Appearance.HeaderPanel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.grid_doc.Appearance.HeaderPanel.Options.UseFont = True
        Me.grid_doc.Appearance.Row.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.grid_doc.Appearance.Row.Options.UseFont = True
        Me.grid_doc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clm_t_gid, Me.clm_t_inout, Me.clm_t_cpart, Me.clm_t_fatturato, Me.clm_t_tipo, Me.clm_t_ivaesenzione})
        Me.grid_doc.GridControl = Me.gr_doc
        Me.grid_doc.Name = ResourceStringResolver.GetString(358744908)
        Me.grid_doc.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grid_doc.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grid_doc.OptionsBehavior.ReadOnly = True
        Me.grid_doc.OptionsDetail.ShowDetailTabs = False
        Me.grid_doc.OptionsView.ShowDetailButtons = False
        Me.grid_doc.OptionsView.ShowGroupPanel = False
        Me.grid_doc.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.clm_t_gid, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.grid_doc.ViewCaption = ResourceStringResolver.GetString(359001884)
        '
        'clm_t_gid
        '
        Me.clm_t_gid.Caption = ResourceStringResolver.GetString(358646766)
        Me.clm_t_gid.FieldName = ResourceStringResolver.GetString(358646766)
        Me.clm_t_gid.Name = ResourceStringResolver.GetString(358744764)
        '
        'clm_t_inout
        '
        Me.clm_t_inout.FieldName = ResourceStringResolver.GetString(358744751)
        Me.clm_t_inout.Name = ResourceStringResolver.GetString(358744723)
        Me.clm_t_inout.Visible = True
        Me.clm_t_inout.VisibleIndex = 0
        '
        'clm_t_cpart
        '
        Me.clm_t_cpart.FieldName = ResourceStringResolver.GetString(358618943)
        Me.clm_t_cpart.Name = ResourceStringResolver.GetString(358725335)
        Me.clm_t_cpart.Visible = True
        Me.clm_t_cpart.VisibleIndex = 1
        '
        'clm_t_fatturato
        '
        Me.clm_t_fatturato.FieldName = ResourceStringResolver.GetString(358730763)
        Me.clm_t_fatturato.Name = ResourceStringResolver.GetString(358730877)
        '
        'clm_t_tipo
        '
        Me.clm_t_tipo.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.clm_t_tipo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clm_t_tipo.FieldName = ResourceStringResolver.GetString(358730682)
        Me.clm_t_tipo.Name = ResourceStringResolver.GetString(358730665)
        Me.clm_t_tipo.Visible = True
        Me.clm_t_tipo.VisibleIndex = 2
        '
        'clm_t_ivaesenzione
        '
        Me.clm_t_ivaesenzione.FieldName = ResourceStringResolver.GetString(358741827)
        Me.clm_t_ivaesenzione.Name = ResourceStringResolver.GetString(358744781)
        Me.clm_t_ivaesenzione.Visible = True
        Me.clm_t_ivaesenzione.VisibleIndex = 3
        '
        'gr_doc
        '
        Me.gr_doc.Cursor = System.Windows.Forms.Cursors.Default
        Me.gr_doc.DataSource = Me.xpcDocumenti
        Me.gr_doc.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        GridLevelNode1.LevelTemplate = Me.grid_doc
        GridLevelNode1.RelationName = ResourceStringResolver.GetString(358968949)
        Me.gr_doc.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gr_doc.Location = New System.Drawing.Point(12, 71)
        Me.gr_doc.MainView = Me.grid_row
        Me.gr_doc.Name = ResourceStringResolver.GetString(358725468)
        Me.gr_doc.ShowOnlyPredefinedDetails = True
        Me.gr_doc.Size = New System.Drawing.Size(928, 390)
        Me.gr_doc.TabIndex = 11
        Me.gr_doc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grid_row, Me.grid_doc})
        '
        'xpcDocumenti
        '
        Me.xpcDocumenti.ObjectType = GetType(CALTEVEX.COM.dati.savedDocTes)
        Me.xpcDocumenti.Session = Me.session_starting_doc_start
        '
        'session_starting_doc_start
        '
        Me.session_starting_doc_start.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.session_starting_doc_start.TrackPropertiesModifications = False
        '
        'grid_row
        '
        Me.grid_row.Appearance.HeaderPanel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.grid_row.Appearance.HeaderPanel.Options.UseFont = True
        Me.grid_row.Appearance.Row.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.grid_row.Appearance.Row.Options.UseFont = True
        Me.grid_row.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clm_r_gid, Me.ClmNumeroDoc, Me.clm_t_nrif, Me.clm_t_dtrif, Me.ClmCodPer, Me.clm_t_idpagamento, Me.clm_t_nome, Me.clm_r_totale})
        Me.grid_row.DefaultRelationIndex = 1
        Me.grid_row.GridControl = Me.gr_doc
        Me.grid_row.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358744510), Nothing, ResourceStringResolver.GetString(358744492))})
        Me.grid_row.Name = ResourceStringResolver.GetString(358725451)
        Me.grid_row.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grid_row.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grid_row.OptionsBehavior.Editable = False
        Me.grid_row.OptionsBehavior.ReadOnly = True
        Me.grid_row.OptionsDetail.AllowExpandEmptyDetails = True
        Me.grid_row.OptionsDetail.EnableDetailToolTip = True
        Me.grid_row.OptionsDetail.SmartDetailExpand = False
        Me.grid_row.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.AlwaysEnabled
        Me.grid_row.OptionsSelection.MultiSelect = True
        Me.grid_row.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.grid_row.OptionsView.ShowChildrenInGroupPanel = True
        Me.grid_row.OptionsView.ShowFooter = True
        Me.grid_row.OptionsView.ShowGroupPanel = False
        '
        'clm_r_gid
        '
        Me.clm_r_gid.FieldName = ResourceStringResolver.GetString(358744472)
        Me.clm_r_gid.Name = ResourceStringResolver.GetString(358744461)
        Me.clm_r_gid.Visible = True
        Me.clm_r_gid.VisibleIndex = 1
        Me.clm_r_gid.Width = 95
        '
        'ClmNumeroDoc
        '
        Me.ClmNumeroDoc.FieldName = ResourceStringResolver.GetString(358744549)
        Me.ClmNumeroDoc.Name = ResourceStringResolver.GetString(358744535)
        Me.ClmNumeroDoc.Visible = True
        Me.ClmNumeroDoc.VisibleIndex = 5
        Me.ClmNumeroDoc.Width = 110
        '
        'clm_t_nrif
        '
        Me.clm_t_nrif.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.clm_t_nrif.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clm_t_nrif.FieldName = ResourceStringResolver.GetString(358744355)
        Me.clm_t_nrif.Name = ResourceStringResolver.GetString(358744340)
        Me.clm_t_nrif.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358744355), ResourceStringResolver.GetString(358744324))})
        '
        'clm_t_dtrif
        '
        Me.clm_t_dtrif.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.clm_t_dtrif.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clm_t_dtrif.FieldName = ResourceStringResolver.GetString(358744510)
        Me.clm_t_dtrif.Name = ResourceStringResolver.GetString(358744329)
        Me.clm_t_dtrif.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358744510), ResourceStringResolver.GetString(358744324))})
        Me.clm_t_dtrif.Visible = True
        Me.clm_t_dtrif.VisibleIndex = 6
        Me.clm_t_dtrif.Width = 114
        '
        'ClmCodPer
        '
        Me.ClmCodPer.FieldName = ResourceStringResolver.GetString(358659900)
        Me.ClmCodPer.Name = ResourceStringResolver.GetString(358744241)
        Me.ClmCodPer.OptionsColumn.ReadOnly = True
        '
        'clm_t_idpagamento
        '
        Me.clm_t_idpagamento.FieldName = ResourceStringResolver.GetString(358744227)
        Me.clm_t_idpagamento.Name = ResourceStringResolver.GetString(358744213)
        Me.clm_t_idpagamento.Visible = True
        Me.clm_t_idpagamento.VisibleIndex = 2
        Me.clm_t_idpagamento.Width = 91
        '
        'clm_t_nome
        '
        Me.clm_t_nome.Caption = ResourceStringResolver.GetString(358710736)
        Me.clm_t_nome.FieldName = ResourceStringResolver.GetString(358924502)
        Me.clm_t_nome.Name = ResourceStringResolver.GetString(358744318)
        Me.clm_t_nome.Visible = True
        Me.clm_t_nome.VisibleIndex = 3
        Me.clm_t_nome.Width = 301
        '
        'clm_r_totale
        '
        Me.clm_r_totale.Caption = ResourceStringResolver.GetString(359001868)
        Me.clm_r_totale.FieldName = ResourceStringResolver.GetString(359001956)
        Me.clm_r_totale.Name = ResourceStringResolver.GetString(358735814)
        Me.clm_r_totale.Visible = True
        Me.clm_r_totale.VisibleIndex = 4
        Me.clm_r_totale.Width = 124
        '
        'xpcPagamenti
        '
        Me.xpcPagamenti.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.xpcPagamenti.Session = Me.session_starting_doc_start
        '
        'xpcClienti
        '
        Me.xpcClienti.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.xpcClienti.Session = Me.session_starting_doc_start
        '
        'layoutControlMain
        '
        Me.layoutControlMain.Controls.Add(Me.btn_print)
        Me.layoutControlMain.Controls.Add(Me.btn_disable)
        Me.layoutControlMain.Controls.Add(Me.btn_periodo)
        Me.layoutControlMain.Controls.Add(Me.btn_showdetail)
        Me.layoutControlMain.Controls.Add(Me.btn_aggrega)
        Me.layoutControlMain.Controls.Add(Me.btn_status)
        Me.layoutControlMain.Controls.Add(Me.gr_doc)
        Me.layoutControlMain.Controls.Add(Me.btnCancellaRiemetti)
        Me.layoutControlMain.Controls.Add(Me.btn_reload)
        Me.layoutControlMain.Controls.Add(Me.DateEditFine)
        Me.layoutControlMain.Controls.Add(Me.DateEditInizio)
        Me.layoutControlMain.Controls.Add(Me.lc_pag)
        Me.layoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlMain.Name = ResourceStringResolver.GetString(358643298)
        Me.layoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(819, 523, 250, 350)
        Me.layoutControlMain.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.layoutControlMain.Root = Me.layDatiDoc
        Me.layoutControlMain.Size = New System.Drawing.Size(952, 473)
        Me.layoutControlMain.TabIndex = 1
        Me.layoutControlMain.Text = ResourceStringResolver.GetString(358643298)
        '
        'btn_print
        '
        Me.btn_print.DropDownControl = Me.popupControl
        Me.btn_print.Image = ImageResources.aaeg
        Me.btn_print.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btn_print.Location = New System.Drawing.Point(729, 12)
        Me.btn_print.MenuManager = Me.barManager
        Me.btn_print.Name = ResourceStringResolver.GetString(358746533)
        Me.btn_print.Size = New System.Drawing.Size(73, 55)
        Me.btn_print.StyleController = Me.layoutControlMain
        Me.btn_print.TabIndex = 7
        Me.btn_print.Text = ResourceStringResolver.GetString(358746517)
        '
        'popupControl
        '
        Me.popupControl.AutoSize = True
        Me.popupControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.popupControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupControl.Controls.Add(Me.layoutcontrolpopup)
        Me.popupControl.Location = New System.Drawing.Point(292, 208)
        Me.popupControl.Manager = Me.barManager
        Me.popupControl.Name = ResourceStringResolver.GetString(358746502)
        Me.popupControl.Size = New System.Drawing.Size(273, 176)
        Me.popupControl.TabIndex = 21
        Me.popupControl.Visible = False
        '
        'layoutcontrolpopup
        '
        Me.layoutcontrolpopup.Controls.Add(Me.btnMail)
        Me.layoutcontrolpopup.Controls.Add(Me.btnEma)
        Me.layoutcontrolpopup.Controls.Add(Me.btnModify)
        Me.layoutcontrolpopup.Controls.Add(Me.btnClone)
        Me.layoutcontrolpopup.Location = New System.Drawing.Point(0, 0)
        Me.layoutcontrolpopup.Name = ResourceStringResolver.GetString(358644406)
        Me.layoutcontrolpopup.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(889, 135, 250, 350)
        Me.layoutcontrolpopup.Root = Me.LayoutControlGroup2
        Me.layoutcontrolpopup.Size = New System.Drawing.Size(270, 173)
        Me.layoutcontrolpopup.TabIndex = 1
        Me.layoutcontrolpopup.Text = ResourceStringResolver.GetString(358644406)
        '
        'btnMail
        '
        Me.btnMail.Image = ImageResources.zwu
        Me.btnMail.Location = New System.Drawing.Point(3, 132)
        Me.btnMail.Name = ResourceStringResolver.GetString(359001932)
        Me.btnMail.Size = New System.Drawing.Size(264, 38)
        Me.btnMail.StyleController = Me.layoutcontrolpopup
        Me.btnMail.TabIndex = 6
        Me.btnMail.Text = ResourceStringResolver.GetString(359001762)
        '
        'btnEma
        '
        Me.btnEma.Image = ImageResources.aaba
        Me.btnEma.Location = New System.Drawing.Point(3, 90)
        Me.btnEma.Name = ResourceStringResolver.GetString(359001738)
        Me.btnEma.Size = New System.Drawing.Size(264, 38)
        Me.btnEma.StyleController = Me.layoutcontrolpopup
        Me.btnEma.TabIndex = 5
        Me.btnEma.Text = ResourceStringResolver.GetString(359001831)
        '
        'btnModify
        '
        Me.btnModify.Image = ImageResources.aadt
        Me.btnModify.Location = New System.Drawing.Point(3, 48)
        Me.btnModify.Name = ResourceStringResolver.GetString(359001817)
        Me.btnModify.Size = New System.Drawing.Size(264, 38)
        Me.btnModify.StyleController = Me.layoutcontrolpopup
        Me.btnModify.TabIndex = 4
        Me.btnModify.Text = ResourceStringResolver.GetString(359001654)
        '
        'btnClone
        '
        Me.btnClone.Image = ImageResources.aaft
        Me.btnClone.Location = New System.Drawing.Point(3, 3)
        Me.btnClone.Name = ResourceStringResolver.GetString(358746262)
        Me.btnClone.Size = New System.Drawing.Size(264, 41)
        Me.btnClone.StyleController = Me.layoutcontrolpopup
        Me.btnClone.TabIndex = 0
        Me.btnClone.Text = ResourceStringResolver.GetString(358746241)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDup, Me.layMod, Me.layEma, Me.layMail})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = ResourceStringResolver.GetString(358746363)
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(270, 173)
        Me.LayoutControlGroup2.Text = ResourceStringResolver.GetString(358746363)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'layDup
        '
        Me.layDup.Control = Me.btnClone
        Me.layDup.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.layDup.Location = New System.Drawing.Point(0, 0)
        Me.layDup.MinSize = New System.Drawing.Size(120, 42)
        Me.layDup.Name = ResourceStringResolver.GetString(358644934)
        Me.layDup.Size = New System.Drawing.Size(268, 45)
        Me.layDup.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDup.Text = ResourceStringResolver.GetString(358644934)
        Me.layDup.TextSize = New System.Drawing.Size(0, 0)
        Me.layDup.TextToControlDistance = 0
        Me.layDup.TextVisible = False
        '
        'layMod
        '
        Me.layMod.Control = Me.btnModify
        Me.layMod.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.layMod.Location = New System.Drawing.Point(0, 45)
        Me.layMod.MinSize = New System.Drawing.Size(209, 42)
        Me.layMod.Name = ResourceStringResolver.GetString(358644883)
        Me.layMod.Size = New System.Drawing.Size(268, 42)
        Me.layMod.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMod.Text = ResourceStringResolver.GetString(358644883)
        Me.layMod.TextSize = New System.Drawing.Size(0, 0)
        Me.layMod.TextToControlDistance = 0
        Me.layMod.TextVisible = False
        '
        'layEma
        '
        Me.layEma.Control = Me.btnEma
        Me.layEma.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.layEma.Location = New System.Drawing.Point(0, 87)
        Me.layEma.MinSize = New System.Drawing.Size(163, 42)
        Me.layEma.Name = ResourceStringResolver.GetString(358644872)
        Me.layEma.Size = New System.Drawing.Size(268, 42)
        Me.layEma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layEma.Text = ResourceStringResolver.GetString(358644872)
        Me.layEma.TextSize = New System.Drawing.Size(0, 0)
        Me.layEma.TextToControlDistance = 0
        Me.layEma.TextVisible = False
        '
        'layMail
        '
        Me.layMail.Control = Me.btnMail
        Me.layMail.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.layMail.Location = New System.Drawing.Point(0, 129)
        Me.layMail.Name = ResourceStringResolver.GetString(358644961)
        Me.layMail.Size = New System.Drawing.Size(268, 42)
        Me.layMail.Text = ResourceStringResolver.GetString(358644961)
        Me.layMail.TextSize = New System.Drawing.Size(0, 0)
        Me.layMail.TextToControlDistance = 0
        Me.layMail.TextVisible = False
        '
        'barManager
        '
        Me.barManager.DockControls.Add(Me.barDockControl3)
        Me.barManager.DockControls.Add(Me.barDockControl4)
        Me.barManager.DockControls.Add(Me.barDockControl1)
        Me.barManager.DockControls.Add(Me.barDockControl2)
        Me.barManager.Form = Me
        Me.barManager.MaxItemId = 0
        '
        'barDockControl3
        '
        Me.barDockControl3.CausesValidation = False
        Me.barDockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl3.Size = New System.Drawing.Size(952, 0)
        '
        'barDockControl4
        '
        Me.barDockControl4.CausesValidation = False
        Me.barDockControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControl4.Location = New System.Drawing.Point(0, 473)
        Me.barDockControl4.Size = New System.Drawing.Size(952, 0)
        '
        'barDockControl1
        '
        Me.barDockControl1.CausesValidation = False
        Me.barDockControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl1.Size = New System.Drawing.Size(0, 473)
        '
        'barDockControl2
        '
        Me.barDockControl2.CausesValidation = False
        Me.barDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControl2.Location = New System.Drawing.Point(952, 0)
        Me.barDockControl2.Size = New System.Drawing.Size(0, 473)
        '
        'btn_disable
        '
        Me.btn_disable.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn_disable.Image = ImageResources.aaaz
        Me.btn_disable.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btn_disable.Location = New System.Drawing.Point(466, 12)
        Me.btn_disable.Name = ResourceStringResolver.GetString(359001631)
        Me.btn_disable.Size = New System.Drawing.Size(79, 55)
        Me.btn_disable.StyleController = Me.layoutControlMain
        SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(359001615)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(359001713)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btn_disable.SuperTip = SuperToolTip1
        Me.btn_disable.TabIndex = 4
        Me.btn_disable.Text = ResourceStringResolver.GetString(359001615)
        '
        'btn_periodo
        '
        Me.btn_periodo.Image = ImageResources.zxj
        Me.btn_periodo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btn_periodo.Location = New System.Drawing.Point(364, 12)
        Me.btn_periodo.Name = ResourceStringResolver.GetString(358840122)
        Me.btn_periodo.Size = New System.Drawing.Size(35, 26)
        Me.btn_periodo.StyleController = Me.layoutControlMain
        Me.btn_periodo.TabIndex = 2
        Me.btn_periodo.Text = ResourceStringResolver.GetString(358746166)
        '
        'btn_showdetail
        '
        Me.btn_showdetail.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btn_showdetail.Image = ImageResources.aadv
        Me.btn_showdetail.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btn_showdetail.Location = New System.Drawing.Point(806, 12)
        Me.btn_showdetail.Name = ResourceStringResolver.GetString(358988371)
        Me.btn_showdetail.Size = New System.Drawing.Size(72, 55)
        Me.btn_showdetail.StyleController = Me.layoutControlMain
        Me.btn_showdetail.TabIndex = 8
        Me.btn_showdetail.Text = ResourceStringResolver.GetString(358758363)
        '
        'btn_aggrega
        '
        Me.btn_aggrega.Image = ImageResources.aahm
        Me.btn_aggrega.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btn_aggrega.Location = New System.Drawing.Point(549, 12)
        Me.btn_aggrega.Name = ResourceStringResolver.GetString(358731092)
        Me.btn_aggrega.Size = New System.Drawing.Size(89, 55)
        Me.btn_aggrega.StyleController = Me.layoutControlMain
        Me.btn_aggrega.TabIndex = 5
        Me.btn_aggrega.Text = ResourceStringResolver.GetString(358671877)
        '
        'btn_status
        '
        Me.btn_status.Image = ImageResources.aabl
        Me.btn_status.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btn_status.Location = New System.Drawing.Point(642, 12)
        Me.btn_status.Name = ResourceStringResolver.GetString(358757683)
        Me.btn_status.Size = New System.Drawing.Size(83, 55)
        Me.btn_status.StyleController = Me.layoutControlMain
        Me.btn_status.TabIndex = 6
        Me.btn_status.Text = ResourceStringResolver.GetString(358757667)
        '
        'btnCancellaRiemetti
        '
        Me.btnCancellaRiemetti.Image = ImageResources.zzd
        Me.btnCancellaRiemetti.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancellaRiemetti.Location = New System.Drawing.Point(882, 12)
        Me.btnCancellaRiemetti.Name = ResourceStringResolver.GetString(358757652)
        Me.btnCancellaRiemetti.Size = New System.Drawing.Size(58, 55)
        Me.btnCancellaRiemetti.StyleController = Me.layoutControlMain
        Me.btnCancellaRiemetti.TabIndex = 9
        Me.btnCancellaRiemetti.Text = ResourceStringResolver.GetString(358757637)
        Me.btnCancellaRiemetti.ToolTip = ResourceStringResolver.GetString(358757637)
        '
        'btn_reload
        '
        Me.btn_reload.Image = ImageResources.zyk
        Me.btn_reload.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btn_reload.Location = New System.Drawing.Point(403, 12)
        Me.btn_reload.Name = ResourceStringResolver.GetString(358757751)
        Me.btn_reload.Size = New System.Drawing.Size(57, 55)
        Me.btn_reload.StyleController = Me.layoutControlMain
        Me.btn_reload.TabIndex = 3
        Me.btn_reload.Text = ResourceStringResolver.GetString(358747047)
        Me.btn_reload.ToolTip = ResourceStringResolver.GetString(358757732)
        '
        'DateEditFine
        '
        Me.DateEditFine.EditValue = Nothing
        Me.DateEditFine.Location = New System.Drawing.Point(236, 12)
        Me.DateEditFine.Name = ResourceStringResolver.GetString(358757718)
        Me.DateEditFine.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.DateEditFine.Properties.Appearance.Options.UseFont = True
        Me.DateEditFine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditFine.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditFine.Size = New System.Drawing.Size(124, 26)
        Me.DateEditFine.StyleController = Me.layoutControlMain
        Me.DateEditFine.TabIndex = 1
        '
        'DateEditInizio
        '
        Me.DateEditInizio.EditValue = Nothing
        Me.DateEditInizio.Location = New System.Drawing.Point(54, 12)
        Me.DateEditInizio.Name = ResourceStringResolver.GetString(358757721)
        Me.DateEditInizio.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.DateEditInizio.Properties.Appearance.Options.UseFont = True
        Me.DateEditInizio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditInizio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditInizio.Size = New System.Drawing.Size(136, 26)
        Me.DateEditInizio.StyleController = Me.layoutControlMain
        Me.DateEditInizio.TabIndex = 0
        '
        'lc_pag
        '
        Me.lc_pag.Location = New System.Drawing.Point(54, 42)
        Me.lc_pag.Name = ResourceStringResolver.GetString(358757962)
        Me.lc_pag.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.lc_pag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.lc_pag.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618925), ResourceStringResolver.GetString(358766362), 54, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358744301), ResourceStringResolver.GetString(358833352), 85, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lc_pag.Properties.DataSource = Me.xpcClienti
        Me.lc_pag.Properties.DisplayMember = ResourceStringResolver.GetString(358744301)
        Me.lc_pag.Properties.NullText = ResourceStringResolver.GetString(358757819)
        Me.lc_pag.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.lc_pag.Size = New System.Drawing.Size(345, 20)
        Me.lc_pag.StyleController = Me.layoutControlMain
        Me.lc_pag.TabIndex = 10
        '
        'layDatiDoc
        '
        Me.layDatiDoc.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.layDatiDoc.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layDatiDoc.GroupBordersVisible = False
        Me.layDatiDoc.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layBtnCancRiemetti, Me.Layoutcontrolitem6, Me.layBtnStato, Me.layPagamento, Me.layBtnAggrega, Me.layBtnReload, Me.leSeparator, Me.layBtnShowDetail, Me.ss_doc, Me.layBtnDel, Me.layBtnPrint})
        Me.layDatiDoc.Location = New System.Drawing.Point(0, 0)
        Me.layDatiDoc.Name = ResourceStringResolver.GetString(358631559)
        Me.layDatiDoc.Size = New System.Drawing.Size(952, 473)
        Me.layDatiDoc.Text = ResourceStringResolver.GetString(358631559)
        Me.layDatiDoc.TextVisible = False
        '
        'layBtnCancRiemetti
        '
        Me.layBtnCancRiemetti.Control = Me.btnCancellaRiemetti
        Me.layBtnCancRiemetti.CustomizationFormText = ResourceStringResolver.GetString(358757705)
        Me.layBtnCancRiemetti.Location = New System.Drawing.Point(870, 0)
        Me.layBtnCancRiemetti.MinSize = New System.Drawing.Size(46, 42)
        Me.layBtnCancRiemetti.Name = ResourceStringResolver.GetString(358757705)
        Me.layBtnCancRiemetti.Size = New System.Drawing.Size(62, 59)
        Me.layBtnCancRiemetti.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layBtnCancRiemetti.Text = ResourceStringResolver.GetString(358757705)
        Me.layBtnCancRiemetti.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnCancRiemetti.TextToControlDistance = 0
        Me.layBtnCancRiemetti.TextVisible = False
        '
        'Layoutcontrolitem6
        '
        Me.Layoutcontrolitem6.Control = Me.gr_doc
        Me.Layoutcontrolitem6.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.Layoutcontrolitem6.Location = New System.Drawing.Point(0, 59)
        Me.Layoutcontrolitem6.Name = ResourceStringResolver.GetString(358725860)
        Me.Layoutcontrolitem6.Size = New System.Drawing.Size(932, 394)
        Me.Layoutcontrolitem6.Text = ResourceStringResolver.GetString(358725860)
        Me.Layoutcontrolitem6.TextSize = New System.Drawing.Size(0, 0)
        Me.Layoutcontrolitem6.TextToControlDistance = 0
        Me.Layoutcontrolitem6.TextVisible = False
        '
        'layBtnStato
        '
        Me.layBtnStato.Control = Me.btn_status
        Me.layBtnStato.CustomizationFormText = ResourceStringResolver.GetString(358757542)
        Me.layBtnStato.Location = New System.Drawing.Point(630, 0)
        Me.layBtnStato.Name = ResourceStringResolver.GetString(358757542)
        Me.layBtnStato.Size = New System.Drawing.Size(87, 59)
        Me.layBtnStato.Text = ResourceStringResolver.GetString(358757542)
        Me.layBtnStato.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnStato.TextToControlDistance = 0
        Me.layBtnStato.TextVisible = False
        '
        'layPagamento
        '
        Me.layPagamento.Control = Me.lc_pag
        Me.layPagamento.CustomizationFormText = ResourceStringResolver.GetString(358710736)
        Me.layPagamento.Location = New System.Drawing.Point(0, 30)
        Me.layPagamento.Name = ResourceStringResolver.GetString(358757526)
        Me.layPagamento.Size = New System.Drawing.Size(391, 29)
        Me.layPagamento.Text = ResourceStringResolver.GetString(358710736)
        Me.layPagamento.TextSize = New System.Drawing.Size(39, 13)
        '
        'layBtnAggrega
        '
        Me.layBtnAggrega.Control = Me.btn_aggrega
        Me.layBtnAggrega.CustomizationFormText = ResourceStringResolver.GetString(358740933)
        Me.layBtnAggrega.Location = New System.Drawing.Point(537, 0)
        Me.layBtnAggrega.Name = ResourceStringResolver.GetString(358740933)
        Me.layBtnAggrega.Size = New System.Drawing.Size(93, 59)
        Me.layBtnAggrega.Text = ResourceStringResolver.GetString(358740933)
        Me.layBtnAggrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnAggrega.TextToControlDistance = 0
        Me.layBtnAggrega.TextVisible = False
        '
        'layBtnReload
        '
        Me.layBtnReload.Control = Me.btn_reload
        Me.layBtnReload.CustomizationFormText = ResourceStringResolver.GetString(358757471)
        Me.layBtnReload.Location = New System.Drawing.Point(391, 0)
        Me.layBtnReload.Name = ResourceStringResolver.GetString(358757471)
        Me.layBtnReload.Size = New System.Drawing.Size(61, 59)
        Me.layBtnReload.Text = ResourceStringResolver.GetString(358757471)
        Me.layBtnReload.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnReload.TextToControlDistance = 0
        Me.layBtnReload.TextVisible = False
        '
        'leSeparator
        '
        Me.leSeparator.AllowHotTrack = False
        Me.leSeparator.CustomizationFormText = ResourceStringResolver.GetString(358929224)
        Me.leSeparator.Location = New System.Drawing.Point(452, 0)
        Me.leSeparator.Name = ResourceStringResolver.GetString(358929224)
        Me.leSeparator.Size = New System.Drawing.Size(2, 59)
        Me.leSeparator.Text = ResourceStringResolver.GetString(358929224)
        '
        'layBtnShowDetail
        '
        Me.layBtnShowDetail.Control = Me.btn_showdetail
        Me.layBtnShowDetail.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.layBtnShowDetail.Location = New System.Drawing.Point(794, 0)
        Me.layBtnShowDetail.Name = ResourceStringResolver.GetString(359001508)
        Me.layBtnShowDetail.Size = New System.Drawing.Size(76, 59)
        Me.layBtnShowDetail.Text = ResourceStringResolver.GetString(359001508)
        Me.layBtnShowDetail.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnShowDetail.TextToControlDistance = 0
        Me.layBtnShowDetail.TextVisible = False
        '
        'ss_doc
        '
        Me.ss_doc.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.ss_doc.GroupBordersVisible = False
        Me.ss_doc.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDatiInizio, Me.layDatiFine, Me.layPeriodo})
        Me.ss_doc.Location = New System.Drawing.Point(0, 0)
        Me.ss_doc.Name = ResourceStringResolver.GetString(358746363)
        Me.ss_doc.Size = New System.Drawing.Size(391, 30)
        Me.ss_doc.Text = ResourceStringResolver.GetString(358746363)
        '
        'layDatiInizio
        '
        Me.layDatiInizio.Control = Me.DateEditInizio
        Me.layDatiInizio.CustomizationFormText = ResourceStringResolver.GetString(358757452)
        Me.layDatiInizio.Location = New System.Drawing.Point(0, 0)
        Me.layDatiInizio.Name = ResourceStringResolver.GetString(358757310)
        Me.layDatiInizio.Size = New System.Drawing.Size(182, 30)
        Me.layDatiInizio.Text = ResourceStringResolver.GetString(358757452)
        Me.layDatiInizio.TextSize = New System.Drawing.Size(39, 13)
        '
        'layDatiFine
        '
        Me.layDatiFine.Control = Me.DateEditFine
        Me.layDatiFine.CustomizationFormText = ResourceStringResolver.GetString(358757294)
        Me.layDatiFine.Location = New System.Drawing.Point(182, 0)
        Me.layDatiFine.Name = ResourceStringResolver.GetString(358757267)
        Me.layDatiFine.Size = New System.Drawing.Size(170, 30)
        Me.layDatiFine.Text = ResourceStringResolver.GetString(358757294)
        Me.layDatiFine.TextSize = New System.Drawing.Size(39, 13)
        '
        'layPeriodo
        '
        Me.layPeriodo.Control = Me.btn_periodo
        Me.layPeriodo.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.layPeriodo.Location = New System.Drawing.Point(352, 0)
        Me.layPeriodo.MinSize = New System.Drawing.Size(30, 26)
        Me.layPeriodo.Name = ResourceStringResolver.GetString(358645100)
        Me.layPeriodo.Size = New System.Drawing.Size(39, 30)
        Me.layPeriodo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPeriodo.Text = ResourceStringResolver.GetString(358645100)
        Me.layPeriodo.TextSize = New System.Drawing.Size(0, 0)
        Me.layPeriodo.TextToControlDistance = 0
        Me.layPeriodo.TextVisible = False
        '
        'layBtnDel
        '
        Me.layBtnDel.Control = Me.btn_disable
        Me.layBtnDel.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.layBtnDel.Location = New System.Drawing.Point(454, 0)
        Me.layBtnDel.Name = ResourceStringResolver.GetString(358645061)
        Me.layBtnDel.Size = New System.Drawing.Size(83, 59)
        Me.layBtnDel.Text = ResourceStringResolver.GetString(358645061)
        Me.layBtnDel.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnDel.TextToControlDistance = 0
        Me.layBtnDel.TextVisible = False
        '
        'layBtnPrint
        '
        Me.layBtnPrint.Control = Me.btn_print
        Me.layBtnPrint.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.layBtnPrint.Location = New System.Drawing.Point(717, 0)
        Me.layBtnPrint.Name = ResourceStringResolver.GetString(358644922)
        Me.layBtnPrint.Size = New System.Drawing.Size(77, 59)
        Me.layBtnPrint.Text = ResourceStringResolver.GetString(358644922)
        Me.layBtnPrint.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnPrint.TextToControlDistance = 0
        Me.layBtnPrint.TextVisible = False
        '
        'xpcDocRows
        '
        Me.xpcDocRows.ObjectType = GetType(CALTEVEX.COM.dati.savedDocRig)
        Me.xpcDocRows.Session = Me.session_starting_doc_start
        '
        'ActionBarControl
        '
        Me.ActionBarControl.AutoSize = True
        Me.ActionBarControl.Controls.Add(Me.actionMainControl)
        Me.ActionBarControl.Location = New System.Drawing.Point(0, 0)
        Me.ActionBarControl.Name = ResourceStringResolver.GetString(358740824)
        Me.ActionBarControl.OwnerControl = Me.btn_periodo
        Me.ActionBarControl.Size = New System.Drawing.Size(376, 320)
        Me.ActionBarControl.TabIndex = 11
        '
        'actionMainControl
        '
        Me.actionMainControl.Controls.Add(Me.dateRangePanel)
        Me.actionMainControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.actionMainControl.FlyoutPanel = Me.ActionBarControl
        Me.actionMainControl.Location = New System.Drawing.Point(0, 0)
        Me.actionMainControl.Name = ResourceStringResolver.GetString(358740663)
        Me.actionMainControl.Size = New System.Drawing.Size(376, 320)
        Me.actionMainControl.TabIndex = 0
        '
        'dateRangePanel
        '
        Me.dateRangePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dateRangePanel.Location = New System.Drawing.Point(2, 2)
        Me.dateRangePanel.Name = ResourceStringResolver.GetString(358757250)
        Me.dateRangePanel.Size = New System.Drawing.Size(372, 316)
        Me.dateRangePanel.TabIndex = 0
        '
        'DocumentsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupControl)
        Me.Controls.Add(Me.layoutControlMain)
        Me.Controls.Add(Me.ActionBarControl)
        Me.Controls.Add(Me.barDockControl1)
        Me.Controls.Add(Me.barDockControl2)
        Me.Controls.Add(Me.barDockControl4)
        Me.Controls.Add(Me.barDockControl3)
        Me.Name = ResourceStringResolver.GetString(358627929)
        Me.Size = New System.Drawing.Size(952, 473)
        CType(Me.grid_doc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_doc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcDocumenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.session_starting_doc_start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_row, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcPagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcClienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlMain.ResumeLayout(False)
        CType(Me.popupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupControl.ResumeLayout(False)
        CType(Me.layoutcontrolpopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutcontrolpopup.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFine.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditInizio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditInizio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lc_pag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatiDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnCancRiemetti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layoutcontrolitem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnStato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnAggrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnReload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnShowDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ss_doc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatiInizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatiFine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnDel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcDocRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionBarControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionBarControl.ResumeLayout(False)
        CType(Me.actionMainControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.actionMainControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xpcClienti As DevExpress.Xpo.XPCollection
    Friend WithEvents session_starting_doc_start As DevExpress.Xpo.Session
    Friend WithEvents xpcDocumenti As DevExpress.Xpo.XPCollection
    Friend WithEvents layoutControlMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btn_aggrega As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_status As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gr_doc As DevExpress.XtraGrid.GridControl
    Friend WithEvents grid_doc As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clm_t_gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_inout As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_cpart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_fatturato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_tipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_ivaesenzione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grid_row As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clm_r_gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClmNumeroDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_nrif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_dtrif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClmCodPer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_idpagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clm_t_nome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancellaRiemetti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_reload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateEditFine As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditInizio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents layDatiDoc As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layDatiInizio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layBtnReload As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layBtnCancRiemetti As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leSeparator As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents Layoutcontrolitem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layBtnStato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layDatiFine As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layPagamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layBtnAggrega As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lc_pag As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents clm_r_totale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpcPagamenti As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcDocRows As DevExpress.Xpo.XPCollection
    Friend WithEvents btn_showdetail As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents layBtnShowDetail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btn_periodo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ss_doc As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layPeriodo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionBarControl As DevExpress.Utils.FlyoutPanel
    Friend WithEvents actionMainControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents dateRangePanel As DateRangePanel
    Friend WithEvents btn_disable As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layBtnDel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btn_print As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents layBtnPrint As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents popupControl As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents layoutcontrolpopup As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnClone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layDup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnModify As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layMod As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layEma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layMail As DevExpress.XtraLayout.LayoutControlItem
End Class
