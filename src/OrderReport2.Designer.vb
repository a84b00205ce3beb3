<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class OrderReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Orders = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.ReportTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.CompanyLogo = New DevExpress.XtraReports.UI.XRPictureBox
        Me.OrderDate = New DevExpress.XtraReports.UI.XRLabel
        Me.CustomerName = New DevExpress.XtraReports.UI.XRLabel
        Me.Description = New DevExpress.XtraReports.UI.XRLabel
        Me.OrderTotalField = New DevExpress.XtraReports.UI.CalculatedField
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.FaxLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.CodeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.ImageLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.MexLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.GroupDetail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupCountField = New DevExpress.XtraReports.UI.CalculatedField
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.SizeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.TaxLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.ItemNameLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.LineItemLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.UnitLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.ValueLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.QuantityLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.PriceLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.FooterLogo = New DevExpress.XtraReports.UI.XRPictureBox
        Me.PageNumber = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo
        Me.TotalsLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.DiscountField = New DevExpress.XtraReports.UI.CalculatedField
        Me.NetTotalField = New DevExpress.XtraReports.UI.CalculatedField
        Me.CompanyPlaceField = New DevExpress.XtraReports.UI.CalculatedField
        Me.HeaderNoteLabel = New DevExpress.XtraReports.UI.XRLabel
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CodeLabel, Me.ImageLabel, Me.MexLabel})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 119.0625!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 76.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 58.20833!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session1
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'XpoReportCollection1
        '
        Me.Orders.ObjectType = GetType(CALTEVEX.COM.dati.ordineTes)
        Me.Orders.Session = Me.Session
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitle, Me.CompanyLogo, Me.OrderDate, Me.CustomerName, Me.Description})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 230.3333!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel4
        '
        Me.ReportTitle.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.companyragsoc")})
        Me.ReportTitle.Dpi = 254.0!
        Me.ReportTitle.LocationFloat = New DevExpress.Utils.PointFloat(901.7504!, 52.22598!)
        Me.ReportTitle.Name = "XrLabel4"
        Me.ReportTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitle.SizeF = New System.Drawing.SizeF(1111.25!, 39.75179!)
        Me.ReportTitle.Text = "XrLabel4"
        '
        'logo
        '
        Me.CompanyLogo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Nothing, "ordineTes.company.image")})
        Me.CompanyLogo.Dpi = 254.0!
        Me.CompanyLogo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.CompanyLogo.Name = "logo"
        Me.CompanyLogo.SizeF = New System.Drawing.SizeF(751.4166!, 224.8958!)
        Me.CompanyLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrLabel5
        '
        Me.OrderDate.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField5")})
        Me.OrderDate.Dpi = 254.0!
        Me.OrderDate.LocationFloat = New DevExpress.Utils.PointFloat(901.7502!, 100.8441!)
        Me.OrderDate.Name = "XrLabel5"
        Me.OrderDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.OrderDate.SizeF = New System.Drawing.SizeF(1111.25!, 45.62521!)
        Me.OrderDate.Text = "ordineTes[company].companyprovcap + ' '+ ordineTes[company].companycitta"
        '
        'XrLabel7
        '
        Me.CustomerName.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.companyPIva")})
        Me.CustomerName.Dpi = 254.0!
        Me.CustomerName.LocationFloat = New DevExpress.Utils.PointFloat(901.75!, 164.6565!)
        Me.CustomerName.Name = "XrLabel7"
        Me.CustomerName.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CustomerName.SizeF = New System.Drawing.SizeF(1111.25!, 48.46851!)
        '
        'XrLabel12
        '
        Me.Description.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.Nome")})
        Me.Description.Dpi = 254.0!
        Me.Description.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Description.LocationFloat = New DevExpress.Utils.PointFloat(901.7504!, 2.645833!)
        Me.Description.Name = "XrLabel12"
        Me.Description.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Description.SizeF = New System.Drawing.SizeF(1111.25!, 47.04687!)
        Me.Description.StylePriority.UseFont = False
        Me.Description.Text = "XrLabel12"
        '
        'CalculatedField1
        '
        Me.OrderTotalField.Expression = "ordineTes.Nome"
        Me.OrderTotalField.Name = "CalculatedField1"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FaxLabel})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 63.5!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.PrintOn = DevExpress.XtraReports.UI.PrintOnPages.NotWithReportFooter
        '
        'XrLabel1
        '
        Me.FaxLabel.Dpi = 254.0!
        Me.FaxLabel.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.FaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.FaxLabel.Name = "XrLabel1"
        Me.FaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FaxLabel.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.FaxLabel.StylePriority.UseFont = False
        Me.FaxLabel.Text = "bla bla bla bla bla bla bla"
        '
        'XrLabel2
        '
        Me.CodeLabel.Dpi = 254.0!
        Me.CodeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.CodeLabel.Name = "XrLabel2"
        Me.CodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CodeLabel.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.CodeLabel.StylePriority.UseFont = False
        Me.CodeLabel.Text = "bla bla bla bla bla bla bla"
        '
        'XrLabel3
        '
        Me.ImageLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.numord")})
        Me.ImageLabel.Dpi = 254.0!
        Me.ImageLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 58.41996!)
        Me.ImageLabel.Name = "XrLabel3"
        Me.ImageLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ImageLabel.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.ImageLabel.Text = "XrLabel3"
        '
        'XrLabel6
        '
        Me.MexLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.orderDate")})
        Me.MexLabel.Dpi = 254.0!
        Me.MexLabel.LocationFloat = New DevExpress.Utils.PointFloat(1204.913!, 58.42004!)
        Me.MexLabel.Name = "XrLabel6"
        Me.MexLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.MexLabel.SizeF = New System.Drawing.SizeF(649.2875!, 58.42001!)
        Me.MexLabel.Text = "XrLabel6"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.GroupDetail, Me.GroupHeader})
        Me.DetailReport.DataMember = "ordineTes.ordineRigas"
        Me.DetailReport.DataSource = Me.Orders
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.GroupDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PriceLabel, Me.QuantityLabel, Me.UnitLabel, Me.ValueLabel, Me.TotalLabel})
        Me.GroupDetail.Dpi = 254.0!
        Me.GroupDetail.HeightF = 58.42!
        Me.GroupDetail.Name = "Detail1"
        Me.GroupDetail.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("CODICETAGLIA", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'CalculatedField2
        '
        Me.GroupCountField.DataMember = "ordineTes.ordineRigas"
        Me.GroupCountField.Expression = "ordineTes.companyragsoc"
        Me.GroupCountField.Name = "CalculatedField2"
        '
        'GroupHeader1
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LineItemLabel, Me.ItemNameLabel, Me.SizeLabel, Me.TaxLabel, Me.AmountLabel})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.HeightF = 50.27083!
        Me.GroupHeader.Name = "GroupHeader1"
        '
        'XrLabel28
        '
        Me.SizeLabel.Dpi = 254.0!
        Me.SizeLabel.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.SizeLabel.LocationFloat = New DevExpress.Utils.PointFloat(424.4166!, 0.0!)
        Me.SizeLabel.Name = "XrLabel28"
        Me.SizeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SizeLabel.SizeF = New System.Drawing.SizeF(1082.146!, 45.79216!)
        Me.SizeLabel.StylePriority.UseFont = False
        Me.SizeLabel.Text = "code"
        '
        'XrLabel27
        '
        Me.TaxLabel.Dpi = 254.0!
        Me.TaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(1.083348!, 0.0!)
        Me.TaxLabel.Name = "XrLabel27"
        Me.TaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TaxLabel.SizeF = New System.Drawing.SizeF(423.3333!, 45.79216!)
        Me.TaxLabel.Text = "Article"
        '
        'XrLabel26
        '
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1898.171!, 0.0!)
        Me.AmountLabel.Name = "XrLabel26"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(114.8292!, 45.79216!)
        Me.AmountLabel.StylePriority.UseTextAlignment = False
        Me.AmountLabel.Text = "Total"
        Me.AmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel25
        '
        Me.ItemNameLabel.Dpi = 254.0!
        Me.ItemNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(1506.563!, 0.0!)
        Me.ItemNameLabel.Name = "XrLabel25"
        Me.ItemNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemNameLabel.SizeF = New System.Drawing.SizeF(120.121!, 45.79216!)
        Me.ItemNameLabel.StylePriority.UseTextAlignment = False
        Me.ItemNameLabel.Text = "Amount"
        Me.ItemNameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel24
        '
        Me.LineItemLabel.Dpi = 254.0!
        Me.LineItemLabel.LocationFloat = New DevExpress.Utils.PointFloat(1626.684!, 0.0!)
        Me.LineItemLabel.Name = "XrLabel24"
        Me.LineItemLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LineItemLabel.SizeF = New System.Drawing.SizeF(271.4867!, 45.79216!)
        Me.LineItemLabel.StylePriority.UseTextAlignment = False
        Me.LineItemLabel.Text = "price"
        Me.LineItemLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel23
        '
        Me.UnitLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.ordineRigas.sku")})
        Me.UnitLabel.Dpi = 254.0!
        Me.UnitLabel.LocationFloat = New DevExpress.Utils.PointFloat(1.083348!, 0.0!)
        Me.UnitLabel.Name = "XrLabel23"
        Me.UnitLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.UnitLabel.SizeF = New System.Drawing.SizeF(423.3333!, 58.42!)
        '
        'XrLabel22
        '
        Me.ValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.ordineRigas.Description")})
        Me.ValueLabel.Dpi = 254.0!
        Me.ValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(424.4166!, 0.0!)
        Me.ValueLabel.Name = "XrLabel22"
        Me.ValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel.SizeF = New System.Drawing.SizeF(1082.146!, 58.42!)
        Me.ValueLabel.Text = "XrLabel24"
        '
        'XrLabel21
        '
        Me.TotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.ordineRigas.Total")})
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1898.171!, 0.0!)
        Me.TotalLabel.Name = "XrLabel21"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(114.8292!, 58.42!)
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        Me.TotalLabel.Text = "XrLabel23"
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel15
        '
        Me.QuantityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.ordineRigas.qty")})
        Me.QuantityLabel.Dpi = 254.0!
        Me.QuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(1506.563!, 0.0!)
        Me.QuantityLabel.Name = "XrLabel15"
        Me.QuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.QuantityLabel.SizeF = New System.Drawing.SizeF(120.1211!, 58.42!)
        Me.QuantityLabel.Text = "XrLabel15"
        '
        'XrLabel14
        '
        Me.PriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.ordineRigas.price")})
        Me.PriceLabel.Dpi = 254.0!
        Me.PriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(1626.684!, 0.0!)
        Me.PriceLabel.Name = "XrLabel14"
        Me.PriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.PriceLabel.SizeF = New System.Drawing.SizeF(271.4867!, 58.42!)
        Me.PriceLabel.Text = "XrLabel14"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderNoteLabel, Me.FooterLogo, Me.PageNumber, Me.PageInfo, Me.TotalsLabel})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 119.0625!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrPictureBox1
        '
        Me.FooterLogo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Nothing, "ordineTes.company.image")})
        Me.FooterLogo.Dpi = 254.0!
        Me.FooterLogo.LocationFloat = New DevExpress.Utils.PointFloat(1.083348!, 0.0!)
        Me.FooterLogo.Name = "XrPictureBox1"
        Me.FooterLogo.SizeF = New System.Drawing.SizeF(235.4791!, 101.6!)
        Me.FooterLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrPageInfo2
        '
        Me.PageNumber.Dpi = 254.0!
        Me.PageNumber.LocationFloat = New DevExpress.Utils.PointFloat(841.0833!, 0.0!)
        Me.PageNumber.Name = "XrPageInfo2"
        Me.PageNumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumber.SizeF = New System.Drawing.SizeF(222.1296!, 52.91666!)
        Me.PageNumber.StylePriority.UseTextAlignment = False
        Me.PageNumber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrPageInfo1
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Page {0} of {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1544.688!, 0.0!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
        Me.PageInfo.SizeF = New System.Drawing.SizeF(468.3125!, 58.42!)
        '
        'XrLabel8
        '
        Me.TotalsLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.ordineRigas.Nome")})
        Me.TotalsLabel.Dpi = 254.0!
        Me.TotalsLabel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TotalsLabel.LocationFloat = New DevExpress.Utils.PointFloat(282.8124!, 43.39173!)
        Me.TotalsLabel.Name = "XrLabel8"
        Me.TotalsLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalsLabel.SizeF = New System.Drawing.SizeF(558.2709!, 43.39165!)
        Me.TotalsLabel.StylePriority.UseFont = False
        '
        'CalculatedField3
        '
        Me.DiscountField.Expression = "ordineTes.totaleSpedizione"
        Me.DiscountField.Name = "CalculatedField3"
        '
        'CalculatedField4
        '
        Me.NetTotalField.Expression = "ordineTes.Nome"
        Me.NetTotalField.Name = "CalculatedField4"
        '
        'CalculatedField5
        '
        Me.CompanyPlaceField.Expression = "[ordineTes.company.cap] + ' ' + [ordineTes.company.citta]"
        Me.CompanyPlaceField.Name = "CalculatedField5"
        '
        'XrLabel29
        '
        Me.HeaderNoteLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.Nome")})
        Me.HeaderNoteLabel.Dpi = 254.0!
        Me.HeaderNoteLabel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.HeaderNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(282.8123!, 0.0!)
        Me.HeaderNoteLabel.Name = "XrLabel29"
        Me.HeaderNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderNoteLabel.SizeF = New System.Drawing.SizeF(558.2709!, 43.39165!)
        Me.HeaderNoteLabel.StylePriority.UseFont = False
        Me.HeaderNoteLabel.Text = "XrLabel12"
        '
        'OrderReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.DetailReport, Me.PageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.OrderTotalField, Me.GroupCountField, Me.DiscountField, Me.NetTotalField, Me.CompanyPlaceField})
        Me.DataSource = Me.Orders
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(41, 46, 76, 58)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "18.1"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Orders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Orders As DevExpress.Xpo.XPCollection
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CompanyLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents OrderDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CustomerName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Description As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents OrderTotalField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents FaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ImageLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents MexLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupCountField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents LineItemLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ItemNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SizeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents QuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents UnitLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents PageNumber As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents TotalsLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DiscountField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents NetTotalField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CompanyPlaceField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents HeaderNoteLabel As DevExpress.XtraReports.UI.XRLabel
End Class
