<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodeForm
    Inherits PageHostControl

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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarcodeGrid = New DevExpress.XtraGrid.GridControl()
        Me.Barcodes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.BarcodeView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReadOnlyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CodeRepository = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.LookUpView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Articles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Size = New System.Drawing.Size(1024, 59)
        '
        'BarcodeGrid
        '
        Me.BarcodeGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.BarcodeGrid.DataSource = Me.Barcodes
        Me.BarcodeGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarcodeGrid.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarcodeGrid.Location = New System.Drawing.Point(12, 4)
        Me.BarcodeGrid.MainView = Me.BarcodeView
        Me.BarcodeGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarcodeGrid.Name = "xGridControl"
        Me.BarcodeGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ArticleLookUp, Me.CodeRepository, Me.ArticleRepository})
        Me.BarcodeGrid.Size = New System.Drawing.Size(1000, 393)
        Me.BarcodeGrid.TabIndex = 5
        Me.BarcodeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BarcodeView})
        '
        'Barcodes
        '
        Me.Barcodes.ObjectType = GetType(CALTEVEX.COM.dati.CodiciABarre)
        Me.Barcodes.Session = Me.DataSession
        '
        'BarcodeView
        '
        Me.BarcodeView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarcodeView.Appearance.HeaderPanel.Options.UseFont = True
        Me.BarcodeView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarcodeView.Appearance.Row.Options.UseFont = True
        Me.BarcodeView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleColumn, Me.ReadOnlyColumn, Me.CodeColumn})
        Me.BarcodeView.GridControl = Me.BarcodeGrid
        Me.BarcodeView.Name = "xGridView"
        Me.BarcodeView.OptionsView.ShowGroupPanel = False
        '
        'ArticleColumn
        '
        Me.ArticleColumn.Caption = ResourceStringResolver.GetString(358619109)
        Me.ArticleColumn.FieldName = "idArticolo.idArticolo"
        Me.ArticleColumn.Name = "gcId"
        Me.ArticleColumn.Visible = True
        Me.ArticleColumn.VisibleIndex = 0
        Me.ArticleColumn.Width = 230
        '
        'ReadOnlyColumn
        '
        Me.ReadOnlyColumn.Caption = "Codice a Barre"
        Me.ReadOnlyColumn.FieldName = "codiceABarre!!R"
        Me.ReadOnlyColumn.Name = "xCodiceABarre"
        Me.ReadOnlyColumn.OptionsColumn.ReadOnly = True
        Me.ReadOnlyColumn.Visible = True
        Me.ReadOnlyColumn.VisibleIndex = 2
        Me.ReadOnlyColumn.Width = 349
        '
        'CodeColumn
        '
        Me.CodeColumn.Caption = ResourceStringResolver.GetString(358618943)
        Me.CodeColumn.FieldName = "idArticolo.descrizione"
        Me.CodeColumn.Name = "gcDescrizioneArticolo"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 1
        Me.CodeColumn.Width = 403
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.AutoHeight = False
        Me.ArticleLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "idArticolo", 39, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358619109), "idArticolo!!R", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ArticleLookUp.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ArticleLookUp.Name = "riArticololle"
        Me.ArticleLookUp.ValueMember = "idArticolo"
        '
        'CodeRepository
        '
        Me.CodeRepository.AutoHeight = False
        Me.CodeRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeRepository.Name = "riCodiceABarre_Articolo_GridLookUpEdit"
        Me.CodeRepository.View = Me.LookUpView
        '
        'LookUpView
        '
        Me.LookUpView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.LookUpView.Name = "riCodiceABarre_Articolo_GridView"
        Me.LookUpView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.LookUpView.OptionsView.ShowGroupPanel = False
        '
        'ArticleRepository
        '
        Me.ArticleRepository.AutoHeight = False
        Me.ArticleRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleRepository.DataSource = Me.Articles
        Me.ArticleRepository.DisplayMember = ResourceStringResolver.GetString(358619109)
        Me.ArticleRepository.Name = "riCombo"
        Me.ArticleRepository.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Articles
        '
        Me.Articles.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.Articles.Session = Me.DataSession
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.BarcodeGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1383, 327, 250, 349)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(1024, 409)
        Me.LayoutControl.TabIndex = 6
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 10)
        Me.RootGroup.Size = New System.Drawing.Size(1024, 409)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.BarcodeGrid
        Me.GridItem.CustomizationFormText = "layGridControl"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "layGridControl"
        Me.GridItem.Size = New System.Drawing.Size(1004, 397)
        Me.GridItem.Text = "layGridControl"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'BarcodeForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "UC_CodiciABarre"
        Me.Size = New System.Drawing.Size(1024, 468)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarcodeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BarcodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReadOnlyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ArticleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CodeRepository As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents LookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Articles As DevExpress.Xpo.XPCollection
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Barcodes As DevExpress.Xpo.XPCollection

End Class
