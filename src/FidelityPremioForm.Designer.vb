<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FidelityPremioForm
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
        Me.PremiItems = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RefColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PointsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ItemColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArticleItems = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PremiItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.PremiItems
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "fidelityPremioGridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusEditor})
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'PremiItems
        '
        Me.PremiItems.ObjectType = GetType(CALTEVEX.COM.dati.fidelityPremio)
        Me.PremiItems.Session = Me.DataSession
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.RefColumn, Me.CodeColumn, Me.NameColumn, Me.DateColumn, Me.AmountColumn, Me.DescriptionColumn, Me.PointsColumn, Me.StatusColumn, Me.ItemColumn, Me.ArticleColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "fidelityPremioGridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = "KEY"
        Me.KeyColumn.Name = "Column_KEY"
        '
        'RefColumn
        '
        Me.RefColumn.FieldName = "GID"
        Me.RefColumn.Name = "Column_GID"
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "descrizione"
        Me.CodeColumn.Name = "Column_descrizione"
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "codice"
        Me.NameColumn.Name = "Column_codice"
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = "puntiRichiesti"
        Me.DateColumn.Name = "Column_puntiRichiesti"
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 2
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = "premio"
        Me.AmountColumn.DisplayFormat.FormatString = "c2"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "prezzo"
        Me.AmountColumn.Name = "Column_nomeCliente"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 3
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "considerati"
        Me.DescriptionColumn.FieldName = "considerati"
        Me.DescriptionColumn.Name = "Column_considerati"
        Me.DescriptionColumn.OptionsColumn.ReadOnly = True
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 4
        '
        'PointsColumn
        '
        Me.PointsColumn.Caption = "riscossi"
        Me.PointsColumn.DisplayFormat.FormatString = "n0"
        Me.PointsColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PointsColumn.FieldName = "nrRiscossi"
        Me.PointsColumn.Name = "Column_utilizzati"
        Me.PointsColumn.OptionsColumn.ReadOnly = True
        Me.PointsColumn.Visible = True
        Me.PointsColumn.VisibleIndex = 5
        '
        'StatusColumn
        '
        Me.StatusColumn.ColumnEdit = Me.StatusEditor
        Me.StatusColumn.FieldName = "cartellino"
        Me.StatusColumn.Name = "Column_centravoliPromo"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 1
        '
        'StatusEditor
        '
        Me.StatusEditor.AutoHeight = False
        Me.StatusEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusEditor.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("mai", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("semplice", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ibrido", CType(2, Short), -1)})
        Me.StatusEditor.Name = "RepositoryItemImageComboBox1"
        '
        'ItemColumn
        '
        Me.ItemColumn.Caption = "rimanenti"
        Me.ItemColumn.FieldName = "nrDisponibili"
        Me.ItemColumn.Name = "Column_disponibili"
        '
        'ArticleColumn
        '
        Me.ArticleColumn.Caption = "note"
        Me.ArticleColumn.FieldName = "note"
        Me.ArticleColumn.Name = "Column_note"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(849, 345)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ArticleItems
        '
        Me.ArticleItems.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleItems.Session = Me.DataSession
        '
        'Appearance
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        '
        'FidelityPremioForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "fidelityPremiForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PremiItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PremiItems As DevExpress.Xpo.XPCollection
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RefColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleItems As DevExpress.Xpo.XPCollection
    Friend WithEvents StatusEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PointsColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
