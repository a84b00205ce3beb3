<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderDeliveryControl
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
        Me.components = New System.ComponentModel.Container()
        Dim superToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.DeliverAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.OrderRows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HiddenIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleLinkColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenFlagColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEdit = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.LookUpSource = New DevExpress.Xpo.XPView(Me.components)
        Me.LookUpView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LookUpNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProcessButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeliverAllItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MarkColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcessButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeliverAllItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DeliverAllButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.ProcessButton)
        Me.LayoutControl.Controls.Add(Me.LookUpEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(891, 449)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'DeliverAllButton
        '
        Me.DeliverAllButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DeliverAllButton.Appearance.Options.UseFont = True
        Me.DeliverAllButton.Image = ImageResources.ShowMaximizedForm_32
        Me.DeliverAllButton.Location = New System.Drawing.Point(372, 12)
        Me.DeliverAllButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DeliverAllButton.MaximumSize = New System.Drawing.Size(0, 44)
        Me.DeliverAllButton.MinimumSize = New System.Drawing.Size(0, 44)
        Me.DeliverAllButton.Name = "SimpleButton3"
        Me.DeliverAllButton.Size = New System.Drawing.Size(221, 44)
        Me.DeliverAllButton.StyleController = Me.LayoutControl
        toolTipTitleItem11.Text = "Dettaglio ordine"
        toolTipItem11.LeftIndent = 6
        toolTipItem11.Text = "Visualizza quante risorse sono impegnate per questo ordine."
        superToolTip11.Items.Add(toolTipTitleItem11)
        superToolTip11.Items.Add(toolTipItem11)
        Me.DeliverAllButton.SuperTip = superToolTip11
        Me.DeliverAllButton.TabIndex = 8
        Me.DeliverAllButton.Text = "Dettaglio ordine"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.OrderRows
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Location = New System.Drawing.Point(12, 60)
        Me.GridControl.MainView = Me.MainView
        Me.GridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ArticleLinkEdit})
        Me.GridControl.Size = New System.Drawing.Size(867, 377)
        Me.GridControl.TabIndex = 7
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'OrderRows
        '
        Me.OrderRows.LoadingEnabled = False
        Me.OrderRows.ObjectType = GetType(CALTEVEX.COM.dati.ordineRig)
        Me.OrderRows.Session = Me.Session
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.HiddenIdColumn, Me.ArticleLinkColumn, Me.DescriptionColumn, Me.AmountColumn, Me.UnitColumn, Me.StockColumn, Me.HiddenKeyColumn, Me.HiddenFlagColumn, Me.QuantityColumn, Me.SupplierColumn, Me.StatusColumn, Me.MarkColumn})
        Me.MainView.GridControl = Me.GridControl
        Me.MainView.Name = "GridView1"
        Me.MainView.OptionsDetail.EnableMasterViewMode = False
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'HiddenIdColumn
        '
        Me.HiddenIdColumn.FieldName = "eTesto"
        Me.HiddenIdColumn.FieldNameSortGroup = "eTesto"
        Me.HiddenIdColumn.Name = "estesoTesto"
        Me.HiddenIdColumn.OptionsColumn.ReadOnly = True
        '
        'ArticleLinkColumn
        '
        Me.ArticleLinkColumn.Caption = "Descrizione"
        Me.ArticleLinkColumn.ColumnEdit = Me.ArticleLinkEdit
        Me.ArticleLinkColumn.FieldName = "~articolo.descrizione"
        Me.ArticleLinkColumn.Name = "descrizione"
        Me.ArticleLinkColumn.OptionsColumn.ReadOnly = True
        Me.ArticleLinkColumn.Visible = True
        Me.ArticleLinkColumn.VisibleIndex = 0
        Me.ArticleLinkColumn.Width = 103
        '
        'ArticleLinkEdit
        '
        Me.ArticleLinkEdit.AutoHeight = False
        Me.ArticleLinkEdit.Name = "RepositoryItemHyperLinkEdit1"
        Me.ArticleLinkEdit.SingleClick = True
        Me.ArticleLinkEdit.StartLinkOnClickingEmptySpace = False
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Codice"
        Me.DescriptionColumn.FieldName = "~articolo.codice"
        Me.DescriptionColumn.Name = "qtaDaApprovigionare"
        Me.DescriptionColumn.OptionsColumn.ReadOnly = True
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 2
        Me.DescriptionColumn.Width = 176
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = "qta ordinata"
        Me.AmountColumn.DisplayFormat.FormatString = "{0:n2}"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "qtaOrdinata"
        Me.AmountColumn.Name = "qtaOrdinata"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 6
        Me.AmountColumn.Width = 79
        '
        'UnitColumn
        '
        Me.UnitColumn.FieldName = "qtaConsegnata"
        Me.UnitColumn.Name = "qtaConsegnata"
        Me.UnitColumn.OptionsColumn.ReadOnly = True
        Me.UnitColumn.Visible = True
        Me.UnitColumn.VisibleIndex = 7
        Me.UnitColumn.Width = 71
        '
        'StockColumn
        '
        Me.StockColumn.FieldName = "replaceGID"
        Me.StockColumn.Name = "replaceGid"
        Me.StockColumn.Visible = True
        Me.StockColumn.VisibleIndex = 8
        Me.StockColumn.Width = 89
        '
        'HiddenKeyColumn
        '
        Me.HiddenKeyColumn.FieldName = "replaceCodice"
        Me.HiddenKeyColumn.Name = "replaceCodice"
        '
        'HiddenFlagColumn
        '
        Me.HiddenFlagColumn.FieldName = "replaceRevisione"
        Me.HiddenFlagColumn.Name = "replaceRevisione"
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = "Aggiorna storico"
        Me.QuantityColumn.FieldName = "updateStorico"
        Me.QuantityColumn.Name = "updateStorico"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 3
        Me.QuantityColumn.Width = 54
        '
        'SupplierColumn
        '
        Me.SupplierColumn.Caption = "Tempi"
        Me.SupplierColumn.FieldName = "~cmp_riga"
        Me.SupplierColumn.Name = "cmp_riga"
        Me.SupplierColumn.Visible = True
        Me.SupplierColumn.VisibleIndex = 4
        Me.SupplierColumn.Width = 149
        '
        'ProcessButton
        '
        Me.ProcessButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ProcessButton.Appearance.Options.UseFont = True
        Me.ProcessButton.Image = ImageResources.OkIcon
        Me.ProcessButton.Location = New System.Drawing.Point(597, 12)
        Me.ProcessButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProcessButton.MaximumSize = New System.Drawing.Size(0, 44)
        Me.ProcessButton.MinimumSize = New System.Drawing.Size(0, 44)
        Me.ProcessButton.Name = "SimpleButton1"
        Me.ProcessButton.Size = New System.Drawing.Size(282, 44)
        Me.ProcessButton.StyleController = Me.LayoutControl
        toolTipTitleItem12.Text = "Ricevi ordine di acquisto e aggiorna risorse"
        toolTipItem12.LeftIndent = 6
        toolTipItem12.Text = "Riceve l'ordine di acquisto aggiornando la giacenza delle risorse."
        superToolTip12.Items.Add(toolTipTitleItem12)
        superToolTip12.Items.Add(toolTipItem12)
        Me.ProcessButton.SuperTip = superToolTip12
        Me.ProcessButton.TabIndex = 5
        Me.ProcessButton.Text = "Ricevi ordine"
        '
        'LookUpEdit
        '
        Me.LookUpEdit.Location = New System.Drawing.Point(114, 12)
        Me.LookUpEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit.Name = "GridLookUpEdit1"
        Me.LookUpEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LookUpEdit.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit.Properties.DataSource = Me.LookUpSource
        Me.LookUpEdit.Properties.DisplayMember = "commessa"
        Me.LookUpEdit.Properties.NullText = "-"
        Me.LookUpEdit.Properties.ValueMember = "gid"
        Me.LookUpEdit.Properties.View = Me.LookUpView
        Me.LookUpEdit.Size = New System.Drawing.Size(254, 24)
        Me.LookUpEdit.StyleController = Me.LayoutControl
        Me.LookUpEdit.TabIndex = 4
        '
        'LookUpSource
        '
        Me.LookUpSource.CriteriaString = "Not [chiuso] And [commessa] Not Like '9999%'"
        Me.LookUpSource.ObjectType = GetType(CALTEVEX.COM.dati.ordineTes)
        Me.LookUpSource.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("data_emissione", DevExpress.Xpo.SortDirection.None, "[data_emissione]", False, True), New DevExpress.Xpo.ViewProperty("gid", DevExpress.Xpo.SortDirection.None, "[gid]", False, True), New DevExpress.Xpo.ViewProperty("progressivo", DevExpress.Xpo.SortDirection.None, "[numOrdine]", False, True), New DevExpress.Xpo.ViewProperty("eSerie", DevExpress.Xpo.SortDirection.None, "[eSerie]", False, True), New DevExpress.Xpo.ViewProperty("~eCodiceAnagrafica", DevExpress.Xpo.SortDirection.None, "[fornitore.idFornitore]", False, True), New DevExpress.Xpo.ViewProperty("commessa", DevExpress.Xpo.SortDirection.None, "[commessa]", False, True)})
        Me.LookUpSource.Session = Me.Session
        '
        'LookUpView
        '
        Me.LookUpView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LookUpNameColumn, Me.LookUpAmountColumn})
        Me.LookUpView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.LookUpView.Name = "GridView2"
        Me.LookUpView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.LookUpView.OptionsView.ShowGroupPanel = False
        '
        'LookUpNameColumn
        '
        Me.LookUpNameColumn.FieldName = "commessa"
        Me.LookUpNameColumn.Name = "GridColumn1"
        Me.LookUpNameColumn.Visible = True
        Me.LookUpNameColumn.VisibleIndex = 0
        Me.LookUpNameColumn.Width = 844
        '
        'LookUpAmountColumn
        '
        Me.LookUpAmountColumn.FieldName = "~eCodiceAnagrafica"
        Me.LookUpAmountColumn.Name = "gRiviczero"
        Me.LookUpAmountColumn.Visible = True
        Me.LookUpAmountColumn.VisibleIndex = 1
        Me.LookUpAmountColumn.Width = 332
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LookUpItem, Me.ProcessButtonItem, Me.GridItem, Me.DeliverAllItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(891, 449)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'LookUpItem
        '
        Me.LookUpItem.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LookUpItem.AppearanceItemCaption.Options.UseFont = True
        Me.LookUpItem.Control = Me.LookUpEdit
        Me.LookUpItem.CustomizationFormText = "LayoutControlItem5"
        Me.LookUpItem.Location = New System.Drawing.Point(0, 0)
        Me.LookUpItem.Name = "LayoutControlItem5"
        Me.LookUpItem.Size = New System.Drawing.Size(360, 48)
        Me.LookUpItem.Text = "Ordine"
        Me.LookUpItem.TextSize = New System.Drawing.Size(99, 17)
        '
        'ProcessButtonItem
        '
        Me.ProcessButtonItem.Control = Me.ProcessButton
        Me.ProcessButtonItem.CustomizationFormText = "LayoutControlItem11"
        Me.ProcessButtonItem.Location = New System.Drawing.Point(585, 0)
        Me.ProcessButtonItem.Name = "LayoutControlItem11"
        Me.ProcessButtonItem.Size = New System.Drawing.Size(286, 48)
        Me.ProcessButtonItem.Text = "LayoutControlItem11"
        Me.ProcessButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProcessButtonItem.TextToControlDistance = 0
        Me.ProcessButtonItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem10"
        Me.GridItem.Location = New System.Drawing.Point(0, 48)
        Me.GridItem.Name = "LayoutControlItem10"
        Me.GridItem.Size = New System.Drawing.Size(871, 381)
        Me.GridItem.Text = "LayoutControlItem10"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'DeliverAllItem
        '
        Me.DeliverAllItem.Control = Me.DeliverAllButton
        Me.DeliverAllItem.CustomizationFormText = "LayoutControlItem9"
        Me.DeliverAllItem.Location = New System.Drawing.Point(360, 0)
        Me.DeliverAllItem.Name = "LayoutControlItem9"
        Me.DeliverAllItem.Size = New System.Drawing.Size(225, 48)
        Me.DeliverAllItem.Text = "LayoutControlItem9"
        Me.DeliverAllItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeliverAllItem.TextToControlDistance = 0
        Me.DeliverAllItem.TextVisible = False
        '
        'StatusColumn
        '
        Me.StatusColumn.Caption = "Costo unitario"
        Me.StatusColumn.FieldName = "cmp_riga"
        Me.StatusColumn.Name = "GridColumn3"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 5
        Me.StatusColumn.Width = 64
        '
        'MarkColumn
        '
        Me.MarkColumn.Caption = "Desc.breve"
        Me.MarkColumn.FieldName = "eCodiceArticolo"
        Me.MarkColumn.Name = "GridColumn2"
        Me.MarkColumn.Visible = True
        Me.MarkColumn.VisibleIndex = 1
        Me.MarkColumn.Width = 64
        '
        'OrderDeliveryControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "OrderDeliveryControl"
        Me.Size = New System.Drawing.Size(891, 449)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProcessButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeliverAllItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OrderRows As DevExpress.Xpo.XPCollection
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProcessButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LookUpSource As DevExpress.Xpo.XPView
    Friend WithEvents LookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LookUpNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleLinkColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeliverAllItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StockColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenKeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenFlagColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MarkColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
