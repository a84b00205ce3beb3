<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MerceologicheListForm
    Inherits PageHostControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ItemGrid = New DevExpress.XtraGrid.GridControl
        Me.MerceologicheItems = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ItemView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CaptionColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColorEdit = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
        Me.FormLayout = New DevExpress.XtraLayout.LayoutControl
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MerceologicheItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Size = New System.Drawing.Size(849, 59)
        '
        'ItemGrid
        '
        Me.ItemGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemGrid.DataSource = Me.MerceologicheItems
        Me.ItemGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemGrid.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ItemGrid.Location = New System.Drawing.Point(12, 4)
        Me.ItemGrid.MainView = Me.ItemView
        Me.ItemGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemGrid.Name = "GridControl"
        Me.ItemGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ColorEdit})
        Me.ItemGrid.Size = New System.Drawing.Size(825, 367)
        Me.ItemGrid.TabIndex = 5
        Me.ItemGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemView})
        '
        'MerceologicheItems
        '
        Me.MerceologicheItems.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.MerceologicheItems.Session = Me.DataSession
        '
        'ItemView
        '
        Me.ItemView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ItemView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemView.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ItemView.Appearance.Row.Options.UseFont = True
        Me.ItemView.Appearance.ViewCaption.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ItemView.Appearance.ViewCaption.Options.UseFont = True
        Me.ItemView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.DescriptionColumn, Me.CategoryColumn, Me.StatusColumn, Me.NoteColumn, Me.CaptionColumn, Me.ColorColumn})
        Me.ItemView.GridControl = Me.ItemGrid
        Me.ItemView.Name = "GridView1"
        Me.ItemView.OptionsView.ShowGroupPanel = False
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "idMerceologica"
        Me.CodeColumn.Name = "col_codice"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 242
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "col_descrizione"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 1358
        '
        'CategoryColumn
        '
        Me.CategoryColumn.FieldName = "dataUltimaModifica"
        Me.CategoryColumn.Name = "GridColumn1"
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = "SysRowId"
        Me.StatusColumn.Name = "GridColumn2"
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = "gid"
        Me.NoteColumn.Name = "GridColumn3"
        '
        'CaptionColumn
        '
        Me.CaptionColumn.Caption = "Icona"
        Me.CaptionColumn.FieldName = "Icona"
        Me.CaptionColumn.Name = "GridColumn5"
        '
        'ColorColumn
        '
        Me.ColorColumn.ColumnEdit = Me.ColorEdit
        Me.ColorColumn.FieldName = "Colore"
        Me.ColorColumn.Name = "GridColumn6"
        '
        'ColorEdit
        '
        Me.ColorEdit.AutoHeight = False
        Me.ColorEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit.Name = "RepositoryItemColorEdit1"
        '
        'FormLayout
        '
        Me.FormLayout.Controls.Add(Me.ItemGrid)
        Me.FormLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormLayout.Location = New System.Drawing.Point(0, 59)
        Me.FormLayout.Name = "LayoutControl1"
        Me.FormLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1038, 237, 250, 350)
        Me.FormLayout.Root = Me.RootGroup
        Me.FormLayout.Size = New System.Drawing.Size(849, 383)
        Me.FormLayout.TabIndex = 6
        Me.FormLayout.Text = "LayoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 10)
        Me.RootGroup.Size = New System.Drawing.Size(849, 383)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ItemGrid
        Me.GridItem.CustomizationFormText = "GridControl"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "GridControl"
        Me.GridItem.Size = New System.Drawing.Size(829, 371)
        Me.GridItem.Text = "GridControl"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'MerceologicheListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FormLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "MerceologicheListForm"
        Me.Size = New System.Drawing.Size(849, 442)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.FormLayout, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MerceologicheItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FormLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FormLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MerceologicheItems As DevExpress.Xpo.XPCollection
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CaptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorEdit As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
End Class
