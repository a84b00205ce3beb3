<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DepartmentsForm
    Inherits PageHostControl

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
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.DepartmentList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDefault = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DefaultCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColumnFourth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnFifth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnSixth = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetTopPanel
        '
        Me.GetTopPanel.Size = New System.Drawing.Size(821, 59)
        '
        'MainGrid
        '
        Me.MainGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainGrid.DataSource = Me.DepartmentList
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.MainGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGrid.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.MainGrid.Location = New System.Drawing.Point(0, 59)
        Me.MainGrid.MainView = Me.GridView
        Me.MainGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGrid.Name = "GridControl"
        Me.MainGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.DefaultCheckEdit})
        Me.MainGrid.Size = New System.Drawing.Size(821, 314)
        Me.MainGrid.TabIndex = 5
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'DepartmentList
        '
        Me.DepartmentList.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.DepartmentList.Session = Me.GetDataSession
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("open sans", 10.0!)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("open sans", 10.0!)
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Appearance.ViewCaption.Font = New System.Drawing.Font("open sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnCode, Me.ColumnDescription, Me.ColumnDefault, Me.ColumnFourth, Me.ColumnFifth, Me.ColumnSixth})
        Me.GridView.GridControl = Me.MainGrid
        Me.GridView.Name = "gvList"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ColumnCode
        '
        Me.ColumnCode.FieldName = "idDipartimento"
        Me.ColumnCode.Name = "colIdDipartimento"
        Me.ColumnCode.Visible = True
        Me.ColumnCode.VisibleIndex = 0
        Me.ColumnCode.Width = 113
        '
        'ColumnDescription
        '
        Me.ColumnDescription.FieldName = "descrizione"
        Me.ColumnDescription.Name = "colDescrizione"
        Me.ColumnDescription.Visible = True
        Me.ColumnDescription.VisibleIndex = 1
        Me.ColumnDescription.Width = 461
        '
        'ColumnDefault
        '
        Me.ColumnDefault.Caption = "(Default)"
        Me.ColumnDefault.ColumnEdit = Me.DefaultCheckEdit
        Me.ColumnDefault.FieldName = "isDefault"
        Me.ColumnDefault.Name = "colIsDefault"
        Me.ColumnDefault.Visible = True
        Me.ColumnDefault.VisibleIndex = 2
        Me.ColumnDefault.Width = 112
        '
        'DefaultCheckEdit
        '
        Me.DefaultCheckEdit.AutoHeight = False
        Me.DefaultCheckEdit.Caption = "(Default)"
        Me.DefaultCheckEdit.Name = "CheckOption"
        '
        'ColumnFourth
        '
        Me.ColumnFourth.FieldName = "nazione.descrizione"
        Me.ColumnFourth.Name = "colGidNazione"
        '
        'ColumnFifth
        '
        Me.ColumnFifth.FieldName = "nazione.gid"
        Me.ColumnFifth.Name = "filtraNazione"
        '
        'ColumnSixth
        '
        Me.ColumnSixth.FieldName = "gid"
        Me.ColumnSixth.Name = "coid"
        '
        'DepartmentsForm
        '
        Me.Appearance.Font = New System.Drawing.Font("open sans", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainGrid)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "DepartmentsForm"
        Me.Size = New System.Drawing.Size(821, 373)
        Me.Controls.SetChildIndex(Me.GetTopPanel, 0)
        Me.Controls.SetChildIndex(Me.MainGrid, 0)
        CType(Me.GetDataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColumnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDefault As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DefaultCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents DepartmentList As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnFourth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnFifth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSixth As DevExpress.XtraGrid.Columns.GridColumn
End Class
