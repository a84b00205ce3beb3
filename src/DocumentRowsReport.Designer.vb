Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentRowsReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'The procedure can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailCodeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailDescriptionLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailTotalLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailPriceLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.CancelFormattingRule = New DevExpress.XtraReports.UI.FormattingRule
        Me.DetailQuantityLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.DocumentRows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupPriceLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupQuantityLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupCodeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.HeaderCodeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderPriceLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderTotalLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderQuantityLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.RowCalculatedField = New DevExpress.XtraReports.UI.CalculatedField
        Me.CodeCalculatedField = New DevExpress.XtraReports.UI.CalculatedField
        Me.DescriptionCalculatedField = New DevExpress.XtraReports.UI.CalculatedField
        Me.TitleParameter = New DevExpress.XtraReports.Parameters.Parameter
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.LogoPicture = New DevExpress.XtraReports.UI.XRPictureBox
        Me.LogoRecords = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CompanyNameLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.CompanyAddressLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.CompanyPhoneLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.FooterCodeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.FooterDescriptionLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.FooterPriceLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.FooterTextLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand
        Me.PageDateInfo = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageCountInfo = New DevExpress.XtraReports.UI.XRPageInfo
        Me.FooterDateLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.FooterLogoPicture = New DevExpress.XtraReports.UI.XRPictureBox
        Me.FooterTitleLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.TotalCalculatedField = New DevExpress.XtraReports.UI.CalculatedField
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCodeLabel, Me.DetailDescriptionLabel, Me.DetailTotalLabel, Me.DetailPriceLabel, Me.DetailQuantityLabel})
        Me.DetailBand.HeightF = 28.125!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailCodeLabel
        '
        Me.DetailCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.descrizione")})
        Me.DetailCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(101.1666!, 0.0!)
        Me.DetailCodeLabel.Name = "sgv"
        Me.DetailCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCodeLabel.SizeF = New System.Drawing.SizeF(346.875!, 23.0!)
        Me.DetailCodeLabel.StylePriority.UseTextAlignment = False
        Me.DetailCodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailDescriptionLabel
        '
        Me.DetailDescriptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.Codice")})
        Me.DetailDescriptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1.166598!, 0.0!)
        Me.DetailDescriptionLabel.Name = "sgw"
        Me.DetailDescriptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailDescriptionLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailDescriptionLabel.StylePriority.UseTextAlignment = False
        Me.DetailDescriptionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailTotalLabel
        '
        Me.DetailTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.ImportoLire", "{0:N2}")})
        Me.DetailTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(675.1667!, 0.0!)
        Me.DetailTotalLabel.Name = "sgx"
        Me.DetailTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailTotalLabel.StylePriority.UseTextAlignment = False
        Me.DetailTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailPriceLabel
        '
        Me.DetailPriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.prezzoListino", "{0:N2}")})
        Me.DetailPriceLabel.FormattingRules.Add(Me.CancelFormattingRule)
        Me.DetailPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(459.4999!, 0.0!)
        Me.DetailPriceLabel.Name = "sgy"
        Me.DetailPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailPriceLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailPriceLabel.StylePriority.UseTextAlignment = False
        Me.DetailPriceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CancelFormattingRule
        '
        Me.CancelFormattingRule.Condition = "[docRig.prezzoRiduzione] > 0"
        Me.CancelFormattingRule.Formatting.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelFormattingRule.Name = "FormattingRule1"
        '
        'DetailQuantityLabel
        '
        Me.DetailQuantityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.prezzoRiduzione", "{0:N2}")})
        Me.DetailQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(575.1667!, 0.0!)
        Me.DetailQuantityLabel.Name = "sgz"
        Me.DetailQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailQuantityLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailQuantityLabel.StylePriority.UseTextAlignment = False
        Me.DetailQuantityLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TopMarginBand
        '
        Me.TopMarginBand.HeightF = 33.33333!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.HeightF = 30.20833!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'DocumentRows
        '
        Me.DocumentRows.LoadingEnabled = False
        Me.DocumentRows.ObjectType = GetType(CALTEVEX.COM.dati.docRig)
        Me.DocumentRows.Session = Me.Session
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupPriceLabel, Me.GroupQuantityLabel, Me.GroupCodeLabel})
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("docte.idDoc", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 25.0!
        Me.GroupHeaderBand.Name = "sgq"
        '
        'GroupPriceLabel
        '
        Me.GroupPriceLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(459.5!, 0.0!)
        Me.GroupPriceLabel.Name = "sha"
        Me.GroupPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupPriceLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.GroupPriceLabel.StylePriority.UseFont = False
        Me.GroupPriceLabel.StylePriority.UseTextAlignment = False
        Me.GroupPriceLabel.Text = "Listino"
        Me.GroupPriceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupQuantityLabel
        '
        Me.GroupQuantityLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(575.1667!, 0.0!)
        Me.GroupQuantityLabel.Name = "shb"
        Me.GroupQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupQuantityLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.GroupQuantityLabel.StylePriority.UseFont = False
        Me.GroupQuantityLabel.StylePriority.UseTextAlignment = False
        Me.GroupQuantityLabel.Text = "Sconti"
        Me.GroupQuantityLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupCodeLabel
        '
        Me.GroupCodeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(675.1667!, 0.0!)
        Me.GroupCodeLabel.Name = "shc"
        Me.GroupCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupCodeLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.GroupCodeLabel.StylePriority.UseFont = False
        Me.GroupCodeLabel.StylePriority.UseTextAlignment = False
        Me.GroupCodeLabel.Text = "Netto"
        Me.GroupCodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCodeLabel, Me.HeaderPriceLabel, Me.HeaderTotalLabel, Me.HeaderQuantityLabel})
        Me.GroupFooterBand.HeightF = 29.16667!
        Me.GroupFooterBand.Name = "sgr"
        '
        'HeaderCodeLabel
        '
        Me.HeaderCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.prezzoListino")})
        Me.HeaderCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(459.4999!, 0.0!)
        Me.HeaderCodeLabel.Name = "shd"
        Me.HeaderCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCodeLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.HeaderCodeLabel.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:N2}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.HeaderCodeLabel.Summary = XrSummary1
        Me.HeaderCodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'HeaderPriceLabel
        '
        Me.HeaderPriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.prezzoRiduzione")})
        Me.HeaderPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(575.1667!, 0.0!)
        Me.HeaderPriceLabel.Name = "she"
        Me.HeaderPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderPriceLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.HeaderPriceLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:N2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.HeaderPriceLabel.Summary = XrSummary2
        Me.HeaderPriceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'HeaderTotalLabel
        '
        Me.HeaderTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.ImportoLire")})
        Me.HeaderTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(675.1667!, 0.0!)
        Me.HeaderTotalLabel.Name = "shf"
        Me.HeaderTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.HeaderTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:N2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.HeaderTotalLabel.Summary = XrSummary3
        Me.HeaderTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'HeaderQuantityLabel
        '
        Me.HeaderQuantityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.SconFinPerc")})
        Me.HeaderQuantityLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(249.0833!, 0.0!)
        Me.HeaderQuantityLabel.Name = "shg"
        Me.HeaderQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderQuantityLabel.SizeF = New System.Drawing.SizeF(198.9583!, 23.0!)
        Me.HeaderQuantityLabel.StylePriority.UseFont = False
        '
        'RowCalculatedField
        '
        Me.RowCalculatedField.Expression = "[docRig.ImportoLire] + [docRig.prezzoListino] - [docRig.prezzoRiduzione]"
        Me.RowCalculatedField.Name = "docRig.prezzoRiduzione"
        '
        'CodeCalculatedField
        '
        Me.CodeCalculatedField.Expression = "[docRig.SconFinPerc]"
        Me.CodeCalculatedField.Name = "docRig.ImportoLire"
        '
        'DescriptionCalculatedField
        '
        Me.DescriptionCalculatedField.Expression = "[docRig.prezzoRiduzione]"
        Me.DescriptionCalculatedField.Name = "docRig.prezzoListino"
        '
        'TitleParameter
        '
        Me.TitleParameter.Description = "Titolo"
        Me.TitleParameter.Name = "Titolo"
        Me.TitleParameter.ValueInfo = "Titolo"
        Me.TitleParameter.Visible = False
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.TitleParameter, "Text", "")})
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1.166662!, 91.04166!)
        Me.TitleLabel.Name = "shi"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(774.0!, 27.08334!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LogoPicture, Me.CompanyNameLabel, Me.CompanyAddressLabel, Me.CompanyPhoneLabel, Me.TitleLabel})
        Me.PageHeaderBand.HeightF = 130.2083!
        Me.PageHeaderBand.Name = "shj"
        '
        'LogoPicture
        '
        Me.LogoPicture.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Me.LogoRecords, "azi.logConf")})
        Me.LogoPicture.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 10.00001!)
        Me.LogoPicture.Name = "shl"
        Me.LogoPicture.SizeF = New System.Drawing.SizeF(167.0833!, 69.0!)
        Me.LogoPicture.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'LogoRecords
        '
        Me.LogoRecords.ObjectType = GetType(Company)
        Me.LogoRecords.Session = Me.Session
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.LogoRecords, "azi.descrizione")})
        Me.CompanyNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(196.875!, 10.00001!)
        Me.CompanyNameLabel.Name = "shm"
        Me.CompanyNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CompanyNameLabel.SizeF = New System.Drawing.SizeF(577.1252!, 23.0!)
        Me.CompanyNameLabel.Text = "shm"
        '
        'CompanyAddressLabel
        '
        Me.CompanyAddressLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.LogoRecords, "azi.indir")})
        Me.CompanyAddressLabel.LocationFloat = New DevExpress.Utils.PointFloat(196.8747!, 56.00001!)
        Me.CompanyAddressLabel.Name = "shn"
        Me.CompanyAddressLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CompanyAddressLabel.SizeF = New System.Drawing.SizeF(577.1251!, 23.0!)
        Me.CompanyAddressLabel.Text = "shn"
        '
        'CompanyPhoneLabel
        '
        Me.CompanyPhoneLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.LogoRecords, "azi.citta")})
        Me.CompanyPhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(196.8747!, 33.00002!)
        Me.CompanyPhoneLabel.Name = "sho"
        Me.CompanyPhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CompanyPhoneLabel.SizeF = New System.Drawing.SizeF(577.125!, 23.0!)
        Me.CompanyPhoneLabel.Text = "sho"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterCodeLabel, Me.FooterDescriptionLabel, Me.FooterPriceLabel, Me.FooterTextLabel})
        Me.ReportFooterBand.HeightF = 57.29167!
        Me.ReportFooterBand.Name = "shp"
        '
        'FooterCodeLabel
        '
        Me.FooterCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.prezzoRiduzione")})
        Me.FooterCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(575.1667!, 9.999974!)
        Me.FooterCodeLabel.Name = "shq"
        Me.FooterCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterCodeLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterCodeLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:N2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterCodeLabel.Summary = XrSummary4
        Me.FooterCodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomRight
        '
        'FooterDescriptionLabel
        '
        Me.FooterDescriptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.ImportoLire")})
        Me.FooterDescriptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(675.1667!, 9.999974!)
        Me.FooterDescriptionLabel.Name = "shr"
        Me.FooterDescriptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterDescriptionLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterDescriptionLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:N2}"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterDescriptionLabel.Summary = XrSummary5
        Me.FooterDescriptionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomRight
        '
        'FooterPriceLabel
        '
        Me.FooterPriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.prezzoListino")})
        Me.FooterPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(459.4999!, 9.999974!)
        Me.FooterPriceLabel.Name = "shs"
        Me.FooterPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterPriceLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterPriceLabel.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:N2}"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterPriceLabel.Summary = XrSummary6
        Me.FooterPriceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomRight
        '
        'FooterTextLabel
        '
        Me.FooterTextLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterTextLabel.LocationFloat = New DevExpress.Utils.PointFloat(58.4582!, 9.999974!)
        Me.FooterTextLabel.Name = "sht"
        Me.FooterTextLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterTextLabel.SizeF = New System.Drawing.SizeF(389.5833!, 23.0!)
        Me.FooterTextLabel.StylePriority.UseFont = False
        Me.FooterTextLabel.StylePriority.UseTextAlignment = False
        Me.FooterTextLabel.Text = "Totali:"
        Me.FooterTextLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomRight
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageDateInfo, Me.PageCountInfo, Me.FooterDateLabel, Me.FooterLogoPicture, Me.FooterTitleLabel})
        Me.PageFooterBand.HeightF = 67.70834!
        Me.PageFooterBand.Name = "shu"
        '
        'PageDateInfo
        '
        Me.PageDateInfo.LocationFloat = New DevExpress.Utils.PointFloat(598.0833!, 9.999974!)
        Me.PageDateInfo.Name = "shv"
        Me.PageDateInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageDateInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageDateInfo.SizeF = New System.Drawing.SizeF(177.0833!, 23.0!)
        Me.PageDateInfo.StylePriority.UseTextAlignment = False
        Me.PageDateInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageCountInfo
        '
        Me.PageCountInfo.LocationFloat = New DevExpress.Utils.PointFloat(675.1669!, 32.99999!)
        Me.PageCountInfo.Name = "shw"
        Me.PageCountInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageCountInfo.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PageCountInfo.StylePriority.UseTextAlignment = False
        Me.PageCountInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterDateLabel
        '
        Me.FooterDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.TitleParameter, "Text", "")})
        Me.FooterDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(140.7915!, 32.99999!)
        Me.FooterDateLabel.Name = "shx"
        Me.FooterDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterDateLabel.SizeF = New System.Drawing.SizeF(457.2917!, 23.0!)
        Me.FooterDateLabel.Text = "shx"
        '
        'FooterLogoPicture
        '
        Me.FooterLogoPicture.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Me.LogoRecords, "azi.logConf")})
        Me.FooterLogoPicture.LocationFloat = New DevExpress.Utils.PointFloat(1.166662!, 9.999974!)
        Me.FooterLogoPicture.Name = "shy"
        Me.FooterLogoPicture.SizeF = New System.Drawing.SizeF(129.5833!, 46.00002!)
        Me.FooterLogoPicture.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'FooterTitleLabel
        '
        Me.FooterTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.LogoRecords, "azi.descrizione")})
        Me.FooterTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(140.7915!, 9.999974!)
        Me.FooterTitleLabel.Name = "shz"
        Me.FooterTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterTitleLabel.SizeF = New System.Drawing.SizeF(457.2917!, 23.0!)
        Me.FooterTitleLabel.Text = "shm"
        '
        'TotalCalculatedField
        '
        Me.TotalCalculatedField.DataSource = Me.LogoRecords
        Me.TotalCalculatedField.Expression = "[azi.rowError]"
        Me.TotalCalculatedField.Name = "TotalCalculatedField"
        '
        'DocumentRowsReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.GroupHeaderBand, Me.GroupFooterBand, Me.PageHeaderBand, Me.ReportFooterBand, Me.PageFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.RowCalculatedField, Me.CodeCalculatedField, Me.DescriptionCalculatedField, Me.TotalCalculatedField})
        Me.DataSource = Me.DocumentRows
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.CancelFormattingRule})
        Me.Margins = New System.Drawing.Printing.Margins(17, 32, 33, 30)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.TitleParameter})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "15.1"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents DocumentRows As DevExpress.Xpo.XPCollection
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents RowCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CodeCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DescriptionCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DetailCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailDescriptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailPriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupPriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderPriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents LogoRecords As DevExpress.Xpo.XPCollection
    Friend WithEvents LogoPicture As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents CompanyNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CompanyAddressLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CompanyPhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterDescriptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterPriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTextLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageDateInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageCountInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FooterDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLogoPicture As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents FooterTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CancelFormattingRule As DevExpress.XtraReports.UI.FormattingRule
End Class
