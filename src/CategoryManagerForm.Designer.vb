<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryManagerForm
    Inherits PageHostControl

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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Winform.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SlugColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CaptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActiveColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.TreeIdColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeCodeColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeNameColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeSlugColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeDescriptionColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeOrderColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeCaptionColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeActiveColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GridGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TreeGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TreeItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Categories
        Me.GridControl.Location = New System.Drawing.Point(24, 46)
        Me.GridControl.MainView = Me.MainView
        Me.GridControl.Name = "grc"
        Me.GridControl.Size = New System.Drawing.Size(821, 295)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.categoriaWeb)
        Me.Categories.Session = Me.DataSession
        Me.Categories.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("descrizione", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.CodeColumn, Me.NameColumn, Me.SlugColumn, Me.NoteColumn, Me.CaptionColumn, Me.DescriptionColumn, Me.ActiveColumn})
        Me.MainView.GridControl = Me.GridControl
        Me.MainView.Name = "grv"
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "codice"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "descrizione"
        Me.CodeColumn.Name = "descrizione"
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "slug"
        Me.NameColumn.Name = "slug"
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        '
        'SlugColumn
        '
        Me.SlugColumn.FieldName = "dataUltimaModifica"
        Me.SlugColumn.Name = "dataUltimaModifica"
        Me.SlugColumn.Visible = True
        Me.SlugColumn.VisibleIndex = 1
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = "idExt"
        Me.NoteColumn.Name = "idExt"
        Me.NoteColumn.Visible = True
        Me.NoteColumn.VisibleIndex = 4
        '
        'CaptionColumn
        '
        Me.CaptionColumn.Caption = "Titolo"
        Me.CaptionColumn.FieldName = "datiIntestatario"
        Me.CaptionColumn.Name = "datiIntestatario"
        Me.CaptionColumn.Visible = True
        Me.CaptionColumn.VisibleIndex = 2
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Tipo risultato"
        Me.DescriptionColumn.FieldName = "corrispettivi"
        Me.DescriptionColumn.Name = "corrispettivi"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 3
        '
        'ActiveColumn
        '
        Me.ActiveColumn.FieldName = "note"
        Me.ActiveColumn.Name = "note"
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.TreeList)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "lc"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 2
        Me.LayoutControl.Text = "lc"
        '
        'TreeList
        '
        Me.TreeList.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeIdColumn, Me.TreeCodeColumn, Me.TreeNameColumn, Me.TreeSlugColumn, Me.TreeDescriptionColumn, Me.TreeOrderColumn, Me.TreeCaptionColumn, Me.TreeActiveColumn})
        Me.TreeList.DataSource = Me.Categories
        Me.TreeList.KeyFieldName = "slug"
        Me.TreeList.Location = New System.Drawing.Point(24, 46)
        Me.TreeList.Name = "tlg"
        Me.TreeList.OptionsBehavior.ReadOnly = True
        Me.TreeList.ParentFieldName = "wdal1do1"
        Me.TreeList.Size = New System.Drawing.Size(821, 295)
        Me.TreeList.TabIndex = 4
        '
        'TreeIdColumn
        '
        Me.TreeIdColumn.FieldName = "wdal1do1"
        Me.TreeIdColumn.Name = "tlcgid"
        Me.TreeIdColumn.OptionsColumn.ReadOnly = True
        Me.TreeIdColumn.Width = 73
        '
        'TreeCodeColumn
        '
        Me.TreeCodeColumn.FieldName = "gid"
        Me.TreeCodeColumn.Name = "tlccodice"
        Me.TreeCodeColumn.Width = 73
        '
        'TreeNameColumn
        '
        Me.TreeNameColumn.FieldName = "descrizione"
        Me.TreeNameColumn.Name = "tlcsubgroups"
        Me.TreeNameColumn.Width = 73
        '
        'TreeSlugColumn
        '
        Me.TreeSlugColumn.FieldName = "dataUltimaModifica"
        Me.TreeSlugColumn.Name = "TreeListColumn12"
        Me.TreeSlugColumn.Visible = True
        Me.TreeSlugColumn.VisibleIndex = 0
        Me.TreeSlugColumn.Width = 73
        '
        'TreeDescriptionColumn
        '
        Me.TreeDescriptionColumn.FieldName = "wdal1do1"
        Me.TreeDescriptionColumn.Name = "tlcwdal1do1"
        Me.TreeDescriptionColumn.Width = 73
        '
        'TreeOrderColumn
        '
        Me.TreeOrderColumn.FieldName = "wdal1do2"
        Me.TreeOrderColumn.Name = "TreeListColumn2"
        Me.TreeOrderColumn.Width = 73
        '
        'TreeCaptionColumn
        '
        Me.TreeCaptionColumn.AllowIncrementalSearch = False
        Me.TreeCaptionColumn.Caption = "Titolo"
        Me.TreeCaptionColumn.FieldName = "datiIntestatario"
        Me.TreeCaptionColumn.Name = "TreeListColumn3"
        Me.TreeCaptionColumn.Visible = True
        Me.TreeCaptionColumn.VisibleIndex = 1
        Me.TreeCaptionColumn.Width = 73
        '
        'TreeActiveColumn
        '
        Me.TreeActiveColumn.FieldName = "corrispettivi"
        Me.TreeActiveColumn.Name = "TreeListColumn4"
        Me.TreeActiveColumn.Visible = True
        Me.TreeActiveColumn.VisibleIndex = 2
        Me.TreeActiveColumn.Width = 73
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = "TabbedControlGroup1"
        Me.TabGroup.Location = New System.Drawing.Point(0, 0)
        Me.TabGroup.Name = "TabbedControlGroup1"
        Me.TabGroup.SelectedTabPage = Me.GridGroup
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(849, 345)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridGroup, Me.TreeGroup})
        Me.TabGroup.Text = "TabbedControlGroup1"
        '
        'GridGroup
        '
        Me.GridGroup.CustomizationFormText = "Visualizzazione griglia"
        Me.GridGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.GridGroup.Location = New System.Drawing.Point(0, 0)
        Me.GridGroup.Name = "Visualizzazione griglia"
        Me.GridGroup.Size = New System.Drawing.Size(825, 299)
        Me.GridGroup.Text = "tabella piatta"
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "Griglia risultati ricerca"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "Griglia risultati ricerca"
        Me.GridItem.Size = New System.Drawing.Size(825, 299)
        Me.GridItem.Text = "Griglia risultati ricerca"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'TreeGroup
        '
        Me.TreeGroup.CustomizationFormText = "Visualizzazione carte"
        Me.TreeGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TreeItem})
        Me.TreeGroup.Location = New System.Drawing.Point(0, 0)
        Me.TreeGroup.Name = "Visualizzazione carte"
        Me.TreeGroup.Size = New System.Drawing.Size(825, 299)
        Me.TreeGroup.Text = "tabella gerarchica"
        '
        'TreeItem
        '
        Me.TreeItem.Control = Me.TreeList
        Me.TreeItem.CustomizationFormText = "Griglia risultati ricerca"
        Me.TreeItem.Location = New System.Drawing.Point(0, 0)
        Me.TreeItem.Name = "Griglia risultati ricerca"
        Me.TreeItem.Size = New System.Drawing.Size(825, 299)
        Me.TreeItem.Text = "Griglia risultati ricerca"
        Me.TreeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TreeItem.TextToControlDistance = 0
        Me.TreeItem.TextVisible = False
        '
        'CategoryManagerForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "CategoryManagerForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SlugColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CaptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeIdColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeCodeColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeNameColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeSlugColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeDescriptionColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeOrderColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeCaptionColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeActiveColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents TreeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TreeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActiveColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
