<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PromotionsForm
    Inherits PageHostControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.Promotions = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PromotionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StartDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.EndDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TakeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PayColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerTypeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CustomerTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExtraColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KindEdit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layMain = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Promotions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PromotionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTypeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KindEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailView
        '
        Me.DetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DetailNameColumn, Me.DetailCodeColumn, Me.DetailPriceColumn, Me.DetailQuantityColumn, Me.DetailTotalColumn})
        Me.DetailView.GridControl = Me.MainGrid
        Me.DetailView.Name = "gridArticoli"
        Me.DetailView.OptionsBehavior.ReadOnly = True
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'DetailNameColumn
        '
        Me.DetailNameColumn.Caption = "c_982"
        Me.DetailNameColumn.FieldName = "idArticolo"
        Me.DetailNameColumn.Name = "m_colIdArticolo"
        Me.DetailNameColumn.Visible = True
        Me.DetailNameColumn.VisibleIndex = 0
        Me.DetailNameColumn.Width = 206
        '
        'DetailCodeColumn
        '
        Me.DetailCodeColumn.Caption = "descrizione"
        Me.DetailCodeColumn.FieldName = "descrizione"
        Me.DetailCodeColumn.Name = "m_colNomeArticolo"
        Me.DetailCodeColumn.Visible = True
        Me.DetailCodeColumn.VisibleIndex = 1
        Me.DetailCodeColumn.Width = 206
        '
        'DetailPriceColumn
        '
        Me.DetailPriceColumn.Caption = "c_956"
        Me.DetailPriceColumn.FieldName = "idPromozione.descrizione"
        Me.DetailPriceColumn.Name = "m_colIdPromozioneArticolo"
        Me.DetailPriceColumn.Visible = True
        Me.DetailPriceColumn.VisibleIndex = 2
        Me.DetailPriceColumn.Width = 299
        '
        'DetailQuantityColumn
        '
        Me.DetailQuantityColumn.Caption = "c_985"
        Me.DetailQuantityColumn.DisplayFormat.FormatString = "c2"
        Me.DetailQuantityColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailQuantityColumn.FieldName = "prezzoIvato"
        Me.DetailQuantityColumn.Name = "m_colPrezzoIvatoArticolo"
        Me.DetailQuantityColumn.Visible = True
        Me.DetailQuantityColumn.VisibleIndex = 3
        Me.DetailQuantityColumn.Width = 116
        '
        'DetailTotalColumn
        '
        Me.DetailTotalColumn.Caption = "c_745"
        Me.DetailTotalColumn.FieldName = "sconto"
        Me.DetailTotalColumn.Name = "m_colScontoArticolo"
        Me.DetailTotalColumn.Visible = True
        Me.DetailTotalColumn.VisibleIndex = 4
        '
        'MainGrid
        '
        Me.MainGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainGrid.DataSource = Me.Promotions
        GridLevelNode1.LevelTemplate = Me.DetailView
        GridLevelNode1.RelationName = "articoli"
        Me.MainGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.MainGrid.Location = New System.Drawing.Point(12, 12)
        Me.MainGrid.MainView = Me.PromotionView
        Me.MainGrid.Name = "grid"
        Me.MainGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CustomerTypeEdit, Me.KindEdit, Me.ArticleEdit, Me.DateEdit})
        Me.MainGrid.ShowOnlyPredefinedDetails = True
        Me.MainGrid.Size = New System.Drawing.Size(845, 341)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PromotionView, Me.DetailView})
        '
        'Promotions
        '
        Me.Promotions.ObjectType = GetType(CALTEVEX.COM.dati.promozione)
        Me.Promotions.Session = Me.DataSession
        '
        'PromotionView
        '
        Me.PromotionView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.CodeColumn, Me.HiddenKeyColumn, Me.DescriptionColumn, Me.StartDateColumn, Me.EndDateColumn, Me.ArticleColumn, Me.TakeColumn, Me.PayColumn, Me.DiscountColumn, Me.ValueColumn, Me.CustomerTypeColumn, Me.NotesColumn, Me.ExtraColumn})
        Me.PromotionView.GridControl = Me.MainGrid
        Me.PromotionView.Name = "gridView"
        Me.PromotionView.OptionsDetail.ShowDetailTabs = False
        Me.PromotionView.OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.IdColumn.Name = "m_colIdPromozione"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "descrizione"
        Me.CodeColumn.Name = "m_colDescrizionePromozione"
        '
        'HiddenKeyColumn
        '
        Me.HiddenKeyColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.HiddenKeyColumn.Name = ResourceStringResolver.GetString(358725366)
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        '
        'StartDateColumn
        '
        Me.StartDateColumn.ColumnEdit = Me.DateEdit
        Me.StartDateColumn.DisplayFormat.FormatString = "d"
        Me.StartDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateColumn.FieldName = ResourceStringResolver.GetString(358766768)
        Me.StartDateColumn.Name = ResourceStringResolver.GetString(359017563)
        Me.StartDateColumn.Visible = True
        Me.StartDateColumn.VisibleIndex = 1
        '
        'DateEdit
        '
        Me.DateEdit.AutoHeight = False
        Me.DateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Name = "repoDate"
        '
        'EndDateColumn
        '
        Me.EndDateColumn.ColumnEdit = Me.DateEdit
        Me.EndDateColumn.DisplayFormat.FormatString = "d"
        Me.EndDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateColumn.FieldName = ResourceStringResolver.GetString(358766867)
        Me.EndDateColumn.Name = ResourceStringResolver.GetString(358993655)
        Me.EndDateColumn.Visible = True
        Me.EndDateColumn.VisibleIndex = 2
        '
        'ArticleColumn
        '
        Me.ArticleColumn.ColumnEdit = Me.ArticleEdit
        Me.ArticleColumn.FieldName = "idArticolo"
        Me.ArticleColumn.Name = "m_colPaghi"
        Me.ArticleColumn.Visible = True
        Me.ArticleColumn.VisibleIndex = 3
        '
        'ArticleEdit
        '
        Me.ArticleEdit.AutoHeight = False
        Me.ArticleEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleEdit.DisplayMember = "descrizione"
        Me.ArticleEdit.Name = "repoArticoli"
        Me.ArticleEdit.ValueMember = "idArticolo"
        '
        'TakeColumn
        '
        Me.TakeColumn.FieldName = ResourceStringResolver.GetString(358914212)
        Me.TakeColumn.Name = ResourceStringResolver.GetString(359017345)
        Me.TakeColumn.Visible = True
        Me.TakeColumn.VisibleIndex = 4
        '
        'PayColumn
        '
        Me.PayColumn.FieldName = ResourceStringResolver.GetString(358914369)
        Me.PayColumn.Name = ResourceStringResolver.GetString(359017457)
        Me.PayColumn.Visible = True
        Me.PayColumn.VisibleIndex = 5
        '
        'DiscountColumn
        '
        Me.DiscountColumn.FieldName = "idPromozione.descrizione"
        Me.DiscountColumn.Name = ResourceStringResolver.GetString(358724048)
        Me.DiscountColumn.Visible = True
        Me.DiscountColumn.VisibleIndex = 6
        '
        'ValueColumn
        '
        Me.ValueColumn.FieldName = ResourceStringResolver.GetString(358914251)
        Me.ValueColumn.Name = ResourceStringResolver.GetString(359017440)
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 7
        '
        'CustomerTypeColumn
        '
        Me.CustomerTypeColumn.Caption = ResourceStringResolver.GetString(359017432)
        Me.CustomerTypeColumn.ColumnEdit = Me.CustomerTypeEdit
        Me.CustomerTypeColumn.FieldName = ResourceStringResolver.GetString(358821826)
        Me.CustomerTypeColumn.Name = ResourceStringResolver.GetString(358760850)
        Me.CustomerTypeColumn.Visible = True
        Me.CustomerTypeColumn.VisibleIndex = 8
        '
        'CustomerTypeEdit
        '
        Me.CustomerTypeEdit.AutoHeight = False
        Me.CustomerTypeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerTypeEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CustomerTypeEdit.DataSource = Me.CustomerTypes
        Me.CustomerTypeEdit.DisplayMember = "descrizione"
        Me.CustomerTypeEdit.Name = "repoTipoCliente"
        Me.CustomerTypeEdit.NullText = "sc_6685"
        Me.CustomerTypeEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CustomerTypes
        '
        Me.CustomerTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoCliente)
        Me.CustomerTypes.Session = Me.DataSession
        '
        'NotesColumn
        '
        Me.NotesColumn.FieldName = "sconto"
        Me.NotesColumn.Name = ResourceStringResolver.GetString(358914655)
        Me.NotesColumn.Visible = True
        Me.NotesColumn.VisibleIndex = 9
        '
        'ExtraColumn
        '
        Me.ExtraColumn.Caption = ResourceStringResolver.GetString(359017271)
        Me.ExtraColumn.FieldName = ResourceStringResolver.GetString(358915278)
        Me.ExtraColumn.Name = ResourceStringResolver.GetString(359017255)
        '
        'KindEdit
        '
        Me.KindEdit.AutoHeight = False
        Me.KindEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KindEdit.Items.AddRange(New Object() {"c_2079", "c_2080"})
        Me.KindEdit.Name = "repoTipologia"
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.MainGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "ContainerPlan"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "ContainerPlan"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layMain})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'layMain
        '
        Me.layMain.Control = Me.MainGrid
        Me.layMain.CustomizationFormText = "layMain"
        Me.layMain.Location = New System.Drawing.Point(0, 0)
        Me.layMain.Name = "layMain"
        Me.layMain.Size = New System.Drawing.Size(849, 345)
        Me.layMain.Text = "layMain"
        Me.layMain.TextSize = New System.Drawing.Size(0, 0)
        Me.layMain.TextToControlDistance = 0
        Me.layMain.TextVisible = False
        '
        'PromotionsForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "promozioni"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Promotions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PromotionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTypeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KindEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PromotionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layMain As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Promotions As DevExpress.Xpo.XPCollection
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StartDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents CustomerTypeEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents KindEdit As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents TakeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PayColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExtraColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
