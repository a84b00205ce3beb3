<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CustomerMovementsForm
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

    'NOTA: la procedura che segue è richiesta dalla Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerMovementsForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.InstallmentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InstallmentsColumn0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstallmentsColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstallmentsColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstallmentsColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstallmentsColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstallmentsColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstallmentsColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsGrid = New DevExpress.XtraGrid.GridControl()
        Me.DocumentCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.PaymentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PaymentsColumn0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentsColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentsColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentsColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DocumentsColumn0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ApplicationsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ApplicationsColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ApplicationsColumn0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ApplicationsColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsGrid = New DevExpress.XtraGrid.GridControl()
        Me.MovementCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MovementsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MovementsColumn0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MovementsColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.AllocatePaymentButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToggleInsolutoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddPaymentButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ClearDocumentsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RightEdgePanel = New DevExpress.XtraEditors.PanelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DocumentsGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MovementsGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridSplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.ToolbarItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddPaymentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToggleInsolutoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemOne = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DeleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemTwo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AllocatePaymentItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.InstallmentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MovementsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MovementCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MovementsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ToolbarPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolbarPanel.SuspendLayout()
        CType(Me.RightEdgePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MovementsGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddPaymentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleInsolutoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllocatePaymentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InstallmentsView
        '
        Me.InstallmentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.InstallmentsColumn0, Me.InstallmentsColumn1, Me.InstallmentsColumn2, Me.InstallmentsColumn3, Me.InstallmentsColumn4, Me.InstallmentsColumn5, Me.InstallmentsColumn6})
        Me.InstallmentsView.GridControl = Me.DocumentsGrid
        Me.InstallmentsView.Name = ResourceStringResolver.GetString(358928846)
        Me.InstallmentsView.OptionsBehavior.ReadOnly = True
        Me.InstallmentsView.OptionsView.ShowGroupPanel = False
        '
        'InstallmentsColumn0
        '
        Me.InstallmentsColumn0.FieldName = ResourceStringResolver.GetString(358928696)
        Me.InstallmentsColumn0.Name = ResourceStringResolver.GetString(358735814)
        Me.InstallmentsColumn0.Visible = True
        Me.InstallmentsColumn0.VisibleIndex = 0
        Me.InstallmentsColumn0.Width = 125
        '
        'InstallmentsColumn1
        '
        Me.InstallmentsColumn1.Caption = ResourceStringResolver.GetString(358928661)
        Me.InstallmentsColumn1.FieldName = ResourceStringResolver.GetString(358841712)
        Me.InstallmentsColumn1.Name = ResourceStringResolver.GetString(358928646)
        Me.InstallmentsColumn1.Visible = True
        Me.InstallmentsColumn1.VisibleIndex = 1
        Me.InstallmentsColumn1.Width = 52
        '
        'InstallmentsColumn2
        '
        Me.InstallmentsColumn2.Caption = ResourceStringResolver.GetString(358838414)
        Me.InstallmentsColumn2.FieldName = ResourceStringResolver.GetString(358900003)
        Me.InstallmentsColumn2.Name = ResourceStringResolver.GetString(358799811)
        Me.InstallmentsColumn2.Visible = True
        Me.InstallmentsColumn2.VisibleIndex = 2
        Me.InstallmentsColumn2.Width = 103
        '
        'InstallmentsColumn3
        '
        Me.InstallmentsColumn3.Caption = ResourceStringResolver.GetString(358833569)
        Me.InstallmentsColumn3.DisplayFormat.FormatString = "c"
        Me.InstallmentsColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InstallmentsColumn3.FieldName = "importoDovuto"
        Me.InstallmentsColumn3.Name = ResourceStringResolver.GetString(358766380)
        Me.InstallmentsColumn3.Visible = True
        Me.InstallmentsColumn3.VisibleIndex = 3
        Me.InstallmentsColumn3.Width = 147
        '
        'InstallmentsColumn4
        '
        Me.InstallmentsColumn4.Caption = ResourceStringResolver.GetString(358825555)
        Me.InstallmentsColumn4.DisplayFormat.FormatString = "c"
        Me.InstallmentsColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InstallmentsColumn4.FieldName = "importoRicevuto"
        Me.InstallmentsColumn4.Name = ResourceStringResolver.GetString(358793629)
        Me.InstallmentsColumn4.Visible = True
        Me.InstallmentsColumn4.VisibleIndex = 4
        Me.InstallmentsColumn4.Width = 98
        '
        'InstallmentsColumn5
        '
        Me.InstallmentsColumn5.Caption = ResourceStringResolver.GetString(358928722)
        Me.InstallmentsColumn5.FieldName = ResourceStringResolver.GetString(358928709)
        Me.InstallmentsColumn5.Name = ResourceStringResolver.GetString(358928564)
        Me.InstallmentsColumn5.Visible = True
        Me.InstallmentsColumn5.VisibleIndex = 5
        Me.InstallmentsColumn5.Width = 74
        '
        'InstallmentsColumn6
        '
        Me.InstallmentsColumn6.Caption = ResourceStringResolver.GetString(358928535)
        Me.InstallmentsColumn6.FieldName = ResourceStringResolver.GetString(358928519)
        Me.InstallmentsColumn6.Name = ResourceStringResolver.GetString(358928624)
        Me.InstallmentsColumn6.Visible = True
        Me.InstallmentsColumn6.VisibleIndex = 6
        '
        'DocumentsGrid
        '
        Me.DocumentsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DocumentsGrid.DataSource = Me.DocumentCollection
        GridLevelNode1.LevelTemplate = Me.InstallmentsView
        GridLevelNode1.RelationName = ResourceStringResolver.GetString(358835977)
        GridLevelNode2.LevelTemplate = Me.PaymentsView
        GridLevelNode2.RelationName = ResourceStringResolver.GetString(358629168)
        Me.DocumentsGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.DocumentsGrid.Location = New System.Drawing.Point(12, 95)
        Me.DocumentsGrid.MainView = Me.DocumentsView
        Me.DocumentsGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.DocumentsGrid.Size = New System.Drawing.Size(617, 413)
        Me.DocumentsGrid.TabIndex = 4
        Me.DocumentsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PaymentsView, Me.DocumentsView, Me.SummaryView, Me.InstallmentsView})
        '
        'DocumentCollection
        '
        Me.DocumentCollection.LoadingEnabled = False
        Me.DocumentCollection.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.DocumentCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'PaymentsView
        '
        Me.PaymentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.PaymentsColumn0, Me.PaymentsColumn1, Me.PaymentsColumn2, Me.PaymentsColumn3})
        Me.PaymentsView.GridControl = Me.DocumentsGrid
        Me.PaymentsView.Name = ResourceStringResolver.GetString(358838633)
        Me.PaymentsView.OptionsBehavior.ReadOnly = True
        Me.PaymentsView.OptionsView.ShowGroupPanel = False
        '
        'PaymentsColumn0
        '
        Me.PaymentsColumn0.Caption = ResourceStringResolver.GetString(358818428)
        Me.PaymentsColumn0.FieldName = "tipoDoc"
        Me.PaymentsColumn0.Name = ResourceStringResolver.GetString(358760850)
        Me.PaymentsColumn0.Visible = True
        Me.PaymentsColumn0.VisibleIndex = 0
        '
        'PaymentsColumn1
        '
        Me.PaymentsColumn1.Caption = ResourceStringResolver.GetString(358758178)
        Me.PaymentsColumn1.FieldName = ResourceStringResolver.GetString(358744549)
        Me.PaymentsColumn1.Name = ResourceStringResolver.GetString(358799648)
        Me.PaymentsColumn1.Visible = True
        Me.PaymentsColumn1.VisibleIndex = 1
        '
        'PaymentsColumn2
        '
        Me.PaymentsColumn2.Caption = ResourceStringResolver.GetString(358825485)
        Me.PaymentsColumn2.FieldName = ResourceStringResolver.GetString(358746857)
        Me.PaymentsColumn2.Name = ResourceStringResolver.GetString(358928608)
        Me.PaymentsColumn2.Visible = True
        Me.PaymentsColumn2.VisibleIndex = 2
        '
        'PaymentsColumn3
        '
        Me.PaymentsColumn3.Caption = ResourceStringResolver.GetString(358825555)
        Me.PaymentsColumn3.DisplayFormat.FormatString = "c"
        Me.PaymentsColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PaymentsColumn3.FieldName = "importoRicevuto"
        Me.PaymentsColumn3.Name = ResourceStringResolver.GetString(358928607)
        Me.PaymentsColumn3.Visible = True
        Me.PaymentsColumn3.VisibleIndex = 3
        '
        'DocumentsView
        '
        Me.DocumentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DocumentsColumn0, Me.DocumentsColumn1, Me.DocumentsColumn2, Me.DocumentsColumn3, Me.DocumentsColumn4, Me.DocumentsColumn5, Me.DocumentsColumn6, Me.DocumentsColumn7})
        Me.DocumentsView.GridControl = Me.DocumentsGrid
        Me.DocumentsView.Name = ResourceStringResolver.GetString(358928586)
        Me.DocumentsView.OptionsBehavior.ReadOnly = True
        Me.DocumentsView.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.DocumentsView.OptionsView.ShowGroupPanel = False
        '
        'DocumentsColumn0
        '
        Me.DocumentsColumn0.Caption = ResourceStringResolver.GetString(358928441)
        Me.DocumentsColumn0.FieldName = ResourceStringResolver.GetString(358744549)
        Me.DocumentsColumn0.Name = ResourceStringResolver.GetString(358744535)
        Me.DocumentsColumn0.OptionsColumn.AllowEdit = False
        Me.DocumentsColumn0.OptionsColumn.ReadOnly = True
        Me.DocumentsColumn0.Visible = True
        Me.DocumentsColumn0.VisibleIndex = 0
        Me.DocumentsColumn0.Width = 102
        '
        'DocumentsColumn1
        '
        Me.DocumentsColumn1.Caption = ResourceStringResolver.GetString(358686388)
        Me.DocumentsColumn1.FieldName = "tipoDoc"
        Me.DocumentsColumn1.Name = ResourceStringResolver.GetString(358744213)
        Me.DocumentsColumn1.OptionsColumn.ReadOnly = True
        Me.DocumentsColumn1.Visible = True
        Me.DocumentsColumn1.VisibleIndex = 1
        Me.DocumentsColumn1.Width = 46
        '
        'DocumentsColumn2
        '
        Me.DocumentsColumn2.Caption = ResourceStringResolver.GetString(358928424)
        Me.DocumentsColumn2.DisplayFormat.FormatString = "c"
        Me.DocumentsColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DocumentsColumn2.FieldName = ResourceStringResolver.GetString(358744510)
        Me.DocumentsColumn2.Name = ResourceStringResolver.GetString(358744329)
        Me.DocumentsColumn2.OptionsColumn.ReadOnly = True
        Me.DocumentsColumn2.Visible = True
        Me.DocumentsColumn2.VisibleIndex = 3
        Me.DocumentsColumn2.Width = 73
        '
        'DocumentsColumn3
        '
        Me.DocumentsColumn3.FieldName = ResourceStringResolver.GetString(358928409)
        Me.DocumentsColumn3.Name = ResourceStringResolver.GetString(358928394)
        Me.DocumentsColumn3.Width = 41
        '
        'DocumentsColumn4
        '
        Me.DocumentsColumn4.Caption = ResourceStringResolver.GetString(358928506)
        Me.DocumentsColumn4.FieldName = ResourceStringResolver.GetString(358928494)
        Me.DocumentsColumn4.Name = ResourceStringResolver.GetString(358928464)
        Me.DocumentsColumn4.OptionsColumn.ReadOnly = True
        Me.DocumentsColumn4.Visible = True
        Me.DocumentsColumn4.VisibleIndex = 2
        Me.DocumentsColumn4.Width = 52
        '
        'DocumentsColumn5
        '
        Me.DocumentsColumn5.FieldName = ResourceStringResolver.GetString(358919221)
        Me.DocumentsColumn5.Name = ResourceStringResolver.GetString(358928449)
        Me.DocumentsColumn5.Visible = True
        Me.DocumentsColumn5.VisibleIndex = 6
        Me.DocumentsColumn5.Width = 163
        '
        'DocumentsColumn6
        '
        Me.DocumentsColumn6.FieldName = ResourceStringResolver.GetString(358932410)
        Me.DocumentsColumn6.Name = ResourceStringResolver.GetString(358932394)
        Me.DocumentsColumn6.OptionsColumn.ReadOnly = True
        Me.DocumentsColumn6.Visible = True
        Me.DocumentsColumn6.VisibleIndex = 4
        Me.DocumentsColumn6.Width = 89
        '
        'DocumentsColumn7
        '
        Me.DocumentsColumn7.DisplayFormat.FormatString = "c"
        Me.DocumentsColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DocumentsColumn7.FieldName = "importoRicevuto"
        Me.DocumentsColumn7.Name = ResourceStringResolver.GetString(358932377)
        Me.DocumentsColumn7.Visible = True
        Me.DocumentsColumn7.VisibleIndex = 5
        Me.DocumentsColumn7.Width = 74
        '
        'SummaryView
        '
        Me.SummaryView.GridControl = Me.DocumentsGrid
        Me.SummaryView.Name = ResourceStringResolver.GetString(358818042)
        '
        'ApplicationsView
        '
        Me.ApplicationsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ApplicationsColumn1, Me.ApplicationsColumn0, Me.ApplicationsColumn2})
        Me.ApplicationsView.GridControl = Me.MovementsGrid
        Me.ApplicationsView.Name = ResourceStringResolver.GetString(358932479)
        Me.ApplicationsView.OptionsBehavior.Editable = False
        Me.ApplicationsView.OptionsBehavior.ReadOnly = True
        Me.ApplicationsView.OptionsView.ShowGroupPanel = False
        '
        'ApplicationsColumn1
        '
        Me.ApplicationsColumn1.Caption = ResourceStringResolver.GetString(358825485)
        Me.ApplicationsColumn1.FieldName = ResourceStringResolver.GetString(358928696)
        Me.ApplicationsColumn1.Name = ResourceStringResolver.GetString(358818854)
        Me.ApplicationsColumn1.Visible = True
        Me.ApplicationsColumn1.VisibleIndex = 1
        '
        'ApplicationsColumn0
        '
        Me.ApplicationsColumn0.Caption = ResourceStringResolver.GetString(358825574)
        Me.ApplicationsColumn0.FieldName = ResourceStringResolver.GetString(358900003)
        Me.ApplicationsColumn0.Name = ResourceStringResolver.GetString(358932458)
        Me.ApplicationsColumn0.Visible = True
        Me.ApplicationsColumn0.VisibleIndex = 0
        '
        'ApplicationsColumn2
        '
        Me.ApplicationsColumn2.Caption = ResourceStringResolver.GetString(358746687)
        Me.ApplicationsColumn2.DisplayFormat.FormatString = "c"
        Me.ApplicationsColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ApplicationsColumn2.FieldName = "importoRicevuto"
        Me.ApplicationsColumn2.Name = ResourceStringResolver.GetString(358818249)
        Me.ApplicationsColumn2.Visible = True
        Me.ApplicationsColumn2.VisibleIndex = 2
        '
        'MovementsGrid
        '
        Me.MovementsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.MovementsGrid.DataSource = Me.MovementCollection
        GridLevelNode3.LevelTemplate = Me.ApplicationsView
        GridLevelNode3.RelationName = ResourceStringResolver.GetString(358932441)
        Me.MovementsGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.MovementsGrid.Location = New System.Drawing.Point(638, 95)
        Me.MovementsGrid.MainView = Me.MovementsView
        Me.MovementsGrid.Name = ResourceStringResolver.GetString(358807290)
        Me.MovementsGrid.ShowOnlyPredefinedDetails = True
        Me.MovementsGrid.Size = New System.Drawing.Size(615, 413)
        Me.MovementsGrid.TabIndex = 5
        Me.MovementsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MovementsView, Me.ApplicationsView})
        '
        'MovementCollection
        '
        Me.MovementCollection.LoadingEnabled = False
        Me.MovementCollection.ObjectType = GetType(CALTEVEX.COM.dati.movimento)
        Me.MovementCollection.Session = Me.Session
        '
        'MovementsView
        '
        Me.MovementsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MovementsColumn0, Me.MovementsColumn1, Me.MovementsColumn2, Me.MovementsColumn3, Me.MovementsColumn4, Me.MovementsColumn5, Me.MovementsColumn6, Me.MovementsColumn7, Me.MovementsColumn8, Me.MovementsColumn9, Me.MovementsColumn10, Me.MovementsColumn11, Me.MovementsColumn12, Me.MovementsColumn13, Me.MovementsColumn14, Me.MovementsColumn15, Me.MovementsColumn16, Me.MovementsColumn17, Me.MovementsColumn18, Me.MovementsColumn19})
        Me.MovementsView.GridControl = Me.MovementsGrid
        Me.MovementsView.Name = ResourceStringResolver.GetString(358932425)
        Me.MovementsView.OptionsBehavior.ReadOnly = True
        Me.MovementsView.OptionsView.ShowFooter = True
        Me.MovementsView.OptionsView.ShowGroupPanel = False
        '
        'MovementsColumn0
        '
        Me.MovementsColumn0.FieldName = ResourceStringResolver.GetString(358704922)
        Me.MovementsColumn0.Name = ResourceStringResolver.GetString(358725307)
        '
        'MovementsColumn1
        '
        Me.MovementsColumn1.FieldName = ResourceStringResolver.GetString(358711935)
        Me.MovementsColumn1.Name = ResourceStringResolver.GetString(358725266)
        '
        'MovementsColumn2
        '
        Me.MovementsColumn2.Caption = ResourceStringResolver.GetString(358686388)
        Me.MovementsColumn2.FieldName = ResourceStringResolver.GetString(358928696)
        Me.MovementsColumn2.Name = ResourceStringResolver.GetString(358793682)
        Me.MovementsColumn2.Visible = True
        Me.MovementsColumn2.VisibleIndex = 1
        Me.MovementsColumn2.Width = 74
        '
        'MovementsColumn3
        '
        Me.MovementsColumn3.FieldName = ResourceStringResolver.GetString(358837323)
        Me.MovementsColumn3.Name = ResourceStringResolver.GetString(358793664)
        Me.MovementsColumn3.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn3.OptionsColumn.ShowInExpressionEditor = False
        '
        'MovementsColumn4
        '
        Me.MovementsColumn4.FieldName = ResourceStringResolver.GetString(358932260)
        Me.MovementsColumn4.Name = ResourceStringResolver.GetString(358817879)
        Me.MovementsColumn4.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn4.OptionsColumn.ShowInExpressionEditor = False
        '
        'MovementsColumn5
        '
        Me.MovementsColumn5.FieldName = ResourceStringResolver.GetString(358932246)
        Me.MovementsColumn5.Name = ResourceStringResolver.GetString(358853337)
        Me.MovementsColumn5.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn5.OptionsColumn.ShowInExpressionEditor = False
        '
        'MovementsColumn6
        '
        Me.MovementsColumn6.Caption = ResourceStringResolver.GetString(358928661)
        Me.MovementsColumn6.FieldName = ResourceStringResolver.GetString(358841712)
        Me.MovementsColumn6.Name = ResourceStringResolver.GetString(358841301)
        Me.MovementsColumn6.Visible = True
        Me.MovementsColumn6.VisibleIndex = 2
        Me.MovementsColumn6.Width = 47
        '
        'MovementsColumn7
        '
        Me.MovementsColumn7.FieldName = ResourceStringResolver.GetString(358900003)
        Me.MovementsColumn7.Name = ResourceStringResolver.GetString(358932231)
        Me.MovementsColumn7.OptionsColumn.AllowEdit = False
        Me.MovementsColumn7.OptionsColumn.ReadOnly = True
        Me.MovementsColumn7.Visible = True
        Me.MovementsColumn7.VisibleIndex = 0
        Me.MovementsColumn7.Width = 89
        '
        'MovementsColumn8
        '
        Me.MovementsColumn8.DisplayFormat.FormatString = "c"
        Me.MovementsColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MovementsColumn8.FieldName = "importoDovuto"
        Me.MovementsColumn8.Name = ResourceStringResolver.GetString(358932350)
        Me.MovementsColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "importoDovuto", "{0:c}")})
        Me.MovementsColumn8.Visible = True
        Me.MovementsColumn8.VisibleIndex = 3
        Me.MovementsColumn8.Width = 47
        '
        'MovementsColumn9
        '
        Me.MovementsColumn9.DisplayFormat.FormatString = "c"
        Me.MovementsColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MovementsColumn9.FieldName = "importoRicevuto"
        Me.MovementsColumn9.Name = ResourceStringResolver.GetString(358932329)
        Me.MovementsColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "importoRicevuto", "{0:c}")})
        Me.MovementsColumn9.Visible = True
        Me.MovementsColumn9.VisibleIndex = 4
        Me.MovementsColumn9.Width = 47
        '
        'MovementsColumn10
        '
        Me.MovementsColumn10.FieldName = ResourceStringResolver.GetString(358932302)
        Me.MovementsColumn10.Name = ResourceStringResolver.GetString(358853172)
        Me.MovementsColumn10.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn10.OptionsColumn.ShowInExpressionEditor = False
        Me.MovementsColumn10.Width = 47
        '
        'MovementsColumn11
        '
        Me.MovementsColumn11.FieldName = ResourceStringResolver.GetString(358932158)
        Me.MovementsColumn11.Name = ResourceStringResolver.GetString(358819028)
        Me.MovementsColumn11.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn11.OptionsColumn.ShowInExpressionEditor = False
        Me.MovementsColumn11.Width = 47
        '
        'MovementsColumn12
        '
        Me.MovementsColumn12.FieldName = ResourceStringResolver.GetString(358928709)
        Me.MovementsColumn12.Name = ResourceStringResolver.GetString(358932141)
        Me.MovementsColumn12.Visible = True
        Me.MovementsColumn12.VisibleIndex = 6
        Me.MovementsColumn12.Width = 47
        '
        'MovementsColumn13
        '
        Me.MovementsColumn13.FieldName = ResourceStringResolver.GetString(358932123)
        Me.MovementsColumn13.Name = ResourceStringResolver.GetString(358932211)
        Me.MovementsColumn13.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn13.OptionsColumn.ShowInExpressionEditor = False
        Me.MovementsColumn13.Width = 112
        '
        'MovementsColumn14
        '
        Me.MovementsColumn14.FieldName = ResourceStringResolver.GetString(358932182)
        Me.MovementsColumn14.Name = ResourceStringResolver.GetString(358932160)
        Me.MovementsColumn14.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn14.OptionsColumn.ShowInExpressionEditor = False
        Me.MovementsColumn14.Width = 47
        '
        'MovementsColumn15
        '
        Me.MovementsColumn15.FieldName = ResourceStringResolver.GetString(358932025)
        Me.MovementsColumn15.Name = ResourceStringResolver.GetString(358931985)
        Me.MovementsColumn15.OptionsColumn.ShowInCustomizationForm = False
        Me.MovementsColumn15.OptionsColumn.ShowInExpressionEditor = False
        Me.MovementsColumn15.Width = 47
        '
        'MovementsColumn16
        '
        Me.MovementsColumn16.DisplayFormat.FormatString = "c"
        Me.MovementsColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MovementsColumn16.FieldName = ResourceStringResolver.GetString(358928409)
        Me.MovementsColumn16.Name = ResourceStringResolver.GetString(358932084)
        Me.MovementsColumn16.Visible = True
        Me.MovementsColumn16.VisibleIndex = 5
        Me.MovementsColumn16.Width = 58
        '
        'MovementsColumn17
        '
        Me.MovementsColumn17.Caption = "Diff."
        Me.MovementsColumn17.DisplayFormat.FormatString = "c"
        Me.MovementsColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MovementsColumn17.FieldName = "differenza"
        Me.MovementsColumn17.Name = "differenza"
        Me.MovementsColumn17.UnboundExpression = "[importoDovuto]-[importoRicevuto]"
        Me.MovementsColumn17.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.MovementsColumn17.Visible = True
        Me.MovementsColumn17.VisibleIndex = 7
        '
        'MovementsColumn18
        '
        Me.MovementsColumn18.Caption = "Tot."
        Me.MovementsColumn18.DisplayFormat.FormatString = "c"
        Me.MovementsColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MovementsColumn18.FieldName = "tot"
        Me.MovementsColumn18.Name = "tot"
        Me.MovementsColumn18.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tot", "{0:c}")})
        Me.MovementsColumn18.UnboundExpression = "[importoRicevuto]+[pagato]"
        Me.MovementsColumn18.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.MovementsColumn18.Visible = True
        Me.MovementsColumn18.VisibleIndex = 8
        '
        'MovementsColumn19
        '
        Me.MovementsColumn19.FieldName = ResourceStringResolver.GetString(358931735)
        Me.MovementsColumn19.Name = ResourceStringResolver.GetString(358931717)
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.AllocatePaymentButton)
        Me.MainLayout.Controls.Add(Me.DeleteButton)
        Me.MainLayout.Controls.Add(Me.ToggleInsolutoButton)
        Me.MainLayout.Controls.Add(Me.AddPaymentButton)
        Me.MainLayout.Controls.Add(Me.ToolbarPanel)
        Me.MainLayout.Controls.Add(Me.MovementsGrid)
        Me.MainLayout.Controls.Add(Me.DocumentsGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(655, 348, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(1265, 520)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'AllocatePaymentButton
        '
        Me.AllocatePaymentButton.Image = CType(ImageResources.aadm, System.Drawing.Image)
        Me.AllocatePaymentButton.Location = New System.Drawing.Point(525, 53)
        Me.AllocatePaymentButton.Name = ResourceStringResolver.GetString(358931838)
        Me.AllocatePaymentButton.Size = New System.Drawing.Size(104, 38)
        Me.AllocatePaymentButton.StyleController = Me.MainLayout
        Me.AllocatePaymentButton.TabIndex = 10
        Me.AllocatePaymentButton.Text = ResourceStringResolver.GetString(358931823)
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = CType(ImageResources.zzd, System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(12, 53)
        Me.DeleteButton.Name = ResourceStringResolver.GetString(358931793)
        Me.DeleteButton.Size = New System.Drawing.Size(137, 38)
        Me.DeleteButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358931639)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358931611)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DeleteButton.SuperTip = SuperToolTip1
        Me.DeleteButton.TabIndex = 9
        Me.DeleteButton.Text = ResourceStringResolver.GetString(358931525)
        '
        'ToggleInsolutoButton
        '
        Me.ToggleInsolutoButton.Image = CType(ImageResources.zyc, System.Drawing.Image)
        Me.ToggleInsolutoButton.Location = New System.Drawing.Point(817, 53)
        Me.ToggleInsolutoButton.Name = ResourceStringResolver.GetString(358931377)
        Me.ToggleInsolutoButton.Size = New System.Drawing.Size(164, 38)
        Me.ToggleInsolutoButton.StyleController = Me.MainLayout
        Me.ToggleInsolutoButton.TabIndex = 8
        Me.ToggleInsolutoButton.Text = ResourceStringResolver.GetString(358931375)
        '
        'AddPaymentButton
        '
        Me.AddPaymentButton.Image = CType(ImageResources.zxr, System.Drawing.Image)
        Me.AddPaymentButton.Location = New System.Drawing.Point(638, 53)
        Me.AddPaymentButton.Name = ResourceStringResolver.GetString(358931335)
        Me.AddPaymentButton.Size = New System.Drawing.Size(162, 38)
        Me.AddPaymentButton.StyleController = Me.MainLayout
        Me.AddPaymentButton.TabIndex = 7
        Me.AddPaymentButton.Text = ResourceStringResolver.GetString(358931455)
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ToolbarPanel.Controls.Add(Me.ClearDocumentsButton)
        Me.ToolbarPanel.Controls.Add(Me.RightEdgePanel)
        Me.ToolbarPanel.Controls.Add(Me.CloseButton)
        Me.ToolbarPanel.Controls.Add(Me.TitleLabel)
        Me.ToolbarPanel.Location = New System.Drawing.Point(12, 12)
        Me.ToolbarPanel.Name = ResourceStringResolver.GetString(358931433)
        Me.ToolbarPanel.Size = New System.Drawing.Size(1241, 37)
        Me.ToolbarPanel.TabIndex = 6
        '
        'ClearDocumentsButton
        '
        Me.ClearDocumentsButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.ClearDocumentsButton.Image = CType(ImageResources.aagw, System.Drawing.Image)
        Me.ClearDocumentsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ClearDocumentsButton.Location = New System.Drawing.Point(1107, 0)
        Me.ClearDocumentsButton.Margin = New System.Windows.Forms.Padding(3, 3, 50, 3)
        Me.ClearDocumentsButton.Name = ResourceStringResolver.GetString(358931397)
        Me.ClearDocumentsButton.Padding = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.ClearDocumentsButton.Size = New System.Drawing.Size(64, 37)
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(358931248)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString(ResourceStringResolver.GetString(358931244))
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ClearDocumentsButton.SuperTip = SuperToolTip2
        Me.ClearDocumentsButton.TabIndex = 2
        Me.ClearDocumentsButton.TabStop = False
        Me.ClearDocumentsButton.Text = ResourceStringResolver.GetString(358818475)
        '
        'RightEdgePanel
        '
        Me.RightEdgePanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RightEdgePanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightEdgePanel.Location = New System.Drawing.Point(1171, 0)
        Me.RightEdgePanel.Name = ResourceStringResolver.GetString(358931204)
        Me.RightEdgePanel.Size = New System.Drawing.Size(18, 37)
        Me.RightEdgePanel.TabIndex = 3
        '
        'CloseButton
        '
        Me.CloseButton.AllowFocus = False
        Me.CloseButton.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.CloseButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.CloseButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(1189, 0)
        Me.CloseButton.Name = ResourceStringResolver.GetString(358931312)
        Me.CloseButton.Size = New System.Drawing.Size(52, 37)
        ToolTipTitleItem3.Text = ResourceStringResolver.GetString(358931299)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ResourceStringResolver.GetString(358931293)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CloseButton.SuperTip = SuperToolTip3
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = ResourceStringResolver.GetString(358931132)
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.FontSizeDelta = 2
        Me.TitleLabel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = ResourceStringResolver.GetString(358931112)
        Me.TitleLabel.Size = New System.Drawing.Size(736, 37)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = ResourceStringResolver.GetString(358631772)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DocumentsGridItem, Me.MovementsGridItem, Me.GridSplitterItem, Me.ToolbarItem, Me.AddPaymentItem, Me.ToggleInsolutoItem, Me.SpacerItemOne, Me.DeleteItem, Me.SpacerItemTwo, Me.AllocatePaymentItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(1265, 520)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'DocumentsGridItem
        '
        Me.DocumentsGridItem.Control = Me.DocumentsGrid
        Me.DocumentsGridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.DocumentsGridItem.Location = New System.Drawing.Point(0, 83)
        Me.DocumentsGridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.DocumentsGridItem.Size = New System.Drawing.Size(621, 417)
        Me.DocumentsGridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.DocumentsGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DocumentsGridItem.TextToControlDistance = 0
        Me.DocumentsGridItem.TextVisible = False
        '
        'MovementsGridItem
        '
        Me.MovementsGridItem.Control = Me.MovementsGrid
        Me.MovementsGridItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.MovementsGridItem.Location = New System.Drawing.Point(626, 83)
        Me.MovementsGridItem.Name = ResourceStringResolver.GetString(358645061)
        Me.MovementsGridItem.Size = New System.Drawing.Size(619, 417)
        Me.MovementsGridItem.Text = ResourceStringResolver.GetString(358645061)
        Me.MovementsGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.MovementsGridItem.TextToControlDistance = 0
        Me.MovementsGridItem.TextVisible = False
        '
        'GridSplitterItem
        '
        Me.GridSplitterItem.AllowHotTrack = True
        Me.GridSplitterItem.CustomizationFormText = ResourceStringResolver.GetString(358761997)
        Me.GridSplitterItem.Location = New System.Drawing.Point(621, 41)
        Me.GridSplitterItem.Name = ResourceStringResolver.GetString(358761997)
        Me.GridSplitterItem.Size = New System.Drawing.Size(5, 459)
        '
        'ToolbarItem
        '
        Me.ToolbarItem.Control = Me.ToolbarPanel
        Me.ToolbarItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.ToolbarItem.Location = New System.Drawing.Point(0, 0)
        Me.ToolbarItem.Name = ResourceStringResolver.GetString(358644922)
        Me.ToolbarItem.Size = New System.Drawing.Size(1245, 41)
        Me.ToolbarItem.Text = ResourceStringResolver.GetString(358644922)
        Me.ToolbarItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ToolbarItem.TextToControlDistance = 0
        Me.ToolbarItem.TextVisible = False
        '
        'AddPaymentItem
        '
        Me.AddPaymentItem.Control = Me.AddPaymentButton
        Me.AddPaymentItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.AddPaymentItem.Location = New System.Drawing.Point(626, 41)
        Me.AddPaymentItem.Name = ResourceStringResolver.GetString(358644883)
        Me.AddPaymentItem.Size = New System.Drawing.Size(166, 42)
        Me.AddPaymentItem.Text = ResourceStringResolver.GetString(358644883)
        Me.AddPaymentItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddPaymentItem.TextToControlDistance = 0
        Me.AddPaymentItem.TextVisible = False
        '
        'ToggleInsolutoItem
        '
        Me.ToggleInsolutoItem.Control = Me.ToggleInsolutoButton
        Me.ToggleInsolutoItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.ToggleInsolutoItem.Location = New System.Drawing.Point(792, 41)
        Me.ToggleInsolutoItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ToggleInsolutoItem.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 2, 2, 2)
        Me.ToggleInsolutoItem.Size = New System.Drawing.Size(181, 42)
        Me.ToggleInsolutoItem.Text = ResourceStringResolver.GetString(358644872)
        Me.ToggleInsolutoItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ToggleInsolutoItem.TextToControlDistance = 0
        Me.ToggleInsolutoItem.TextVisible = False
        '
        'SpacerItemOne
        '
        Me.SpacerItemOne.AllowHotTrack = False
        Me.SpacerItemOne.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItemOne.Location = New System.Drawing.Point(973, 41)
        Me.SpacerItemOne.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItemOne.Size = New System.Drawing.Size(272, 42)
        Me.SpacerItemOne.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItemOne.TextSize = New System.Drawing.Size(0, 0)
        '
        'DeleteItem
        '
        Me.DeleteItem.Control = Me.DeleteButton
        Me.DeleteItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.DeleteItem.Location = New System.Drawing.Point(0, 41)
        Me.DeleteItem.Name = ResourceStringResolver.GetString(358644961)
        Me.DeleteItem.Size = New System.Drawing.Size(141, 42)
        Me.DeleteItem.Text = ResourceStringResolver.GetString(358644961)
        Me.DeleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteItem.TextToControlDistance = 0
        Me.DeleteItem.TextVisible = False
        '
        'SpacerItemTwo
        '
        Me.SpacerItemTwo.AllowHotTrack = False
        Me.SpacerItemTwo.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.SpacerItemTwo.Location = New System.Drawing.Point(141, 41)
        Me.SpacerItemTwo.Name = ResourceStringResolver.GetString(358643858)
        Me.SpacerItemTwo.Size = New System.Drawing.Size(372, 42)
        Me.SpacerItemTwo.Text = ResourceStringResolver.GetString(358643858)
        Me.SpacerItemTwo.TextSize = New System.Drawing.Size(0, 0)
        '
        'AllocatePaymentItem
        '
        Me.AllocatePaymentItem.Control = Me.AllocatePaymentButton
        Me.AllocatePaymentItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.AllocatePaymentItem.Location = New System.Drawing.Point(513, 41)
        Me.AllocatePaymentItem.Name = ResourceStringResolver.GetString(358644934)
        Me.AllocatePaymentItem.Size = New System.Drawing.Size(108, 42)
        Me.AllocatePaymentItem.Text = ResourceStringResolver.GetString(358644934)
        Me.AllocatePaymentItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AllocatePaymentItem.TextToControlDistance = 0
        Me.AllocatePaymentItem.TextVisible = False
        '
        'CustomerMovementsForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1265, 520)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358931097)
        Me.Text = ResourceStringResolver.GetString(358750928)
        CType(Me.InstallmentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MovementsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MovementCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MovementsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ToolbarPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolbarPanel.ResumeLayout(False)
        CType(Me.RightEdgePanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MovementsGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddPaymentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleInsolutoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllocatePaymentItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MovementsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MovementsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DocumentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentsGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MovementsGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridSplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents DocumentCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents MovementCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DocumentsColumn0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PaymentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SummaryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InstallmentsColumn0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MovementsColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ApplicationsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ApplicationsColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ApplicationsColumn0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ApplicationsColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolbarPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolbarItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentsColumn0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentsColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentsColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentsColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToggleInsolutoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddPaymentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddPaymentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleInsolutoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItemOne As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItemTwo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AllocatePaymentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllocatePaymentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClearDocumentsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RightEdgePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MovementsColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InstallmentsColumn6 As DevExpress.XtraGrid.Columns.GridColumn

End Class
