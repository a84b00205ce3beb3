<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CustomerTypesForm
    Inherits PageHostControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Richiesto da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.CustomerTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ListinoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceLists = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PriceListLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceLists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.SetFirstButtonEnabled(False)
        Me.TopPanel.SetSeventhButtonEnabled(False)
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.CustomerTypes
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PriceListLookup})
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'CustomerTypes
        '
        Me.CustomerTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoCliente)
        Me.CustomerTypes.Session = Me.GetDataSession()
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DescriptionColumn, Me.IdColumn, Me.StatusColumn, Me.KeyColumn, Me.ListinoColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Descrizione"
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "DescriptionColumn"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 437
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "IdColumn"
        Me.IdColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.IdColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = "statoRecord"
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 2
        Me.StatusColumn.Width = 158
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = "internal_row_id"
        Me.KeyColumn.Name = "KeyColumn"
        '
        'ListinoColumn
        '
        Me.ListinoColumn.ColumnEdit = Me.PriceListLookup
        Me.ListinoColumn.FieldName = "listino"
        Me.ListinoColumn.Name = "ListinoColumn"
        Me.ListinoColumn.Visible = True
        Me.ListinoColumn.VisibleIndex = 1
        Me.ListinoColumn.Width = 232
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "RootGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "GridItem"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "GridItem"
        Me.GridItem.Size = New System.Drawing.Size(849, 345)
        Me.GridItem.Text = "GridItem"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'PriceLists
        '
        Me.PriceLists.ObjectType = GetType(CALTEVEX.COM.dati.listino)
        Me.PriceLists.Session = Me.GetDataSession()
        '
        'PriceListLookup
        '
        Me.PriceListLookup.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PriceListLookup.AutoHeight = False
        Me.PriceListLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PriceListLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PriceListLookup.DataSource = Me.PriceLists
        Me.PriceListLookup.DisplayMember = "descrizione"
        Me.PriceListLookup.Name = "PriceListLookup"
        Me.PriceListLookup.NullText = "Selezionare Listino"
        Me.PriceListLookup.ValueMember = "gid"
        '
        'CustomerTypesForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "CustomerTypesForm"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceLists, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListLookup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents CustomerTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ListinoColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceLists As DevExpress.Xpo.XPCollection
    Friend WithEvents PriceListLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
