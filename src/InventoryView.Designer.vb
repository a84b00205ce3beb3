<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryView
    Inherits DevExpress.XtraEditors.XtraUserControl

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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryView))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Inventory = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenContainerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchControl = New DevExpress.XtraEditors.SearchControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SortColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ButtonColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OpenContainerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RepositoryTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Inventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenContainerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Inventory
        '
        Me.Inventory.ObjectType = GetType(CALTEVEX.COM.dati.inventario)
        Me.Inventory.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.DetailButton)
        Me.LayoutControl.Controls.Add(Me.OpenContainerButton)
        Me.LayoutControl.Controls.Add(Me.FilterButton)
        Me.LayoutControl.Controls.Add(Me.SearchControl)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "__nlayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-518, 269, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(753, 360)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "__nlayoutControl1"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.percentage16
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PrintButton.Location = New System.Drawing.Point(12, 12)
        Me.PrintButton.Name = "__nBtnFinestraSconti"
        Me.PrintButton.Size = New System.Drawing.Size(87, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        ToolTipTitleItem1.Text = "Pannello sconti"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Apre una nuova finestra e permette di programmare in anticipo degli sconti sui pr" & _
    "odotti selezionati"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.PrintButton.SuperTip = SuperToolTip1
        Me.PrintButton.TabIndex = 19
        '
        'DetailButton
        '
        Me.DetailButton.Image = ImageResources.OkIcon
        Me.DetailButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DetailButton.Location = New System.Drawing.Point(103, 12)
        Me.DetailButton.Name = "__nBtnTopComboProdotti"
        Me.DetailButton.Size = New System.Drawing.Size(80, 38)
        Me.DetailButton.StyleController = Me.LayoutControl
        ToolTipTitleItem2.Text = "Converti in excel"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Permette di esportare in formato .xls la tabella visualizzata"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DetailButton.SuperTip = SuperToolTip2
        Me.DetailButton.TabIndex = 18
        '
        'OpenContainerButton
        '
        Me.OpenContainerButton.Image = ImageResources.CancelIcon
        Me.OpenContainerButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenContainerButton.Location = New System.Drawing.Point(258, 12)
        Me.OpenContainerButton.Name = "__nBtnTopListino"
        Me.OpenContainerButton.Size = New System.Drawing.Size(42, 38)
        Me.OpenContainerButton.StyleController = Me.LayoutControl
        ToolTipTitleItem3.Text = "Inserimento un prodotto"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OpenContainerButton.SuperTip = SuperToolTip3
        Me.OpenContainerButton.TabIndex = 17
        '
        'FilterButton
        '
        Me.FilterButton.Image = CType(resources.GetObject("__nBtnRepartiProdotti.Image"), System.Drawing.Image)
        Me.FilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FilterButton.Location = New System.Drawing.Point(187, 12)
        Me.FilterButton.Name = "__nBtnRepartiProdotti"
        Me.FilterButton.Size = New System.Drawing.Size(67, 38)
        Me.FilterButton.StyleController = Me.LayoutControl
        ToolTipTitleItem4.Text = "Assegnazione reparti"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "bottone non implementato"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.FilterButton.SuperTip = SuperToolTip4
        Me.FilterButton.TabIndex = 6
        '
        'SearchControl
        '
        Me.SearchControl.Client = Me.GridControl
        Me.SearchControl.Location = New System.Drawing.Point(304, 12)
        Me.SearchControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchControl.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl.Name = "__nSearchControl1"
        Me.SearchControl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchControl.Properties.Appearance.Options.UseFont = True
        Me.SearchControl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.cerca_annulla16, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.cerca16, True, True)})
        Me.SearchControl.Properties.Client = Me.GridControl
        Me.SearchControl.Properties.FindDelay = 1500
        Me.SearchControl.Properties.NullValuePrompt = "inserisci qui il barcode da ricercare ..."
        Me.SearchControl.Size = New System.Drawing.Size(437, 27)
        Me.SearchControl.StyleController = Me.LayoutControl
        Me.SearchControl.TabIndex = 16
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Inventory
        Me.GridControl.Location = New System.Drawing.Point(12, 54)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "__nGridControl_inv_mag"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SupplierLookUp, Me.RepositoryTextEdit})
        Me.GridControl.Size = New System.Drawing.Size(729, 294)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DescriptionColumn, Me.SortColumn, Me.QuantityColumn, Me.ValueColumn, Me.TotalColumn, Me.ButtonColumn, Me.LookUpColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "__nGridView_inv_mag"
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.SortColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "produttore"
        Me.DescriptionColumn.Name = "__narticolo_id"
        Me.DescriptionColumn.OptionsColumn.AllowEdit = False
        Me.DescriptionColumn.OptionsColumn.ReadOnly = True
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 305
        '
        'SortColumn
        '
        Me.SortColumn.FieldName = "codici_agg"
        Me.SortColumn.Name = "__ncodici_agg"
        Me.SortColumn.OptionsColumn.AllowEdit = False
        Me.SortColumn.OptionsColumn.ReadOnly = True
        Me.SortColumn.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.SortColumn.Visible = True
        Me.SortColumn.VisibleIndex = 0
        Me.SortColumn.Width = 89
        '
        'QuantityColumn
        '
        Me.QuantityColumn.FieldName = "articolo_alias"
        Me.QuantityColumn.Name = "__narticolo_alias"
        Me.QuantityColumn.OptionsColumn.AllowEdit = False
        Me.QuantityColumn.OptionsColumn.ReadOnly = True
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 2
        Me.QuantityColumn.Width = 61
        '
        'ValueColumn
        '
        Me.ValueColumn.FieldName = "reparto"
        Me.ValueColumn.Name = "__nreparto"
        Me.ValueColumn.OptionsColumn.AllowEdit = False
        Me.ValueColumn.OptionsColumn.ReadOnly = True
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 3
        Me.ValueColumn.Width = 77
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = "qta."
        Me.TotalColumn.FieldName = "Quantita"
        Me.TotalColumn.Name = "__nQuantita"
        Me.TotalColumn.OptionsColumn.AllowEdit = False
        Me.TotalColumn.OptionsColumn.ReadOnly = True
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 4
        Me.TotalColumn.Width = 84
        '
        'ButtonColumn
        '
        Me.ButtonColumn.ColumnEdit = Me.RepositoryTextEdit
        Me.ButtonColumn.FieldName = "unita_di_misura"
        Me.ButtonColumn.Name = "__nUnitaDiMisura"
        Me.ButtonColumn.Visible = True
        Me.ButtonColumn.VisibleIndex = 5
        Me.ButtonColumn.Width = 95
        '
        'LookUpColumn
        '
        Me.LookUpColumn.Caption = "produttore"
        Me.LookUpColumn.ColumnEdit = Me.SupplierLookUp
        Me.LookUpColumn.FieldName = "Produttore.id_produttore"
        Me.LookUpColumn.Name = "__nudm"
        '
        'SupplierLookUp
        '
        Me.SupplierLookUp.AutoHeight = False
        Me.SupplierLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id_produttore", "produttore", 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "produttore", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Indirizzo", "Indirizzo", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierLookUp.DataSource = Me.Producers
        Me.SupplierLookUp.DisplayMember = "descrizione"
        Me.SupplierLookUp.Name = "__nrepositoryItemLookUpEdit1"
        Me.SupplierLookUp.ValueMember = "id_produttore"
        '
        'Producers
        '
        Me.Producers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Producers.Session = Me.Session
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "__nLayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.SearchItem, Me.OpenContainerItem, Me.DetailItem, Me.FilterItem, Me.PrintItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "__nLayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(753, 360)
        Me.RootGroup.Text = "__nLayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "__nLayoutControlItem_griglia"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "__nLayoutControlItem_griglia"
        Me.GridItem.Size = New System.Drawing.Size(733, 298)
        Me.GridItem.Text = "__nLayoutControlItem_griglia"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchControl
        Me.SearchItem.CustomizationFormText = "__nLayoutControlItem2"
        Me.SearchItem.Location = New System.Drawing.Point(292, 0)
        Me.SearchItem.Name = "__nLayoutControlItem2"
        Me.SearchItem.Size = New System.Drawing.Size(441, 42)
        Me.SearchItem.Text = "__nLayoutControlItem2"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'OpenContainerItem
        '
        Me.OpenContainerItem.Control = Me.OpenContainerButton
        Me.OpenContainerItem.CustomizationFormText = "__nLayoutControlItem1"
        Me.OpenContainerItem.Location = New System.Drawing.Point(246, 0)
        Me.OpenContainerItem.Name = "__nLayoutControlItem1"
        Me.OpenContainerItem.Size = New System.Drawing.Size(46, 42)
        Me.OpenContainerItem.Text = "__nLayoutControlItem1"
        Me.OpenContainerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OpenContainerItem.TextToControlDistance = 0
        Me.OpenContainerItem.TextVisible = False
        '
        'DetailItem
        '
        Me.DetailItem.Control = Me.DetailButton
        Me.DetailItem.CustomizationFormText = "__nLayoutControlItem3"
        Me.DetailItem.Location = New System.Drawing.Point(91, 0)
        Me.DetailItem.Name = "__nLayoutControlItem3"
        Me.DetailItem.Size = New System.Drawing.Size(84, 42)
        Me.DetailItem.Text = "__nLayoutControlItem3"
        Me.DetailItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DetailItem.TextToControlDistance = 0
        Me.DetailItem.TextVisible = False
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterButton
        Me.FilterItem.CustomizationFormText = "__nLayoutControlItem4"
        Me.FilterItem.Location = New System.Drawing.Point(175, 0)
        Me.FilterItem.Name = "__nLayoutControlItem4"
        Me.FilterItem.Size = New System.Drawing.Size(71, 42)
        Me.FilterItem.Text = "__nLayoutControlItem4"
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "__nLayoutControlItem7"
        Me.PrintItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintItem.Name = "__nLayoutControlItem7"
        Me.PrintItem.Size = New System.Drawing.Size(91, 42)
        Me.PrintItem.Text = "__nLayoutControlItem7"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'RepositoryTextEdit
        '
        Me.RepositoryTextEdit.AutoHeight = False
        Me.RepositoryTextEdit.Name = "__nRepositoryItemTextEdit3"
        '
        'InventoryView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "gestione_inventario_magazzino"
        Me.Size = New System.Drawing.Size(753, 360)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Inventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenContainerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Inventory As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchControl As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SortColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ButtonColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OpenContainerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenContainerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents LookUpColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
