<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenreForm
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HostItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Genres = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ItemCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemDetailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemCountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HostItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Genres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' LayoutControl1
        ' 
        Me.LayoutControl.Controls.Add(Me.GridControl1)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        ' 
        ' GridControl1
        ' 
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.Genres
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(845, 341)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        ' 
        ' GridView1
        ' 
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ItemCodeColumn, Me.ItemNameColumn, Me.ItemTypeColumn, Me.ItemDetailColumn, Me.ItemCountColumn})
        Me.GridView.GridControl = Me.GridControl1
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowGroupPanel = False
        ' 
        ' Root
        ' 
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HostItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        Me.HostItem.Control = Me.GridControl1
        Me.HostItem.CustomizationFormText = "LayoutControlItem1"
        Me.HostItem.Location = New System.Drawing.Point(0, 0)
        Me.HostItem.Name = "LayoutControlItem1"
        Me.HostItem.Size = New System.Drawing.Size(849, 345)
        Me.HostItem.Text = "LayoutControlItem1"
        Me.HostItem.TextSize = New System.Drawing.Size(0, 0)
        Me.HostItem.TextToControlDistance = 0
        Me.HostItem.TextVisible = False
        ' 
        ' Genres
        ' 
        Me.Genres.ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.Genres.Session = Me.DataSession
        ' 
        ' GridColumn1
        ' 
        Me.ItemCodeColumn.FieldName = "descrizione"
        Me.ItemCodeColumn.Name = "GridColumn1"
        Me.ItemCodeColumn.Visible = True
        Me.ItemCodeColumn.VisibleIndex = 0
        ' 
        ' GridColumn2
        ' 
        Me.ItemNameColumn.FieldName = "sorgente"
        Me.ItemNameColumn.Name = "GridColumn2"
        ' 
        ' GridColumn3
        ' 
        Me.ItemTypeColumn.FieldName = "pos"
        Me.ItemTypeColumn.Name = "GridColumn3"
        ' 
        ' GridColumn4
        ' 
        Me.ItemDetailColumn.FieldName = "ts"
        Me.ItemDetailColumn.Name = "GridColumn4"
        Me.ItemDetailColumn.Visible = True
        Me.ItemDetailColumn.VisibleIndex = 3
        ' 
        ' GridColumn_tipoAttributo
        ' 
        Me.ItemCountColumn.FieldName = "tipoAttributo"
        Me.ItemCountColumn.Name = "GridColumn_tipoAttributo"
        Me.ItemCountColumn.Visible = True
        Me.ItemCountColumn.VisibleIndex = 4
        ' 
        ' GenreForm
        ' 
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0F)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0F, 17.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "GenreForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HostItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Genres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HostItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Genres As DevExpress.Xpo.XPCollection
    Friend WithEvents ItemCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemDetailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemCountColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
