<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceListArticleForm2
    Inherits PageHostControl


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
        Me.components = New System.ComponentModel.Container()
        Me.Articles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArticleView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ComputedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NettoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IvatoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ButtonColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IvaEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.IvaCodes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ListinoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DepartmentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DepartmentEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Departments = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PreferredCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IvaEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IvaCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Departments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetTopPanel
        '
        Me.GetTopPanel.Size = New System.Drawing.Size(1003, 59)
        '
        'Articles
        '
        Me.Articles.LoadingEnabled = False
        Me.Articles.ObjectType = GetType(CALTEVEX.COM.dati.listinoArticolo)
        Me.Articles.Session = Me.GetDataSession
        '
        'ArticleGrid
        '
        Me.ArticleGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticleGrid.DataSource = Me.Articles
        Me.ArticleGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArticleGrid.Location = New System.Drawing.Point(0, 59)
        Me.ArticleGrid.MainView = Me.ArticleView
        Me.ArticleGrid.Name = "GridControl1"
        Me.ArticleGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ProducerEdit, Me.IvaEdit, Me.DepartmentEdit, Me.CategoryEdit, Me.PreferredCheckEdit})
        Me.ArticleGrid.Size = New System.Drawing.Size(1003, 355)
        Me.ArticleGrid.TabIndex = 1
        Me.ArticleGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticleView})
        '
        'ArticleView
        '
        Me.ArticleView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ComputedColumn, Me.IdColumn, Me.NettoColumn, Me.IvatoColumn, Me.ButtonColumn, Me.DescriptionColumn, Me.TotalColumn, Me.RateColumn, Me.CodeColumn, Me.ListinoColumn, Me.ArticleIdColumn, Me.ProducerColumn, Me.DepartmentColumn, Me.CategoryColumn})
        Me.ArticleView.GridControl = Me.ArticleGrid
        Me.ArticleView.Name = "GridView1"
        Me.ArticleView.OptionsSelection.MultiSelect = True
        Me.ArticleView.OptionsView.ShowGroupPanel = False
        '
        'ComputedColumn
        '
        Me.ComputedColumn.Caption = "Barcode"
        Me.ComputedColumn.FieldName = "articolo"
        Me.ComputedColumn.Name = "articolo"
        Me.ComputedColumn.UnboundExpression = "idArticolo.barcode"
        Me.ComputedColumn.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.ComputedColumn.Visible = True
        Me.ComputedColumn.VisibleIndex = 8
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "descrizione"
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 0
        '
        'NettoColumn
        '
        Me.NettoColumn.Caption = "Costo iv."
        Me.NettoColumn.DisplayFormat.FormatString = "n2"
        Me.NettoColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NettoColumn.FieldName = "ivato"
        Me.NettoColumn.Name = "colQta"
        Me.NettoColumn.Visible = True
        Me.NettoColumn.VisibleIndex = 9
        '
        'IvatoColumn
        '
        Me.IvatoColumn.Caption = "Prezzo iv."
        Me.IvatoColumn.DisplayFormat.FormatString = "n2"
        Me.IvatoColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.IvatoColumn.FieldName = "prezzolistino"
        Me.IvatoColumn.Name = "colPreferito"
        Me.IvatoColumn.Visible = True
        Me.IvatoColumn.VisibleIndex = 10
        '
        'ButtonColumn
        '
        Me.ButtonColumn.ColumnEdit = Me.IvaEdit
        Me.ButtonColumn.FieldName = ResourceStringResolver.GetString(358806942)
        Me.ButtonColumn.Name = ResourceStringResolver.GetString(358734806)
        Me.ButtonColumn.Visible = True
        Me.ButtonColumn.VisibleIndex = 5
        '
        'IvaEdit
        '
        Me.IvaEdit.AutoHeight = False
        Me.IvaEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.IvaEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentuale", "perc.", 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358686377), ResourceStringResolver.GetString(358686377), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.IvaEdit.DataSource = Me.IvaCodes
        Me.IvaEdit.DisplayMember = "descrizione"
        Me.IvaEdit.Name = "_RepositoryItemButtonEdit3"
        Me.IvaEdit.ValueMember = "gid"
        '
        'IvaCodes
        '
        Me.IvaCodes.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.IvaCodes.Session = Me.GetDataSession
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Iva"
        Me.DescriptionColumn.FieldName = "idiva"
        Me.DescriptionColumn.Name = "idiva"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = "Sconto"
        Me.TotalColumn.DisplayFormat.FormatString = "n2"
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalColumn.FieldName = "scontoLordo"
        Me.TotalColumn.Name = "colSconto"
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 7
        '
        'RateColumn
        '
        Me.RateColumn.Caption = ResourceStringResolver.GetString(359008618)
        Me.RateColumn.DisplayFormat.FormatString = "n2"
        Me.RateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RateColumn.FieldName = ResourceStringResolver.GetString(359008600)
        Me.RateColumn.Name = ResourceStringResolver.GetString(359008440)
        '
        'CodeColumn
        '
        Me.CodeColumn.Caption = "Netto"
        Me.CodeColumn.FieldName = "netto"
        Me.CodeColumn.Name = "colProduttore"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 2
        '
        'ListinoColumn
        '
        Me.ListinoColumn.FieldName = "idproduttore"
        Me.ListinoColumn.Name = "colTipoSconto"
        '
        'ArticleIdColumn
        '
        Me.ArticleIdColumn.FieldName = "iddipartimento"
        Me.ArticleIdColumn.Name = "colCostoNetto"
        '
        'ProducerColumn
        '
        Me.ProducerColumn.Caption = "Reparto"
        Me.ProducerColumn.ColumnEdit = Me.ProducerEdit
        Me.ProducerColumn.FieldName = "idProduttore"
        Me.ProducerColumn.Name = "colCostoIvato"
        Me.ProducerColumn.Visible = True
        Me.ProducerColumn.VisibleIndex = 3
        '
        'ProducerEdit
        '
        Me.ProducerEdit.AutoHeight = False
        Me.ProducerEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("n°Pezzi", ResourceStringResolver.GetString(358725242), 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("eme", "eme", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerEdit.DataSource = Me.Producers
        Me.ProducerEdit.DisplayMember = "descrizione"
        Me.ProducerEdit.Name = "_RepositoryItemButtonEdit2"
        Me.ProducerEdit.ValueMember = "gid"
        '
        'Producers
        '
        Me.Producers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Producers.Session = Me.GetDataSession
        '
        'DepartmentColumn
        '
        Me.DepartmentColumn.Caption = "Preferito"
        Me.DepartmentColumn.ColumnEdit = Me.PreferredCheckEdit
        Me.DepartmentColumn.FieldName = "articoloPreferito"
        Me.DepartmentColumn.Name = "colMerceologica1"
        Me.DepartmentColumn.Visible = True
        Me.DepartmentColumn.VisibleIndex = 6
        '
        'DepartmentEdit
        '
        Me.DepartmentEdit.AutoHeight = False
        Me.DepartmentEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Id", ResourceStringResolver.GetString(358724979), 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DepartmentEdit.DataSource = Me.Departments
        Me.DepartmentEdit.DisplayMember = "descrizione"
        Me.DepartmentEdit.Name = "_RepositoryItemButtonEdit1"
        Me.DepartmentEdit.ValueMember = "gid"
        '
        'Departments
        '
        Me.Departments.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.Departments.Session = Me.GetDataSession
        '
        'CategoryColumn
        '
        Me.CategoryColumn.Caption = "Rep."
        Me.CategoryColumn.ColumnEdit = Me.CategoryEdit
        Me.CategoryColumn.FieldName = "IdDipartimenti"
        Me.CategoryColumn.Name = "colMerc"
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 4
        '
        'CategoryEdit
        '
        Me.CategoryEdit.AutoHeight = False
        Me.CategoryEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("mid", "id", 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryEdit.DataSource = Me.Categories
        Me.CategoryEdit.DisplayMember = "descrizione"
        Me.CategoryEdit.Name = "RepositoryItemButtonEdit4"
        Me.CategoryEdit.ValueMember = "gid"
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.Categories.Session = Me.GetDataSession
        '
        'PriceListArticleForm2
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ArticleGrid)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "_UserControl1"
        Me.Size = New System.Drawing.Size(1003, 414)
        Me.Controls.SetChildIndex(Me.GetTopPanel, 0)
        Me.Controls.SetChildIndex(Me.ArticleGrid, 0)
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IvaEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IvaCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Departments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Articles As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticleGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticleView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NettoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IvatoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ButtonColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ListinoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents ProducerEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents IvaEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents IvaCodes As DevExpress.Xpo.XPCollection
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents Departments As DevExpress.Xpo.XPCollection
    Friend WithEvents DepartmentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DepartmentEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PreferredCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ComputedColumn As DevExpress.XtraGrid.Columns.GridColumn


End Class
