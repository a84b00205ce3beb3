<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRicavi
    Inherits MainForm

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
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FlyoutToggleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ReportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InvoiceDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NetAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CashAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CashTaxColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreditAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreditTaxColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ServiceAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ServiceTaxColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CashTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreditTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ServiceTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AverageColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReportTypeGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleLabelItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReportTypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FlyoutToggleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PrintPreviewItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReportGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.FlyoutPanel = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.FlyoutContent = New DateRangePanel()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportTypeGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportTypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutToggleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintPreviewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel.SuspendLayout()
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.PrintPreviewButton)
        Me.MainLayout.Controls.Add(Me.RefreshButton)
        Me.MainLayout.Controls.Add(Me.FlyoutToggleButton)
        Me.MainLayout.Controls.Add(Me.ReportGrid)
        Me.MainLayout.Controls.Add(Me.ReportTypeGroup)
        Me.MainLayout.Controls.Add(Me.StartDateEdit)
        Me.MainLayout.Controls.Add(Me.EndDateEdit)
        Me.MainLayout.Controls.Add(Me.PrintButton)
        Me.MainLayout.Controls.Add(Me.CloseButton)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-544, 337, 250, 343)
        Me.MainLayout.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(1030, 538)
        Me.MainLayout.TabIndex = 2
        Me.MainLayout.Text = "LayoutControl1"
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Image = ImageResources.Print16
        Me.PrintPreviewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.PrintPreviewButton.Location = New System.Drawing.Point(575, 12)
        Me.PrintPreviewButton.Name = "btnStampa"
        Me.PrintPreviewButton.Size = New System.Drawing.Size(79, 52)
        Me.PrintPreviewButton.StyleController = Me.MainLayout
        Me.PrintPreviewButton.TabIndex = 12
        Me.PrintPreviewButton.Text = "Stampa"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.Refresh16
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.RefreshButton.Location = New System.Drawing.Point(490, 12)
        Me.RefreshButton.Name = "btnStampaAnteprimaNoSchede"
        Me.RefreshButton.Size = New System.Drawing.Size(81, 52)
        Me.RefreshButton.StyleController = Me.MainLayout
        Me.RefreshButton.TabIndex = 11
        Me.RefreshButton.Text = "Stampa"
        '
        'FlyoutToggleButton
        '
        Me.FlyoutToggleButton.Image = ImageResources.Excel16
        Me.FlyoutToggleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.FlyoutToggleButton.Location = New System.Drawing.Point(367, 12)
        Me.FlyoutToggleButton.Name = "btnExcel"
        Me.FlyoutToggleButton.Size = New System.Drawing.Size(79, 52)
        Me.FlyoutToggleButton.StyleController = Me.MainLayout
        Me.FlyoutToggleButton.TabIndex = 10
        Me.FlyoutToggleButton.Text = "Excel"
        '
        'ReportGrid
        '
        Me.ReportGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportGrid.Location = New System.Drawing.Point(12, 68)
        Me.ReportGrid.MainView = Me.ReportGridView
        Me.ReportGrid.Name = "GridControl1"
        Me.ReportGrid.Size = New System.Drawing.Size(1006, 416)
        Me.ReportGrid.TabIndex = 9
        Me.ReportGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ReportGridView})
        '
        'ReportGridView
        '
        Me.ReportGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ItemCodeColumn, Me.ItemNameColumn, Me.InvoiceDateColumn, Me.NetAmountColumn, Me.QuantityColumn, Me.CashAmountColumn, Me.CashTaxColumn, Me.CreditAmountColumn, Me.CreditTaxColumn, Me.ServiceAmountColumn, Me.ServiceTaxColumn, Me.CashTotalColumn, Me.CreditTotalColumn, Me.ServiceTotalColumn, Me.AverageColumn})
        Me.ReportGridView.GridControl = Me.ReportGrid
        Me.ReportGridView.Name = "GridView1"
        Me.ReportGridView.OptionsView.ShowFooter = True
        Me.ReportGridView.OptionsView.ShowGroupPanel = False
        '
        'ItemCodeColumn
        '
        Me.ItemCodeColumn.FieldName = "codice"
        Me.ItemCodeColumn.Name = "GridColumn1"
        Me.ItemCodeColumn.Visible = True
        Me.ItemCodeColumn.VisibleIndex = 0
        '
        'ItemNameColumn
        '
        Me.ItemNameColumn.Caption = "Descrizione Articolo"
        Me.ItemNameColumn.FieldName = "descrizione"
        Me.ItemNameColumn.Name = "GridColumn2"
        Me.ItemNameColumn.Visible = True
        Me.ItemNameColumn.VisibleIndex = 1
        '
        'InvoiceDateColumn
        '
        Me.InvoiceDateColumn.Caption = "meseAnno"
        Me.InvoiceDateColumn.FieldName = "meseAnno"
        Me.InvoiceDateColumn.Name = "GridColumn3"
        Me.InvoiceDateColumn.Visible = True
        Me.InvoiceDateColumn.VisibleIndex = 2
        '
        'NetAmountColumn
        '
        Me.NetAmountColumn.Caption = "Q.tà"
        Me.NetAmountColumn.DisplayFormat.FormatString = "n2"
        Me.NetAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetAmountColumn.FieldName = "quantita"
        Me.NetAmountColumn.Name = "GridColumn4"
        Me.NetAmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "quantita", "Sum={0}")})
        Me.NetAmountColumn.Visible = True
        Me.NetAmountColumn.VisibleIndex = 3
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = "Ricavo"
        Me.QuantityColumn.DisplayFormat.FormatString = "n2"
        Me.QuantityColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.QuantityColumn.FieldName = "ricavo"
        Me.QuantityColumn.Name = "GridColumn5"
        Me.QuantityColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ricavo", "Sum={0}")})
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 4
        '
        'CashAmountColumn
        '
        Me.CashAmountColumn.Caption = "Sconto"
        Me.CashAmountColumn.DisplayFormat.FormatString = "n2"
        Me.CashAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CashAmountColumn.FieldName = "sconto"
        Me.CashAmountColumn.Name = "GridColumn6"
        Me.CashAmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "sconto", "Sum={0}")})
        Me.CashAmountColumn.Visible = True
        Me.CashAmountColumn.VisibleIndex = 5
        '
        'CashTaxColumn
        '
        Me.CashTaxColumn.Caption = "Ricavo Netto"
        Me.CashTaxColumn.DisplayFormat.FormatString = "n2"
        Me.CashTaxColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CashTaxColumn.FieldName = "ricavoNetto"
        Me.CashTaxColumn.Name = "GridColumn7"
        Me.CashTaxColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ricavoNetto", "Sum={0}")})
        Me.CashTaxColumn.Visible = True
        Me.CashTaxColumn.VisibleIndex = 6
        '
        'CreditAmountColumn
        '
        Me.CreditAmountColumn.Caption = "Imponibile"
        Me.CreditAmountColumn.DisplayFormat.FormatString = "n2"
        Me.CreditAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CreditAmountColumn.FieldName = "imponibile"
        Me.CreditAmountColumn.Name = "GridColumn8"
        Me.CreditAmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "imponibile", "Sum={0}")})
        Me.CreditAmountColumn.Visible = True
        Me.CreditAmountColumn.VisibleIndex = 7
        '
        'CreditTaxColumn
        '
        Me.CreditTaxColumn.Caption = "Imposta"
        Me.CreditTaxColumn.DisplayFormat.FormatString = "n2"
        Me.CreditTaxColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CreditTaxColumn.FieldName = "imposta"
        Me.CreditTaxColumn.Name = "GridColumn9"
        Me.CreditTaxColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "imposta", "Sum={0}")})
        Me.CreditTaxColumn.Visible = True
        Me.CreditTaxColumn.VisibleIndex = 8
        '
        'ServiceAmountColumn
        '
        Me.ServiceAmountColumn.Caption = "Totale"
        Me.ServiceAmountColumn.DisplayFormat.FormatString = "n2"
        Me.ServiceAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ServiceAmountColumn.FieldName = "totale"
        Me.ServiceAmountColumn.Name = "GridColumn10"
        Me.ServiceAmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "totale", "Sum={0}")})
        Me.ServiceAmountColumn.Visible = True
        Me.ServiceAmountColumn.VisibleIndex = 9
        '
        'ServiceTaxColumn
        '
        Me.ServiceTaxColumn.Caption = "Acconto"
        Me.ServiceTaxColumn.DisplayFormat.FormatString = "n2"
        Me.ServiceTaxColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ServiceTaxColumn.FieldName = "acconto"
        Me.ServiceTaxColumn.Name = "GridColumn11"
        Me.ServiceTaxColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "acconto", "Sum={0}")})
        Me.ServiceTaxColumn.Visible = True
        Me.ServiceTaxColumn.VisibleIndex = 10
        '
        'CashTotalColumn
        '
        Me.CashTotalColumn.Caption = "Imponibile Acconto"
        Me.CashTotalColumn.DisplayFormat.FormatString = "n2"
        Me.CashTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CashTotalColumn.FieldName = "imponibileAcconto"
        Me.CashTotalColumn.Name = "GridColumn12"
        Me.CashTotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "imponibileAcconto", "Sum={0}")})
        Me.CashTotalColumn.Visible = True
        Me.CashTotalColumn.VisibleIndex = 11
        '
        'CreditTotalColumn
        '
        Me.CreditTotalColumn.Caption = "Imposta Acconto"
        Me.CreditTotalColumn.DisplayFormat.FormatString = "n2"
        Me.CreditTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CreditTotalColumn.FieldName = "impostaAcconto"
        Me.CreditTotalColumn.Name = "GridColumn13"
        Me.CreditTotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "impostaAcconto", "Sum={0}")})
        Me.CreditTotalColumn.Visible = True
        Me.CreditTotalColumn.VisibleIndex = 12
        '
        'ServiceTotalColumn
        '
        Me.ServiceTotalColumn.Caption = "Totale Acconto"
        Me.ServiceTotalColumn.DisplayFormat.FormatString = "n2"
        Me.ServiceTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ServiceTotalColumn.FieldName = "totaleAcconto"
        Me.ServiceTotalColumn.Name = "GridColumn14"
        Me.ServiceTotalColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "totaleAcconto", "Sum={0}")})
        Me.ServiceTotalColumn.Visible = True
        Me.ServiceTotalColumn.VisibleIndex = 13
        '
        'AverageColumn
        '
        Me.AverageColumn.Caption = "aliquotaIva"
        Me.AverageColumn.DisplayFormat.FormatString = "n0"
        Me.AverageColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.AverageColumn.FieldName = "aliquotaIva"
        Me.AverageColumn.Name = "GridColumn15"
        Me.AverageColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "aliquotaIva", "n0")})
        Me.AverageColumn.Visible = True
        Me.AverageColumn.VisibleIndex = 14
        '
        'ReportTypeGroup
        '
        Me.ReportTypeGroup.EditValue = "codice"
        Me.ReportTypeGroup.Location = New System.Drawing.Point(658, 12)
        Me.ReportTypeGroup.Name = "rgTipoDivisione"
        Me.ReportTypeGroup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ReportTypeGroup.Properties.Appearance.Options.UseFont = True
        Me.ReportTypeGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("codice", "per codice"), New DevExpress.XtraEditors.Controls.RadioGroupItem("noleggioNonNoleggio", "noleggio/non noleggio"), New DevExpress.XtraEditors.Controls.RadioGroupItem("intestatario", "divisi per intestatario")})
        Me.ReportTypeGroup.Size = New System.Drawing.Size(360, 52)
        Me.ReportTypeGroup.StyleController = Me.MainLayout
        Me.ReportTypeGroup.TabIndex = 8
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(234, 40)
        Me.StartDateEdit.Name = "deda"
        Me.StartDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.StartDateEdit.Properties.Appearance.Options.UseFont = True
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Size = New System.Drawing.Size(129, 24)
        Me.StartDateEdit.StyleController = Me.MainLayout
        Me.StartDateEdit.TabIndex = 7
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(234, 12)
        Me.EndDateEdit.Name = "dea"
        Me.EndDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(129, 24)
        Me.EndDateEdit.StyleController = Me.MainLayout
        Me.EndDateEdit.TabIndex = 6
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.Image = ImageResources.Print16
        Me.PrintButton.Location = New System.Drawing.Point(519, 488)
        Me.PrintButton.Name = "btnAggiornaStampa"
        Me.PrintButton.Size = New System.Drawing.Size(499, 38)
        Me.PrintButton.StyleController = Me.MainLayout
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Stampa Report"
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.Image = ImageResources.CancelIcon
        Me.CloseButton.Location = New System.Drawing.Point(12, 488)
        Me.CloseButton.Name = "btnTorna"
        Me.CloseButton.Size = New System.Drawing.Size(503, 38)
        Me.CloseButton.StyleController = Me.MainLayout
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = "Torna a vendite"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CloseButtonItem, Me.TitleLabelItem, Me.PrintButtonItem, Me.GridGroup, Me.ReportGridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(1030, 538)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseButton
        Me.CloseButtonItem.CustomizationFormText = "btnFiltra"
        Me.CloseButtonItem.Location = New System.Drawing.Point(0, 476)
        Me.CloseButtonItem.Name = "btnFiltra"
        Me.CloseButtonItem.Size = New System.Drawing.Size(507, 42)
        Me.CloseButtonItem.Text = "btnFiltra"
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'TitleLabelItem
        '
        Me.TitleLabelItem.AllowHotTrack = False
        Me.TitleLabelItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabelItem.AppearanceItemCaption.Options.UseFont = True
        Me.TitleLabelItem.CustomizationFormText = "SimpleLabelItem1"
        Me.TitleLabelItem.Image = ImageResources.Tool
        Me.TitleLabelItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabelItem.Name = "SimpleLabelItem1"
        Me.TitleLabelItem.Size = New System.Drawing.Size(172, 56)
        Me.TitleLabelItem.Text = "Criteri di Ricerca"
        Me.TitleLabelItem.TextSize = New System.Drawing.Size(161, 32)
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = "EmptySpaceItem1"
        Me.PrintButtonItem.Location = New System.Drawing.Point(507, 476)
        Me.PrintButtonItem.Name = "EmptySpaceItem1"
        Me.PrintButtonItem.Size = New System.Drawing.Size(503, 42)
        Me.PrintButtonItem.Text = "EmptySpaceItem1"
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'GridGroup
        '
        Me.GridGroup.CustomizationFormText = "LayoutControlGroup2"
        Me.GridGroup.GroupBordersVisible = False
        Me.GridGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateItem, Me.EndDateItem, Me.ReportTypeItem, Me.FlyoutToggleItem, Me.RefreshItem, Me.SpacerItem, Me.PrintPreviewItem})
        Me.GridGroup.Location = New System.Drawing.Point(172, 0)
        Me.GridGroup.Name = "LayoutControlGroup2"
        Me.GridGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.GridGroup.Size = New System.Drawing.Size(838, 56)
        Me.GridGroup.Text = "LayoutControlGroup2"
        '
        'StartDateItem
        '
        Me.StartDateItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.StartDateItem.AppearanceItemCaption.Options.UseFont = True
        Me.StartDateItem.Control = Me.StartDateEdit
        Me.StartDateItem.CustomizationFormText = "Da: "
        Me.StartDateItem.Location = New System.Drawing.Point(0, 28)
        Me.StartDateItem.Name = "itemNota"
        Me.StartDateItem.Size = New System.Drawing.Size(183, 28)
        Me.StartDateItem.Text = "Da: "
        Me.StartDateItem.TextSize = New System.Drawing.Size(47, 17)
        '
        'EndDateItem
        '
        Me.EndDateItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.EndDateItem.AppearanceItemCaption.Options.UseFont = True
        Me.EndDateItem.Control = Me.EndDateEdit
        Me.EndDateItem.CustomizationFormText = "A: "
        Me.EndDateItem.Location = New System.Drawing.Point(0, 0)
        Me.EndDateItem.Name = "itemControlStamp"
        Me.EndDateItem.Size = New System.Drawing.Size(183, 28)
        Me.EndDateItem.Text = "A: "
        Me.EndDateItem.TextSize = New System.Drawing.Size(47, 17)
        '
        'ReportTypeItem
        '
        Me.ReportTypeItem.Control = Me.ReportTypeGroup
        Me.ReportTypeItem.CustomizationFormText = "lciBottom"
        Me.ReportTypeItem.Location = New System.Drawing.Point(474, 0)
        Me.ReportTypeItem.Name = "lciBottom"
        Me.ReportTypeItem.Size = New System.Drawing.Size(364, 56)
        Me.ReportTypeItem.Text = "lciBottom"
        Me.ReportTypeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReportTypeItem.TextToControlDistance = 0
        Me.ReportTypeItem.TextVisible = False
        '
        'FlyoutToggleItem
        '
        Me.FlyoutToggleItem.Control = Me.FlyoutToggleButton
        Me.FlyoutToggleItem.CustomizationFormText = "lciAcconto"
        Me.FlyoutToggleItem.Location = New System.Drawing.Point(183, 0)
        Me.FlyoutToggleItem.MinSize = New System.Drawing.Size(83, 26)
        Me.FlyoutToggleItem.Name = "lciAcconto"
        Me.FlyoutToggleItem.Size = New System.Drawing.Size(83, 56)
        Me.FlyoutToggleItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FlyoutToggleItem.Text = "lciAcconto"
        Me.FlyoutToggleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FlyoutToggleItem.TextToControlDistance = 0
        Me.FlyoutToggleItem.TextVisible = False
        '
        'RefreshItem
        '
        Me.RefreshItem.Control = Me.RefreshButton
        Me.RefreshItem.CustomizationFormText = "Anteprima"
        Me.RefreshItem.Location = New System.Drawing.Point(306, 0)
        Me.RefreshItem.MinSize = New System.Drawing.Size(83, 26)
        Me.RefreshItem.Name = "Anteprima"
        Me.RefreshItem.Size = New System.Drawing.Size(85, 56)
        Me.RefreshItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RefreshItem.Text = "Anteprima"
        Me.RefreshItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshItem.TextToControlDistance = 0
        Me.RefreshItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpacerItem.Location = New System.Drawing.Point(266, 0)
        Me.SpacerItem.Name = "EmptySpaceItem2"
        Me.SpacerItem.Size = New System.Drawing.Size(40, 56)
        Me.SpacerItem.Text = "EmptySpaceItem2"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Control = Me.PrintPreviewButton
        Me.PrintPreviewItem.CustomizationFormText = "Stampa"
        Me.PrintPreviewItem.Location = New System.Drawing.Point(391, 0)
        Me.PrintPreviewItem.MinSize = New System.Drawing.Size(83, 26)
        Me.PrintPreviewItem.Name = "Stampa"
        Me.PrintPreviewItem.Size = New System.Drawing.Size(83, 56)
        Me.PrintPreviewItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PrintPreviewItem.Text = "Stampa"
        Me.PrintPreviewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewItem.TextToControlDistance = 0
        Me.PrintPreviewItem.TextVisible = False
        '
        'ReportGridItem
        '
        Me.ReportGridItem.Control = Me.ReportGrid
        Me.ReportGridItem.CustomizationFormText = "ReportGridItem"
        Me.ReportGridItem.Location = New System.Drawing.Point(0, 56)
        Me.ReportGridItem.Name = "ReportGridItem"
        Me.ReportGridItem.Size = New System.Drawing.Size(1010, 420)
        Me.ReportGridItem.Text = "ReportGridItem"
        Me.ReportGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReportGridItem.TextToControlDistance = 0
        Me.ReportGridItem.TextVisible = False
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = CType(Nothing, Boolean?)
        Me.Session.TrackPropertiesModifications = False
        '
        'FlyoutPanel
        '
        Me.FlyoutPanel.Controls.Add(Me.FlyoutPanelControl)
        Me.FlyoutPanel.Location = New System.Drawing.Point(50, 50)
        Me.FlyoutPanel.Name = "FlyoutPanel1"
        Me.FlyoutPanel.OwnerControl = Me.FlyoutToggleButton
        Me.FlyoutPanel.Size = New System.Drawing.Size(200, 300)
        Me.FlyoutPanel.TabIndex = 12
        '
        'FlyoutPanelControl
        '
        Me.FlyoutPanelControl.Controls.Add(Me.FlyoutContent)
        Me.FlyoutPanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl.FlyoutPanel = Me.FlyoutPanel
        Me.FlyoutPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl.Size = New System.Drawing.Size(200, 300)
        Me.FlyoutPanelControl.TabIndex = 0
        '
        'FlyoutContent
        '
        Me.FlyoutContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutContent.Location = New System.Drawing.Point(2, 2)
        Me.FlyoutContent.Name = "meseAnno"
        Me.FlyoutContent.Size = New System.Drawing.Size(196, 296)
        Me.FlyoutContent.TabIndex = 0
        '
        'frmRicavi
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(1030, 538)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.FlyoutPanel)
        Me.Name = "frmRicavi"
        Me.SetAutoMaximized(True)
        Me.Text = "Report Ricavi"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportTypeGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportTypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutToggleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintPreviewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel.ResumeLayout(False)
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ReportTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReportTypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FlyoutToggleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReportGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FlyoutToggleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReportGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents ItemCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InvoiceDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NetAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CashAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CashTaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreditAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreditTaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ServiceAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ServiceTaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CashTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreditTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ServiceTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AverageColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents FlyoutContent As DateRangePanel
    Friend WithEvents PrintPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintPreviewItem As DevExpress.XtraLayout.LayoutControlItem
End Class
