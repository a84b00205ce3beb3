<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceListForm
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.PriceLists = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FirstVisibleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondVisibleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.TypeEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceLists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.PriceLists
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 59)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "gridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusEditor, Me.TypeEditor})
        Me.GridControl.Size = New System.Drawing.Size(869, 365)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'PriceLists
        '
        Me.PriceLists.ObjectType = GetType(CALTEVEX.COM.dati.listino)
        Me.PriceLists.Session = Me.DataSession
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.DescriptionColumn, Me.FirstVisibleColumn, Me.SecondVisibleColumn, Me.ImageColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "gridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "codice"
        Me.CodeColumn.Name = "gridColumn1"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "gridColumn2"
        '
        'FirstVisibleColumn
        '
        Me.FirstVisibleColumn.FieldName = "servizioRist"
        Me.FirstVisibleColumn.Name = "gridColumn4"
        Me.FirstVisibleColumn.Visible = True
        Me.FirstVisibleColumn.VisibleIndex = 0
        '
        'SecondVisibleColumn
        '
        Me.SecondVisibleColumn.FieldName = "descrizioneAlt"
        Me.SecondVisibleColumn.Name = "gridColumn5"
        Me.SecondVisibleColumn.Visible = True
        Me.SecondVisibleColumn.VisibleIndex = 1
        '
        'ImageColumn
        '
        Me.ImageColumn.ColumnEdit = Me.StatusEditor
        Me.ImageColumn.FieldName = "usaPrezziIvati"
        Me.ImageColumn.Name = "gridColumn3"
        Me.ImageColumn.Visible = True
        Me.ImageColumn.VisibleIndex = 2
        '
        'StatusEditor
        '
        Me.StatusEditor.AutoHeight = False
        Me.StatusEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusEditor.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("NO", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("SI", CType(1, Short), -1)})
        Me.StatusEditor.Name = "usaPrezziIvatiRIC"
        '
        'TypeEditor
        '
        Me.TypeEditor.AutoHeight = False
        Me.TypeEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeEditor.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tutti", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cliente", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tavolo", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Fattorino", CType(3, Short), -1)})
        Me.TypeEditor.Name = "tipoClientiRIC"
        '
        'PriceListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Name = "PriceListForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.GridControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceLists, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PriceLists As DevExpress.Xpo.XPCollection
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FirstVisibleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondVisibleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents TypeEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox


End Class
