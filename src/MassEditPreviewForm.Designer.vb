<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MassEditPreviewForm
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SparklineItem1 As DevExpress.Sparkline.WinLossSparklineView = New DevExpress.Sparkline.WinLossSparklineView()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PurchasePriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PurchaseVatPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ListPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ListPriceVatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SparklineColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.WebPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WebPriceVatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastModifiedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastEditorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceHistoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SparklineEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ApplyButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintPreviewButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SparklineEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintPreviewButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PrintPreviewButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.ApplyButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.LayoutRoot
        Me.LayoutControl.Size = New System.Drawing.Size(980, 341)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Image = ImageResources.PrintPreviewIcon
        Me.PrintPreviewButton.Location = New System.Drawing.Point(343, 291)
        Me.PrintPreviewButton.Name = "btnPrint"
        Me.PrintPreviewButton.Size = New System.Drawing.Size(311, 38)
        Me.PrintPreviewButton.StyleController = Me.LayoutControl
        Me.PrintPreviewButton.TabIndex = 7
        Me.PrintPreviewButton.Text = "Anteprima di stampa"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 291)
        Me.CancelButton.Name = "btnExcel"
        Me.CancelButton.Size = New System.Drawing.Size(327, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Esporta in EXCEL"
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.OkIcon
        Me.ApplyButton.Location = New System.Drawing.Point(658, 291)
        Me.ApplyButton.Name = "btnCancel"
        Me.ApplyButton.Size = New System.Drawing.Size(310, 38)
        Me.ApplyButton.StyleController = Me.LayoutControl
        Me.ApplyButton.TabIndex = 5
        Me.ApplyButton.Text = "Chiudi"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SparklineEdit, Me.TextEditRepository})
        Me.GridControl.Size = New System.Drawing.Size(956, 275)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ItemCodeColumn, Me.DescriptionColumn, Me.SupplierCodeColumn, Me.CategoryColumn, Me.PurchasePriceColumn, Me.PurchaseVatPriceColumn, Me.ListPriceColumn, Me.ListPriceVatColumn, Me.SparklineColumn, Me.WebPriceColumn, Me.WebPriceVatColumn, Me.StockColumn, Me.UnitColumn, Me.HiddenColumn, Me.LastModifiedColumn, Me.LastEditorColumn, Me.PriceHistoryColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ItemCodeColumn
        '
        Me.ItemCodeColumn.Caption = "Cod. Articolo"
        Me.ItemCodeColumn.FieldName = "idArticolo"
        Me.ItemCodeColumn.Name = "gridColumn"
        Me.ItemCodeColumn.OptionsColumn.ReadOnly = True
        Me.ItemCodeColumn.Visible = True
        Me.ItemCodeColumn.VisibleIndex = 0
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Descrizione"
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "gridColumn60"
        '
        'SupplierCodeColumn
        '
        Me.SupplierCodeColumn.Caption = "codEan"
        Me.SupplierCodeColumn.FieldName = "codEan"
        Me.SupplierCodeColumn.Name = "gridColumn1"
        Me.SupplierCodeColumn.OptionsColumn.ReadOnly = True
        Me.SupplierCodeColumn.Visible = True
        Me.SupplierCodeColumn.VisibleIndex = 1
        '
        'CategoryColumn
        '
        Me.CategoryColumn.Caption = "idArticolo"
        Me.CategoryColumn.FieldName = "idMarchio"
        Me.CategoryColumn.Name = "gridColumn2"
        Me.CategoryColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.CategoryColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'PurchasePriceColumn
        '
        Me.PurchasePriceColumn.Caption = "Prezzo acq.netto"
        Me.PurchasePriceColumn.DisplayFormat.FormatString = "c2"
        Me.PurchasePriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PurchasePriceColumn.FieldName = "prezzoAcquisto"
        Me.PurchasePriceColumn.Name = "gridColumn41"
        Me.PurchasePriceColumn.OptionsColumn.ReadOnly = True
        Me.PurchasePriceColumn.Visible = True
        Me.PurchasePriceColumn.VisibleIndex = 2
        '
        'PurchaseVatPriceColumn
        '
        Me.PurchaseVatPriceColumn.Caption = "Prz vendita Iva esclusa"
        Me.PurchaseVatPriceColumn.DisplayFormat.FormatString = "c2"
        Me.PurchaseVatPriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PurchaseVatPriceColumn.FieldName = "listinoVendita"
        Me.PurchaseVatPriceColumn.Name = "gridColumn40"
        Me.PurchaseVatPriceColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'ListPriceColumn
        '
        Me.ListPriceColumn.Caption = "Prezzo acq.netto nuovo"
        Me.ListPriceColumn.DisplayFormat.FormatString = "c2"
        Me.ListPriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ListPriceColumn.FieldName = "acquistoNettoNuovo"
        Me.ListPriceColumn.Name = "gridColumn39"
        Me.ListPriceColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'ListPriceVatColumn
        '
        Me.ListPriceVatColumn.Caption = "Prz vendita Iva esclusa nuovo"
        Me.ListPriceVatColumn.DisplayFormat.FormatString = "c2"
        Me.ListPriceVatColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ListPriceVatColumn.FieldName = "prezzo"
        Me.ListPriceVatColumn.Name = "gridColumn37"
        Me.ListPriceVatColumn.OptionsColumn.ReadOnly = True
        Me.ListPriceVatColumn.Visible = True
        Me.ListPriceVatColumn.VisibleIndex = 4
        '
        'SparklineColumn
        '
        Me.SparklineColumn.Caption = "Prz vendita iva inc. nuovo"
        Me.SparklineColumn.ColumnEdit = Me.TextEditRepository
        Me.SparklineColumn.DisplayFormat.FormatString = "c2"
        Me.SparklineColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SparklineColumn.FieldName = "venditaIvatoNuovo"
        Me.SparklineColumn.Name = "gridColumn49"
        Me.SparklineColumn.Visible = True
        Me.SparklineColumn.VisibleIndex = 3
        '
        'TextEditRepository
        '
        Me.TextEditRepository.AutoHeight = False
        Me.TextEditRepository.Name = "RepositoryItemTextEdit2"
        '
        'WebPriceColumn
        '
        Me.WebPriceColumn.Caption = "Classe di sconto"
        Me.WebPriceColumn.DisplayFormat.FormatString = ""
        Me.WebPriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
        Me.WebPriceColumn.FieldName = "idClasseDiSconto"
        Me.WebPriceColumn.Name = "gridColumn36"
        Me.WebPriceColumn.Visible = True
        Me.WebPriceColumn.VisibleIndex = 5
        '
        'WebPriceVatColumn
        '
        Me.WebPriceVatColumn.Caption = "Pz. di acq.netto con sconto cl"
        Me.WebPriceVatColumn.DisplayFormat.FormatString = "c2"
        Me.WebPriceVatColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.WebPriceVatColumn.FieldName = "acquistoNettoConScontoClasse"
        Me.WebPriceVatColumn.Name = "gridColumn35"
        Me.WebPriceVatColumn.OptionsColumn.ReadOnly = True
        Me.WebPriceVatColumn.Visible = True
        Me.WebPriceVatColumn.VisibleIndex = 6
        '
        'StockColumn
        '
        Me.StockColumn.Caption = "Quantità minima"
        Me.StockColumn.FieldName = "quantita"
        Me.StockColumn.Name = "gridColumn33"
        Me.StockColumn.OptionsColumn.ReadOnly = True
        Me.StockColumn.Visible = True
        Me.StockColumn.VisibleIndex = 7
        '
        'UnitColumn
        '
        Me.UnitColumn.Caption = "Metri/pezzi"
        Me.UnitColumn.DisplayFormat.FormatString = "n"
        Me.UnitColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.UnitColumn.FieldName = "metriPezzi"
        Me.UnitColumn.Name = "gridColumn32"
        Me.UnitColumn.OptionsColumn.ReadOnly = True
        Me.UnitColumn.Visible = True
        Me.UnitColumn.VisibleIndex = 8
        '
        'HiddenColumn
        '
        Me.HiddenColumn.Caption = "Prezzo iva inclusa"
        Me.HiddenColumn.DisplayFormat.FormatString = "c2"
        Me.HiddenColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.HiddenColumn.FieldName = "prezzoIvato"
        Me.HiddenColumn.Name = "gridColumn34"
        Me.HiddenColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'LastModifiedColumn
        '
        Me.LastModifiedColumn.Caption = "Metri/pezzi acquisto"
        Me.LastModifiedColumn.DisplayFormat.FormatString = "n"
        Me.LastModifiedColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LastModifiedColumn.FieldName = "metriPezziAcq"
        Me.LastModifiedColumn.Name = "gridColumn31"
        Me.LastModifiedColumn.OptionsColumn.ReadOnly = True
        Me.LastModifiedColumn.Visible = True
        Me.LastModifiedColumn.VisibleIndex = 10
        '
        'LastEditorColumn
        '
        Me.LastEditorColumn.Caption = "Vetrina"
        Me.LastEditorColumn.FieldName = "listinoWebIvato"
        Me.LastEditorColumn.Name = "gridColumn48"
        Me.LastEditorColumn.OptionsColumn.ReadOnly = True
        Me.LastEditorColumn.Visible = True
        Me.LastEditorColumn.VisibleIndex = 11
        '
        'PriceHistoryColumn
        '
        Me.PriceHistoryColumn.Caption = "Importo iva"
        Me.PriceHistoryColumn.ColumnEdit = Me.TextEditRepository
        Me.PriceHistoryColumn.DisplayFormat.FormatString = "c2"
        Me.PriceHistoryColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceHistoryColumn.FieldName = "ivaImporto"
        Me.PriceHistoryColumn.Name = "gridColumn30"
        Me.PriceHistoryColumn.Visible = True
        Me.PriceHistoryColumn.VisibleIndex = 9
        '
        'SparklineEdit
        '
        Me.SparklineEdit.Name = "RepositoryItemSparklineEdit1"
        Me.SparklineEdit.View = SparklineItem1
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = "Root"
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.ApplyButtonItem, Me.CancelButtonItem, Me.PrintPreviewButtonItem})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = "Root"
        Me.LayoutRoot.Size = New System.Drawing.Size(980, 341)
        Me.LayoutRoot.Text = "Root"
        Me.LayoutRoot.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "layoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "layoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(960, 279)
        Me.GridItem.Text = "layoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ApplyButtonItem
        '
        Me.ApplyButtonItem.Control = Me.ApplyButton
        Me.ApplyButtonItem.CustomizationFormText = "layoutControlItem2"
        Me.ApplyButtonItem.Location = New System.Drawing.Point(646, 279)
        Me.ApplyButtonItem.Name = "layoutControlItem2"
        Me.ApplyButtonItem.Size = New System.Drawing.Size(314, 42)
        Me.ApplyButtonItem.Text = "layoutControlItem2"
        Me.ApplyButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ApplyButtonItem.TextToControlDistance = 0
        Me.ApplyButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem11"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 279)
        Me.CancelButtonItem.Name = "LayoutControlItem11"
        Me.CancelButtonItem.Size = New System.Drawing.Size(331, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem11"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'PrintPreviewButtonItem
        '
        Me.PrintPreviewButtonItem.Control = Me.PrintPreviewButton
        Me.PrintPreviewButtonItem.CustomizationFormText = "layoutControlItem3"
        Me.PrintPreviewButtonItem.Location = New System.Drawing.Point(331, 279)
        Me.PrintPreviewButtonItem.Name = "layoutControlItem3"
        Me.PrintPreviewButtonItem.Size = New System.Drawing.Size(315, 42)
        Me.PrintPreviewButtonItem.Text = "layoutControlItem3"
        Me.PrintPreviewButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewButtonItem.TextToControlDistance = 0
        Me.PrintPreviewButtonItem.TextVisible = False
        '
        'MassEditPreviewForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 341)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "MassEditPreviewForm"
        Me.Text = "Modifica massiva prodotti"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SparklineEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintPreviewButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PurchasePriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PurchaseVatPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ListPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ListPriceVatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SparklineColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WebPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WebPriceVatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StockColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastModifiedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastEditorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceHistoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SparklineEdit As DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintPreviewButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
