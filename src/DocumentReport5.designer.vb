<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione report DevExpress.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione report DevExpress.
    'Può essere modificata in Progettazione report DevExpress.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
            Me.DetailCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.DetailDescriptionLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.DetailPriceLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.DetailQuantityLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.DetailTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.DetailDiscountLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.DetailVatLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
            Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
            Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
            Me.ItemsDetailTable = New DevExpress.XtraReports.UI.XRTable()
            Me.ItemsDetailHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
            Me.ItemsDetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsDetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.FooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsDetailRow = New DevExpress.XtraReports.UI.XRTableRow()
            Me.ItemsDetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsDetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.FooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsTable = New DevExpress.XtraReports.UI.XRTable()
            Me.ItemsHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
            Me.ItemsHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsHeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsHeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsHeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.ItemsHeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.AddressPanel = New DevExpress.XtraReports.UI.XRPanel()
            Me.AddressNameLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.AddressStreetLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.AddressCityLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.AddressCountryLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.AddressPhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.AddressEmailLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
            Me.HeaderNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.ReportCustomerLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.ReportNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.ReportAddressLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
            Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
            Me.FooterTable = New DevExpress.XtraReports.UI.XRTable()
            Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
            Me.FooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.FooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
            Me.CrossBandBox = New DevExpress.XtraReports.UI.XRCrossBandBox()
            Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
            Me.PageNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
            Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
            Me.FooterTotalsSubreport = New DevExpress.XtraReports.UI.XRSubreport()
            Me.FooterLinesSubreport = New DevExpress.XtraReports.UI.XRSubreport()
            Me.DocumentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            DirectCast(Me.ItemsDetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
            DirectCast(Me.ItemsTable, System.ComponentModel.ISupportInitialize).BeginInit()
            DirectCast(Me.FooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
            DirectCast(Me.DocumentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            DirectCast(Me, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'DetailBand
            '
            Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCodeLabel, Me.DetailDescriptionLabel, Me.DetailPriceLabel, Me.DetailQuantityLabel, Me.DetailTotalLabel, Me.DetailDiscountLabel, Me.DetailVatLabel})
            Me.DetailBand.Dpi = 254.0!
            Me.DetailBand.HeightF = 48.0!
            Me.DetailBand.Name = "Detail"
            Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
            Me.DetailBand.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("codice", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
            Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'DetailCodeLabel
            '
            Me.DetailCodeLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.stato", "{0:dd/MM/yyyy}")})
            Me.DetailCodeLabel.Dpi = 254.0!
            Me.DetailCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(1840.765!, 0.0!)
            Me.DetailCodeLabel.Name = "XrLabel7"
            Me.DetailCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.DetailCodeLabel.SizeF = New System.Drawing.SizeF(114.7168!, 46.31195!)
            Me.DetailCodeLabel.StylePriority.UseBorders = False
            Me.DetailCodeLabel.StylePriority.UseTextAlignment = False
            Me.DetailCodeLabel.Text = "XrLabel3"
            Me.DetailCodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            '
            'DetailDescriptionLabel
            '
            Me.DetailDescriptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailDescriptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.importo")})
            Me.DetailDescriptionLabel.Dpi = 254.0!
            Me.DetailDescriptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1501.503!, 0.0!)
            Me.DetailDescriptionLabel.Name = "XrLabel18"
            Me.DetailDescriptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.DetailDescriptionLabel.SizeF = New System.Drawing.SizeF(139.0419!, 46.31195!)
            Me.DetailDescriptionLabel.StylePriority.UseBorders = False
            Me.DetailDescriptionLabel.StylePriority.UseTextAlignment = False
            Me.DetailDescriptionLabel.Text = "XrLabel3"
            Me.DetailDescriptionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            '
            'DetailPriceLabel
            '
            Me.DetailPriceLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailPriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.cod_fiscale", "{0:0000000}")})
            Me.DetailPriceLabel.Dpi = 254.0!
            Me.DetailPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(1338.75!, 0.0!)
            Me.DetailPriceLabel.Name = "XrLabel19"
            Me.DetailPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
            Me.DetailPriceLabel.SizeF = New System.Drawing.SizeF(162.7532!, 46.31195!)
            Me.DetailPriceLabel.StylePriority.UseBorders = False
            Me.DetailPriceLabel.StylePriority.UsePadding = False
            Me.DetailPriceLabel.StylePriority.UseTextAlignment = False
            Me.DetailPriceLabel.Text = "XrLabel3"
            Me.DetailPriceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            '
            'DetailQuantityLabel
            '
            Me.DetailQuantityLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailQuantityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.data", "{0:dd/MM/yyyy}")})
            Me.DetailQuantityLabel.Dpi = 254.0!
            Me.DetailQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(1189.784!, 0.0!)
            Me.DetailQuantityLabel.Name = "XrLabel11"
            Me.DetailQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
            Me.DetailQuantityLabel.SizeF = New System.Drawing.SizeF(138.5277!, 46.31195!)
            Me.DetailQuantityLabel.StylePriority.UseBorders = False
            Me.DetailQuantityLabel.StylePriority.UsePadding = False
            Me.DetailQuantityLabel.StylePriority.UseTextAlignment = False
            Me.DetailQuantityLabel.Text = "XrLabel3"
            Me.DetailQuantityLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            '
            'DetailTotalLabel
            '
            Me.DetailTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.descrizione")})
            Me.DetailTotalLabel.Dpi = 254.0!
            Me.DetailTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(219.169!, 0.0!)
            Me.DetailTotalLabel.Name = "XrLabel17"
            Me.DetailTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.DetailTotalLabel.SizeF = New System.Drawing.SizeF(970.615!, 46.31195!)
            Me.DetailTotalLabel.StylePriority.UseBorders = False
            Me.DetailTotalLabel.StylePriority.UseTextAlignment = False
            Me.DetailTotalLabel.Text = "XrLabel3"
            Me.DetailTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'DetailDiscountLabel
            '
            Me.DetailDiscountLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailDiscountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.codice_articolo")})
            Me.DetailDiscountLabel.Dpi = 254.0!
            Me.DetailDiscountLabel.LocationFloat = New DevExpress.Utils.PointFloat(8.14913!, 0.0!)
            Me.DetailDiscountLabel.Name = "XrLabel3"
            Me.DetailDiscountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.DetailDiscountLabel.SizeF = New System.Drawing.SizeF(211.0198!, 46.31195!)
            Me.DetailDiscountLabel.StylePriority.UseBorders = False
            Me.DetailDiscountLabel.StylePriority.UseTextAlignment = False
            Me.DetailDiscountLabel.Text = "XrLabel3"
            Me.DetailDiscountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'DetailVatLabel
            '
            Me.DetailVatLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
            Me.DetailVatLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.note", "{0:0000000}")})
            Me.DetailVatLabel.Dpi = 254.0!
            Me.DetailVatLabel.LocationFloat = New DevExpress.Utils.PointFloat(1640.545!, 0.0!)
            Me.DetailVatLabel.Name = "XrLabel2"
            Me.DetailVatLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.DetailVatLabel.SizeF = New System.Drawing.SizeF(200.2203!, 46.31195!)
            Me.DetailVatLabel.StylePriority.UseBorders = False
            Me.DetailVatLabel.StylePriority.UseTextAlignment = False
            Me.DetailVatLabel.Text = "XrLabel3"
            Me.DetailVatLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            '
            'TopMarginBand
            '
            Me.TopMarginBand.Dpi = 254.0!
            Me.TopMarginBand.HeightF = 50.0!
            Me.TopMarginBand.Name = "TopMargin"
            Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
            Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'BottomMarginBand
            '
            Me.BottomMarginBand.Dpi = 254.0!
            Me.BottomMarginBand.HeightF = 24.24997!
            Me.BottomMarginBand.Name = "BottomMargin"
            Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
            Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'ReportHeaderBand
            '
            Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ItemsDetailTable, Me.ItemsTable, Me.AddressPanel, Me.HeaderPanel})
            Me.ReportHeaderBand.Dpi = 254.0!
            Me.ReportHeaderBand.HeightF = 599.6251!
            Me.ReportHeaderBand.Name = "ReportHeader"
            '
            'ItemsDetailTable
            '
            Me.ItemsDetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
            Me.ItemsDetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
            Me.ItemsDetailTable.Dpi = 254.0!
            Me.ItemsDetailTable.LocationFloat = New DevExpress.Utils.PointFloat(8.149131!, 399.309!)
            Me.ItemsDetailTable.Name = "XrTable2"
            Me.ItemsDetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ItemsDetailHeaderRow, Me.ItemsDetailRow})
            Me.ItemsDetailTable.SizeF = New System.Drawing.SizeF(1947.333!, 127.0!)
            Me.ItemsDetailTable.StylePriority.UseBorders = False
            '
            'ItemsDetailHeaderRow
            '
            Me.ItemsDetailHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemsDetailCell1, Me.ItemsDetailCell2, Me.FooterCell1})
            Me.ItemsDetailHeaderRow.Dpi = 254.0!
            Me.ItemsDetailHeaderRow.Name = "XrTableRow8"
            Me.ItemsDetailHeaderRow.Weight = 1.0R
            '
            'ItemsDetailCell1
            '
            Me.ItemsDetailCell1.CanShrink = True
            Me.ItemsDetailCell1.Dpi = 254.0!
            Me.ItemsDetailCell1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsDetailCell1.Name = "XrTableCell34"
            Me.ItemsDetailCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(20, 0, 0, 0, 254.0!)
            Me.ItemsDetailCell1.StylePriority.UseFont = False
            Me.ItemsDetailCell1.StylePriority.UsePadding = False
            Me.ItemsDetailCell1.StylePriority.UseTextAlignment = False
            Me.ItemsDetailCell1.Text = "stato"
            Me.ItemsDetailCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            Me.ItemsDetailCell1.Weight = 0.24443866404919591R
            '
            'ItemsDetailCell2
            '
            Me.ItemsDetailCell2.CanShrink = True
            Me.ItemsDetailCell2.Dpi = 254.0!
            Me.ItemsDetailCell2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsDetailCell2.Name = "XrTableCell48"
            Me.ItemsDetailCell2.Padding = New DevExpress.XtraPrinting.PaddingInfo(20, 0, 0, 0, 254.0!)
            Me.ItemsDetailCell2.StylePriority.UseFont = False
            Me.ItemsDetailCell2.StylePriority.UsePadding = False
            Me.ItemsDetailCell2.StylePriority.UseTextAlignment = False
            Me.ItemsDetailCell2.Text = "qty"
            Me.ItemsDetailCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            Me.ItemsDetailCell2.Weight = 0.32753483488046276R
            '
            'FooterCell1
            '
            Me.FooterCell1.CanShrink = True
            Me.FooterCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.Cliente")})
            Me.FooterCell1.Dpi = 254.0!
            Me.FooterCell1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
            Me.FooterCell1.Name = "XrTableCell49"
            Me.FooterCell1.RowSpan = 2
            Me.FooterCell1.StylePriority.UseFont = False
            Me.FooterCell1.StylePriority.UseTextAlignment = False
            Me.FooterCell1.Text = "XrTableCell49"
            Me.FooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            Me.FooterCell1.Weight = 1.4280265010703415R
            '
            'ItemsDetailRow
            '
            Me.ItemsDetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemsDetailCell3, Me.ItemsDetailCell4, Me.FooterCell2})
            Me.ItemsDetailRow.Dpi = 254.0!
            Me.ItemsDetailRow.Name = "XrTableRow9"
            Me.ItemsDetailRow.Weight = 1.0R
            '
            'ItemsDetailCell3
            '
            Me.ItemsDetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.cod_fiscale")})
            Me.ItemsDetailCell3.Dpi = 254.0!
            Me.ItemsDetailCell3.Name = "XrTableCell42"
            Me.ItemsDetailCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(20, 0, 0, 0, 254.0!)
            Me.ItemsDetailCell3.StylePriority.UsePadding = False
            Me.ItemsDetailCell3.StylePriority.UseTextAlignment = False
            Me.ItemsDetailCell3.Text = "XrTableCell42"
            Me.ItemsDetailCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            Me.ItemsDetailCell3.Weight = 0.24443866404919591R
            '
            'ItemsDetailCell4
            '
            Me.ItemsDetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Riga.note", "")})
            Me.ItemsDetailCell4.Dpi = 254.0!
            Me.ItemsDetailCell4.Name = "XrTableCell43"
            Me.ItemsDetailCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(20, 0, 0, 0, 254.0!)
            Me.ItemsDetailCell4.StylePriority.UsePadding = False
            Me.ItemsDetailCell4.StylePriority.UseTextAlignment = False
            Me.ItemsDetailCell4.Text = "XrTableCell43"
            Me.ItemsDetailCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            Me.ItemsDetailCell4.Weight = 0.32753483488046276R
            '
            'FooterCell2
            '
            Me.FooterCell2.Dpi = 254.0!
            Me.FooterCell2.Name = "XrTableCell44"
            Me.FooterCell2.Text = "XrTableCell44"
            Me.FooterCell2.Weight = 1.4280265010703415R
            '
            'ItemsTable
            '
            Me.ItemsTable.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ItemsTable.Dpi = 254.0!
            Me.ItemsTable.LocationFloat = New DevExpress.Utils.PointFloat(8.149131!, 548.2331!)
            Me.ItemsTable.Name = "XrTable1"
            Me.ItemsTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ItemsHeaderRow})
            Me.ItemsTable.SizeF = New System.Drawing.SizeF(1947.333!, 51.39197!)
            Me.ItemsTable.StylePriority.UseBorders = False
            '
            'ItemsHeaderRow
            '
            Me.ItemsHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemsHeaderCell1, Me.ItemsHeaderCell2, Me.ItemsHeaderCell3, Me.ItemsHeaderCell4, Me.ItemsHeaderCell5, Me.ItemsHeaderCell6, Me.ItemsHeaderCell7})
            Me.ItemsHeaderRow.Dpi = 254.0!
            Me.ItemsHeaderRow.Name = "XrTableRow1"
            Me.ItemsHeaderRow.Weight = 1.0R
            '
            'ItemsHeaderCell1
            '
            Me.ItemsHeaderCell1.Dpi = 254.0!
            Me.ItemsHeaderCell1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell1.Name = "XrTableCell1"
            Me.ItemsHeaderCell1.StylePriority.UseFont = False
            Me.ItemsHeaderCell1.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell1.Text = "riferimento"
            Me.ItemsHeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            Me.ItemsHeaderCell1.Weight = 0.32888758948663657R
            '
            'ItemsHeaderCell2
            '
            Me.ItemsHeaderCell2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ItemsHeaderCell2.Dpi = 254.0!
            Me.ItemsHeaderCell2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell2.Name = "XrTableCell2"
            Me.ItemsHeaderCell2.StylePriority.UseBorders = False
            Me.ItemsHeaderCell2.StylePriority.UseFont = False
            Me.ItemsHeaderCell2.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell2.Text = "descrizione"
            Me.ItemsHeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            Me.ItemsHeaderCell2.Weight = 1.5176475679338715R
            '
            'ItemsHeaderCell3
            '
            Me.ItemsHeaderCell3.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ItemsHeaderCell3.Dpi = 254.0!
            Me.ItemsHeaderCell3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell3.Name = "XrTableCell12"
            Me.ItemsHeaderCell3.StylePriority.UseBorders = False
            Me.ItemsHeaderCell3.StylePriority.UseFont = False
            Me.ItemsHeaderCell3.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell3.Text = "Data"
            Me.ItemsHeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            Me.ItemsHeaderCell3.Weight = 0.21499407014843888R
            '
            'ItemsHeaderCell4
            '
            Me.ItemsHeaderCell4.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ItemsHeaderCell4.Dpi = 254.0!
            Me.ItemsHeaderCell4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell4.Name = "XrTableCell13"
            Me.ItemsHeaderCell4.StylePriority.UseBorders = False
            Me.ItemsHeaderCell4.StylePriority.UseFont = False
            Me.ItemsHeaderCell4.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell4.Text = "N. Fatt"
            Me.ItemsHeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            Me.ItemsHeaderCell4.Weight = 0.268791638025189R
            '
            'ItemsHeaderCell5
            '
            Me.ItemsHeaderCell5.Dpi = 254.0!
            Me.ItemsHeaderCell5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell5.Name = "XrTableCell14"
            Me.ItemsHeaderCell5.StylePriority.UseFont = False
            Me.ItemsHeaderCell5.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell5.Text = "Qty"
            Me.ItemsHeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            Me.ItemsHeaderCell5.Weight = 0.21579145046758371R
            '
            'ItemsHeaderCell6
            '
            Me.ItemsHeaderCell6.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ItemsHeaderCell6.Dpi = 254.0!
            Me.ItemsHeaderCell6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell6.Name = "XrTableCell15"
            Me.ItemsHeaderCell6.StylePriority.UseBorders = False
            Me.ItemsHeaderCell6.StylePriority.UseFont = False
            Me.ItemsHeaderCell6.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell6.Text = "Cod. Univoco"
            Me.ItemsHeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            Me.ItemsHeaderCell6.Weight = 0.31074051863151153R
            '
            'ItemsHeaderCell7
            '
            Me.ItemsHeaderCell7.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ItemsHeaderCell7.Dpi = 254.0!
            Me.ItemsHeaderCell7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.ItemsHeaderCell7.Name = "XrTableCell16"
            Me.ItemsHeaderCell7.StylePriority.UseBorders = False
            Me.ItemsHeaderCell7.StylePriority.UseFont = False
            Me.ItemsHeaderCell7.StylePriority.UseTextAlignment = False
            Me.ItemsHeaderCell7.Text = "PDV"
            Me.ItemsHeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            Me.ItemsHeaderCell7.Weight = 0.17818703623834198R
            '
            'AddressPanel
            '
            Me.AddressPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
            Me.AddressPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.AddressNameLabel, Me.AddressStreetLabel, Me.AddressCityLabel, Me.AddressCountryLabel, Me.AddressPhoneLabel, Me.AddressEmailLabel})
            Me.AddressPanel.Dpi = 254.0!
            Me.AddressPanel.LocationFloat = New DevExpress.Utils.PointFloat(1019.588!, 0.0!)
            Me.AddressPanel.Name = "PnHdr"
            Me.AddressPanel.SizeF = New System.Drawing.SizeF(935.8943!, 314.7484!)
            Me.AddressPanel.StylePriority.UseBorders = False
            '
            'AddressNameLabel
            '
            Me.AddressNameLabel.BackColor = System.Drawing.Color.Gray
            Me.AddressNameLabel.CanGrow = False
            Me.AddressNameLabel.Dpi = 254.0!
            Me.AddressNameLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.AddressNameLabel.ForeColor = System.Drawing.Color.White
            Me.AddressNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
            Me.AddressNameLabel.Name = "XrLabel22"
            Me.AddressNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.AddressNameLabel.SizeF = New System.Drawing.SizeF(935.8943!, 58.42!)
            Me.AddressNameLabel.StylePriority.UseBackColor = False
            Me.AddressNameLabel.StylePriority.UseFont = False
            Me.AddressNameLabel.StylePriority.UseForeColor = False
            Me.AddressNameLabel.StylePriority.UseTextAlignment = False
            Me.AddressNameLabel.Text = "document_type_descriprion"
            Me.AddressNameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            Me.AddressNameLabel.WordWrap = False
            '
            'AddressStreetLabel
            '
            Me.AddressStreetLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
            Me.AddressStreetLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.nome_cliente")})
            Me.AddressStreetLabel.Dpi = 254.0!
            Me.AddressStreetLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
            Me.AddressStreetLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22919!, 79.26923!)
            Me.AddressStreetLabel.Name = "XrLabel10"
            Me.AddressStreetLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.AddressStreetLabel.SizeF = New System.Drawing.SizeF(904.8754!, 61.0658!)
            Me.AddressStreetLabel.StylePriority.UseBorders = False
            Me.AddressStreetLabel.StylePriority.UseFont = False
            Me.AddressStreetLabel.StylePriority.UseTextAlignment = False
            Me.AddressStreetLabel.Text = "XrLabel26"
            Me.AddressStreetLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'AddressCityLabel
            '
            Me.AddressCityLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
            Me.AddressCityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.address")})
            Me.AddressCityLabel.Dpi = 254.0!
            Me.AddressCityLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22925!, 140.335!)
            Me.AddressCityLabel.Name = "XrLabel12"
            Me.AddressCityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.AddressCityLabel.SizeF = New System.Drawing.SizeF(904.8748!, 55.77414!)
            Me.AddressCityLabel.StylePriority.UseBorders = False
            Me.AddressCityLabel.Text = "XrLabel16"
            '
            'AddressCountryLabel
            '
            Me.AddressCountryLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
            Me.AddressCountryLabel.Dpi = 254.0!
            Me.AddressCountryLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 196.1092!)
            Me.AddressCountryLabel.Name = "XrLabel13"
            Me.AddressCountryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.AddressCountryLabel.SizeF = New System.Drawing.SizeF(904.8752!, 50.0!)
            Me.AddressCountryLabel.StylePriority.UseBorders = False
            Me.AddressCountryLabel.Text = "data start - data end"
            '
            'AddressPhoneLabel
            '
            Me.AddressPhoneLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.commesso")})
            Me.AddressPhoneLabel.Dpi = 254.0!
            Me.AddressPhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(402.6229!, 246.5917!)
            Me.AddressPhoneLabel.Name = "XrLabel14"
            Me.AddressPhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.AddressPhoneLabel.SizeF = New System.Drawing.SizeF(515.4813!, 50.0!)
            Me.AddressPhoneLabel.Text = "XrLabel15"
            '
            'AddressEmailLabel
            '
            Me.AddressEmailLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
            Me.AddressEmailLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.vettore")})
            Me.AddressEmailLabel.Dpi = 254.0!
            Me.AddressEmailLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22919!, 246.5917!)
            Me.AddressEmailLabel.Name = "XrLabel1"
            Me.AddressEmailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.AddressEmailLabel.SizeF = New System.Drawing.SizeF(389.3937!, 50.0!)
            Me.AddressEmailLabel.StylePriority.UseBorders = False
            Me.AddressEmailLabel.Text = "XrLabel21"
            '
            'HeaderPanel
            '
            Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
            Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderNoteLabel, Me.ReportCustomerLabel, Me.ReportNumberLabel, Me.ReportDateLabel, Me.ReportTitleLabel, Me.ReportAddressLabel})
            Me.HeaderPanel.Dpi = 254.0!
            Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
            Me.HeaderPanel.Name = "pnl_locale"
            Me.HeaderPanel.SizeF = New System.Drawing.SizeF(935.8943!, 314.7484!)
            Me.HeaderPanel.StylePriority.UseBorders = False
            '
            'HeaderNoteLabel
            '
            Me.HeaderNoteLabel.BackColor = System.Drawing.Color.Gray
            Me.HeaderNoteLabel.CanGrow = False
            Me.HeaderNoteLabel.Dpi = 254.0!
            Me.HeaderNoteLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
            Me.HeaderNoteLabel.ForeColor = System.Drawing.Color.White
            Me.HeaderNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
            Me.HeaderNoteLabel.Name = "XrLabel89"
            Me.HeaderNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.HeaderNoteLabel.SizeF = New System.Drawing.SizeF(935.8943!, 58.42!)
            Me.HeaderNoteLabel.StylePriority.UseBackColor = False
            Me.HeaderNoteLabel.StylePriority.UseFont = False
            Me.HeaderNoteLabel.StylePriority.UseForeColor = False
            Me.HeaderNoteLabel.StylePriority.UseTextAlignment = False
            Me.HeaderNoteLabel.Text = "document_type_descriprion"
            Me.HeaderNoteLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            Me.HeaderNoteLabel.WordWrap = False
            '
            'ReportCustomerLabel
            '
            Me.ReportCustomerLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
            Me.ReportCustomerLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.nome_cliente")})
            Me.ReportCustomerLabel.Dpi = 254.0!
            Me.ReportCustomerLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
            Me.ReportCustomerLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 79.26923!)
            Me.ReportCustomerLabel.Name = "XrLabel26"
            Me.ReportCustomerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
            Me.ReportCustomerLabel.SizeF = New System.Drawing.SizeF(904.875!, 61.06578!)
            Me.ReportCustomerLabel.StylePriority.UseBorders = False
            Me.ReportCustomerLabel.StylePriority.UseFont = False
            Me.ReportCustomerLabel.StylePriority.UsePadding = False
            Me.ReportCustomerLabel.StylePriority.UseTextAlignment = False
            Me.ReportCustomerLabel.Text = "XrLabel26"
            Me.ReportCustomerLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'ReportNumberLabel
            '
            Me.ReportNumberLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
            Me.ReportNumberLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.address")})
            Me.ReportNumberLabel.Dpi = 254.0!
            Me.ReportNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 140.335!)
            Me.ReportNumberLabel.Name = "XrLabel16"
            Me.ReportNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(16, 0, 0, 0, 254.0!)
            Me.ReportNumberLabel.SizeF = New System.Drawing.SizeF(904.8751!, 55.77414!)
            Me.ReportNumberLabel.StylePriority.UseBorders = False
            Me.ReportNumberLabel.StylePriority.UsePadding = False
            Me.ReportNumberLabel.Text = "XrLabel16"
            '
            'ReportDateLabel
            '
            Me.ReportDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
            Me.ReportDateLabel.Dpi = 254.0!
            Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 196.1092!)
            Me.ReportDateLabel.Name = "XrLabel20"
            Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(16, 0, 0, 0, 254.0!)
            Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(904.8752!, 50.0!)
            Me.ReportDateLabel.StylePriority.UseBorders = False
            Me.ReportDateLabel.StylePriority.UsePadding = False
            Me.ReportDateLabel.Text = "XrLabel20"
            '
            'ReportTitleLabel
            '
            Me.ReportTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.commesso")})
            Me.ReportTitleLabel.Dpi = 254.0!
            Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(428.625!, 246.5917!)
            Me.ReportTitleLabel.Name = "XrLabel15"
            Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(16, 0, 0, 0, 254.0!)
            Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(489.4791!, 50.0!)
            Me.ReportTitleLabel.StylePriority.UsePadding = False
            Me.ReportTitleLabel.Text = "XrLabel15"
            '
            'ReportAddressLabel
            '
            Me.ReportAddressLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
            Me.ReportAddressLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.vettore")})
            Me.ReportAddressLabel.Dpi = 254.0!
            Me.ReportAddressLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 246.5917!)
            Me.ReportAddressLabel.Name = "XrLabel21"
            Me.ReportAddressLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(16, 0, 0, 0, 254.0!)
            Me.ReportAddressLabel.SizeF = New System.Drawing.SizeF(415.3958!, 50.0!)
            Me.ReportAddressLabel.StylePriority.UseBorders = False
            Me.ReportAddressLabel.StylePriority.UsePadding = False
            Me.ReportAddressLabel.Text = "XrLabel21"
            '
            'ReportFooterBand
            '
            Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SeparatorLine, Me.FooterTable, Me.FooterTotalsSubreport, Me.FooterLinesSubreport})
            Me.ReportFooterBand.Dpi = 254.0!
            Me.ReportFooterBand.HeightF = 387.1886!
            Me.ReportFooterBand.KeepTogether = True
            Me.ReportFooterBand.Name = "ReportFooter"
            Me.ReportFooterBand.PrintAtBottom = True
            '
            'SeparatorLine
            '
            Me.SeparatorLine.Dpi = 254.0!
            Me.SeparatorLine.LineWidth = 3
            Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(5.503283!, 7.349504!)
            Me.SeparatorLine.Name = "XrLine1"
            Me.SeparatorLine.SizeF = New System.Drawing.SizeF(1949.979!, 5.0!)
            '
            'FooterTable
            '
            Me.FooterTable.Dpi = 254.0!
            Me.FooterTable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
            Me.FooterTable.LocationFloat = New DevExpress.Utils.PointFloat(935.1551!, 25.0!)
            Me.FooterTable.Name = "XrTable3"
            Me.FooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow})
            Me.FooterTable.SizeF = New System.Drawing.SizeF(960.4375!, 79.375!)
            Me.FooterTable.StylePriority.UseFont = False
            Me.FooterTable.StylePriority.UseTextAlignment = False
            Me.FooterTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
            '
            'FooterRow
            '
            Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterCell3, Me.FooterCell4})
            Me.FooterRow.Dpi = 254.0!
            Me.FooterRow.Name = "XrTableRow3"
            Me.FooterRow.Weight = 1.0R
            '
            'FooterCell3
            '
            Me.FooterCell3.Dpi = 254.0!
            Me.FooterCell3.Name = "XrTableCell5"
            Me.FooterCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
            Me.FooterCell3.StylePriority.UsePadding = False
            Me.FooterCell3.Text = "TOTALE PARZIALE"
            Me.FooterCell3.Weight = 1.1983471074380165R
            '
            'FooterCell4
            '
            Me.FooterCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CaltevexCom.clsFE_Documento.totale", "{0:0000000}")})
            Me.FooterCell4.Dpi = 254.0!
            Me.FooterCell4.Name = "XrTableCell6"
            Me.FooterCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 0, 0, 0, 254.0!)
            Me.FooterCell4.StylePriority.UsePadding = False
            Me.FooterCell4.StylePriority.UseTextAlignment = False
            Me.FooterCell4.Text = "XrTableCell6"
            Me.FooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
            Me.FooterCell4.Weight = 0.80165289256198347R
            '
            'CrossBandBox
            '
            Me.CrossBandBox.BorderWidth = 1.0!
            Me.CrossBandBox.Dpi = 254.0!
            Me.CrossBandBox.EndBand = Me.ReportFooterBand
            Me.CrossBandBox.EndPointFloat = New DevExpress.Utils.PointFloat(2.857465!, 120.2385!)
            Me.CrossBandBox.LocationFloat = New DevExpress.Utils.PointFloat(2.857465!, 542.29!)
            Me.CrossBandBox.Name = "XrCrossBandBox1"
            Me.CrossBandBox.StartBand = Me.ReportHeaderBand
            Me.CrossBandBox.StartPointFloat = New DevExpress.Utils.PointFloat(2.857465!, 542.29!)
            Me.CrossBandBox.WidthF = 1955.271!
            '
            'PageFooterBand
            '
            Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNoteLabel, Me.PageInfo})
            Me.PageFooterBand.Dpi = 254.0!
            Me.PageFooterBand.HeightF = 74.08334!
            Me.PageFooterBand.Name = "PageFooter"
            '
            'PageNoteLabel
            '
            Me.PageNoteLabel.Dpi = 254.0!
            Me.PageNoteLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
            Me.PageNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(2.857465!, 15.66329!)
            Me.PageNoteLabel.Name = "XrLabel4"
            Me.PageNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.PageNoteLabel.SizeF = New System.Drawing.SizeF(817.5625!, 45.19082!)
            Me.PageNoteLabel.StylePriority.UseFont = False
            Me.PageNoteLabel.Text = "note_pagamento"
            '
            'PageInfo
            '
            Me.PageInfo.Dpi = 254.0!
            Me.PageInfo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
            Me.PageInfo.Format = "Pagina {0} di {1}"
            Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1595.648!, 15.66329!)
            Me.PageInfo.Name = "XrPageInfo1"
            Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.PageInfo.SizeF = New System.Drawing.SizeF(359.8333!, 45.19083!)
            Me.PageInfo.StylePriority.UseFont = False
            Me.PageInfo.StylePriority.UseTextAlignment = False
            Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
            '
            'FooterTotalsSubreport
            '
            Me.FooterTotalsSubreport.CanShrink = True
            Me.FooterTotalsSubreport.Dpi = 254.0!
            Me.FooterTotalsSubreport.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 294.3727!)
            Me.FooterTotalsSubreport.Name = "XrSubreport2"
            Me.FooterTotalsSubreport.ReportSource = New DocumentReport()
            Me.FooterTotalsSubreport.SizeF = New System.Drawing.SizeF(1933.0!, 92.81583!)
            '
            'FooterLinesSubreport
            '
            Me.FooterLinesSubreport.CanShrink = True
            Me.FooterLinesSubreport.Dpi = 254.0!
            Me.FooterLinesSubreport.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 156.8951!)
            Me.FooterLinesSubreport.Name = "XrSubreport1"
            Me.FooterLinesSubreport.ReportSource = New DocumentReport2()
            Me.FooterLinesSubreport.SizeF = New System.Drawing.SizeF(1933.0!, 109.8927!)
            '
            'DocumentBindingSource
            '
            Me.DocumentBindingSource.DataSource = GetType(CaltevexCom.clsFE_Document)
            '
            'DocumentReport5
            '
            Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand})
            Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.CrossBandBox})
            Me.DataMember = "Righe"
            Me.DataSource = Me.DocumentBindingSource
            Me.Dpi = 254.0!
            Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Margins = New System.Drawing.Printing.Margins(50, 90, 50, 24)
            Me.PageHeight = 2970
            Me.PageWidth = 2100
            Me.PaperKind = System.Drawing.Printing.PaperKind.A4
            Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
            Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
            Me.Version = "18.2"
            DirectCast(Me.ItemsDetailTable, System.ComponentModel.ISupportInitialize).EndInit()
            DirectCast(Me.ItemsTable, System.ComponentModel.ISupportInitialize).EndInit()
            DirectCast(Me.FooterTable, System.ComponentModel.ISupportInitialize).EndInit()
            DirectCast(Me.DocumentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            DirectCast(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DocumentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportNumberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportCustomerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportAddressLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents HeaderNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents AddressNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressStreetLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressCityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressCountryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressPhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressEmailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ItemsTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ItemsHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ItemsHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsHeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsHeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsHeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsHeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsDetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ItemsDetailHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ItemsDetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsDetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsDetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ItemsDetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemsDetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailDescriptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailPriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailDiscountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailVatLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterLinesSubreport As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents FooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterTotalsSubreport As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents FooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CrossBandBox As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageNoteLabel As DevExpress.XtraReports.UI.XRLabel
End Class
