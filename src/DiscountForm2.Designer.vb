<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountForm2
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.DiscountSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ProducerSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CategorySource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DiscountValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NumericEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MinQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaxQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountOneColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountTwoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountThreeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountFourColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountFiveColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountSixColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategorySource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-409, 278, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.DiscountSource
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl2"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ProducerLookup, Me.CategoryLookup, Me.NumericEditor})
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'DiscountSource
        '
        Me.DiscountSource.ObjectType = GetType(CALTEVEX.COM.dati.sconto)
        Me.DiscountSource.Session = Me.DataSession
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.NameColumn, Me.IdColumn, Me.ProducerColumn, Me.CategoryColumn, Me.DiscountValueColumn, Me.QuantityColumn, Me.MinQuantityColumn, Me.MaxQuantityColumn, Me.DiscountOneColumn, Me.DiscountTwoColumn, Me.DiscountThreeColumn, Me.DiscountFourColumn, Me.DiscountFiveColumn, Me.DiscountSixColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView2"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.CodeColumn.Name = "grcId"
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "dataCreazione"
        Me.NameColumn.Name = "GridColumn4"
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "gridColumnCodice"
        '
        'ProducerColumn
        '
        Me.ProducerColumn.ColumnEdit = Me.ProducerLookup
        Me.ProducerColumn.FieldName = "produttore"
        Me.ProducerColumn.Name = "gridColumnDescrizione"
        Me.ProducerColumn.OptionsColumn.AllowEdit = False
        Me.ProducerColumn.Visible = True
        Me.ProducerColumn.VisibleIndex = 0
        Me.ProducerColumn.Width = 219
        '
        'ProducerLookup
        '
        Me.ProducerLookup.AutoHeight = False
        Me.ProducerLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Codice", "Codice", 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid_produttore", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerLookup.DataSource = Me.ProducerSource
        Me.ProducerLookup.DisplayMember = "descrizione"
        Me.ProducerLookup.Name = "RepositoryItemLookUpEdit1"
        Me.ProducerLookup.NullText = "Seleziona un produttore"
        Me.ProducerLookup.ValueMember = "gid"
        '
        'ProducerSource
        '
        Me.ProducerSource.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.ProducerSource.Session = Me.DataSession
        '
        'CategoryColumn
        '
        Me.CategoryColumn.ColumnEdit = Me.CategoryLookup
        Me.CategoryColumn.FieldName = "merceologica"
        Me.CategoryColumn.Name = "gridColumnCodiceProduttore"
        Me.CategoryColumn.OptionsColumn.AllowEdit = False
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 1
        Me.CategoryColumn.Width = 159
        '
        'CategoryLookup
        '
        Me.CategoryLookup.AutoHeight = False
        Me.CategoryLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Codice", "Codice", 60, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.DataSource = Me.CategorySource
        Me.CategoryLookup.DisplayMember = "descrizione"
        Me.CategoryLookup.Name = "RepositoryItemLookUpEdit2"
        Me.CategoryLookup.NullText = "seleziona una merceologica"
        Me.CategoryLookup.ValueMember = "gid"
        '
        'CategorySource
        '
        Me.CategorySource.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.CategorySource.Session = Me.DataSession
        '
        'DiscountValueColumn
        '
        Me.DiscountValueColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountValueColumn.FieldName = "percentualeSconto1"
        Me.DiscountValueColumn.Name = "GridColumn1"
        Me.DiscountValueColumn.Visible = True
        Me.DiscountValueColumn.VisibleIndex = 2
        Me.DiscountValueColumn.Width = 46
        '
        'NumericEditor
        '
        Me.NumericEditor.AutoHeight = False
        Me.NumericEditor.DisplayFormat.FormatString = "n2"
        Me.NumericEditor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NumericEditor.EditFormat.FormatString = "n2"
        Me.NumericEditor.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NumericEditor.Name = "repositoryItemCalcEdit"
        '
        'QuantityColumn
        '
        Me.QuantityColumn.ColumnEdit = Me.NumericEditor
        Me.QuantityColumn.FieldName = "percentualeSconto2"
        Me.QuantityColumn.Name = "GridColumn15"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 3
        Me.QuantityColumn.Width = 48
        '
        'MinQuantityColumn
        '
        Me.MinQuantityColumn.ColumnEdit = Me.NumericEditor
        Me.MinQuantityColumn.FieldName = "percentualeSconto3"
        Me.MinQuantityColumn.Name = "GridColumn5"
        Me.MinQuantityColumn.Visible = True
        Me.MinQuantityColumn.VisibleIndex = 4
        Me.MinQuantityColumn.Width = 53
        '
        'MaxQuantityColumn
        '
        Me.MaxQuantityColumn.ColumnEdit = Me.NumericEditor
        Me.MaxQuantityColumn.FieldName = "percentualeSconto4"
        Me.MaxQuantityColumn.Name = "GridColumn6"
        Me.MaxQuantityColumn.Visible = True
        Me.MaxQuantityColumn.VisibleIndex = 5
        Me.MaxQuantityColumn.Width = 55
        '
        'DiscountOneColumn
        '
        Me.DiscountOneColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountOneColumn.FieldName = "percentualeSconto5"
        Me.DiscountOneColumn.Name = "GridColumn7"
        Me.DiscountOneColumn.Visible = True
        Me.DiscountOneColumn.VisibleIndex = 6
        Me.DiscountOneColumn.Width = 45
        '
        'DiscountTwoColumn
        '
        Me.DiscountTwoColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountTwoColumn.FieldName = "percentualeSconto6"
        Me.DiscountTwoColumn.Name = "GridColumn9"
        Me.DiscountTwoColumn.Visible = True
        Me.DiscountTwoColumn.VisibleIndex = 7
        Me.DiscountTwoColumn.Width = 36
        '
        'DiscountThreeColumn
        '
        Me.DiscountThreeColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountThreeColumn.FieldName = "percentualeSconto7"
        Me.DiscountThreeColumn.Name = "GridColumn3"
        Me.DiscountThreeColumn.Visible = True
        Me.DiscountThreeColumn.VisibleIndex = 8
        Me.DiscountThreeColumn.Width = 36
        '
        'DiscountFourColumn
        '
        Me.DiscountFourColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountFourColumn.FieldName = "percentualeSconto8"
        Me.DiscountFourColumn.Name = "GridColumn8"
        Me.DiscountFourColumn.Visible = True
        Me.DiscountFourColumn.VisibleIndex = 9
        Me.DiscountFourColumn.Width = 36
        '
        'DiscountFiveColumn
        '
        Me.DiscountFiveColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountFiveColumn.FieldName = "percentualeSconto9"
        Me.DiscountFiveColumn.Name = "GridColumn2"
        Me.DiscountFiveColumn.Visible = True
        Me.DiscountFiveColumn.VisibleIndex = 10
        Me.DiscountFiveColumn.Width = 36
        '
        'DiscountSixColumn
        '
        Me.DiscountSixColumn.ColumnEdit = Me.NumericEditor
        Me.DiscountSixColumn.FieldName = "percentualeSconto10"
        Me.DiscountSixColumn.Name = "GridColumn10"
        Me.DiscountSixColumn.Visible = True
        Me.DiscountSixColumn.VisibleIndex = 11
        Me.DiscountSixColumn.Width = 58
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridLayoutItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridLayoutItem
        '
        Me.GridLayoutItem.Control = Me.GridControl
        Me.GridLayoutItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.GridLayoutItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridLayoutItem.Size = New System.Drawing.Size(849, 345)
        Me.GridLayoutItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridLayoutItem.TextToControlDistance = 0
        Me.GridLayoutItem.TextVisible = False
        '
        'DiscountForm2
        '
        Me.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "DiscountForm2"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategorySource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DiscountSource As DevExpress.Xpo.XPCollection
    Friend WithEvents ProducerSource As DevExpress.Xpo.XPCollection
    Friend WithEvents CategorySource As DevExpress.Xpo.XPCollection
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DiscountValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NumericEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MinQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MaxQuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountOneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountTwoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountThreeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountFourColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountFiveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountSixColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
