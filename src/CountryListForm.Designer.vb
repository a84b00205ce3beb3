<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CountryListForm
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

    ' NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    ' Può essere modificata in Progettazione Windows Form.  
    ' Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Countries = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CountryGrid = New DevExpress.XtraGrid.GridControl()
        Me.CountryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RegionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ModifiedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Countries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Countries
        '
        Me.Countries.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.Countries.Session = Me.DataSession
        '
        'CountryGrid
        '
        Me.CountryGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.CountryGrid.DataSource = Me.Countries
        Me.CountryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CountryGrid.Location = New System.Drawing.Point(0, 59)
        Me.CountryGrid.MainView = Me.CountryView
        Me.CountryGrid.Name = "GridControl1"
        Me.CountryGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CodeEditor})
        Me.CountryGrid.Size = New System.Drawing.Size(869, 365)
        Me.CountryGrid.TabIndex = 1
        Me.CountryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CountryView})
        '
        'CountryView
        '
        Me.CountryView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.NameColumn, Me.DescriptionColumn, Me.RegionColumn, Me.ModifiedColumn, Me.CodeColumn})
        Me.CountryView.GridControl = Me.CountryGrid
        Me.CountryView.Name = "GridView1"
        Me.CountryView.OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "GridColumn1"
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "dataUltimaModifica"
        Me.NameColumn.Name = "GridColumn2"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "GridColumn4"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 672
        '
        'RegionColumn
        '
        Me.RegionColumn.Caption = "Predefinita"
        Me.RegionColumn.FieldName = "isDefault"
        Me.RegionColumn.Name = "GridColumn7"
        Me.RegionColumn.Visible = True
        Me.RegionColumn.VisibleIndex = 2
        Me.RegionColumn.Width = 179
        '
        'ModifiedColumn
        '
        Me.ModifiedColumn.FieldName = "invioPosta"
        Me.ModifiedColumn.Name = "GridColumn8"
        '
        'CodeColumn
        '
        Me.CodeColumn.ColumnEdit = Me.CodeEditor
        Me.CodeColumn.FieldName = "percentuale"
        Me.CodeColumn.Name = "GridColumn9"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 1
        '
        'CodeEditor
        '
        Me.CodeEditor.AutoHeight = False
        Me.CodeEditor.MaxLength = 2
        Me.CodeEditor.Name = "RepositoryItemTextEdit1"
        '
        'CountryListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CountryGrid)
        Me.Name = "CountryListForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.CountryGrid, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Countries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Countries As DevExpress.Xpo.XPCollection
    Friend WithEvents CountryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CountryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RegionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ModifiedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class
