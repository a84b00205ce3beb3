<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.DocumentDetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.LineDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.FooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.LineLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ConditionalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HighlightRule = New DevExpress.XtraReports.UI.FormattingRule()
        Me.LineLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.LineLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.LineLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DocTesRecords = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CalculatedField1 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedField2 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedField3 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.HeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.DetailNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AziRecords = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DetailImageBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.HeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageCountInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FooterTotalLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTotalLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTotalLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailAddressLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailAddressLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.LogoBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.HeaderColumnLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderColumnLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderColumnLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderColumnLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderColumnLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderColumnLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderColumnLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CalculatedField4 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.DetailQtyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocTesRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AziRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCodeLabel, Me.DetailRowLabel1, Me.DetailRowLabel2, Me.DetailRowLabel3})
        Me.DetailBand.HeightF = 23.0!
        Me.DetailBand.Name = ResourceStringResolver.GetString(358969715)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.DetailBand.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(ResourceStringResolver.GetString(358704922), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailCodeLabel
        '
        Me.DetailCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358744227))})
        Me.DetailCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(151.0417!, 0.0!)
        Me.DetailCodeLabel.Name = ResourceStringResolver.GetString(358974380)
        Me.DetailCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCodeLabel.SizeF = New System.Drawing.SizeF(23.95833!, 23.0!)
        Me.DetailCodeLabel.StylePriority.UseTextAlignment = False
        Me.DetailCodeLabel.Text = ResourceStringResolver.GetString(358974380)
        Me.DetailCodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailRowLabel1
        '
        Me.DetailRowLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358744510), ResourceStringResolver.GetString(358724838))})
        Me.DetailRowLabel1.LocationFloat = New DevExpress.Utils.PointFloat(208.3334!, 0.0!)
        Me.DetailRowLabel1.Name = ResourceStringResolver.GetString(358973308)
        Me.DetailRowLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailRowLabel1.SizeF = New System.Drawing.SizeF(165.625!, 23.0!)
        Me.DetailRowLabel1.Text = ResourceStringResolver.GetString(358973308)
        '
        'DetailRowLabel2
        '
        Me.DetailRowLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358744472))})
        Me.DetailRowLabel2.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 0.0!)
        Me.DetailRowLabel2.Name = ResourceStringResolver.GetString(358969666)
        Me.DetailRowLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailRowLabel2.SizeF = New System.Drawing.SizeF(33.33333!, 23.0!)
        Me.DetailRowLabel2.StylePriority.UseTextAlignment = False
        Me.DetailRowLabel2.Text = ResourceStringResolver.GetString(358969666)
        Me.DetailRowLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailRowLabel3
        '
        Me.DetailRowLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailRowLabel3.Name = ResourceStringResolver.GetString(358969525)
        Me.DetailRowLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailRowLabel3.SizeF = New System.Drawing.SizeF(151.0417!, 23.0!)
        Me.DetailRowLabel3.Text = ResourceStringResolver.GetString(358819608)
        '
        'TopMarginBand
        '
        Me.TopMarginBand.HeightF = 26.0!
        Me.TopMarginBand.Name = ResourceStringResolver.GetString(358969508)
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.HeightF = 38.0!
        Me.BottomMarginBand.Name = ResourceStringResolver.GetString(358969492)
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'DocumentDetailReport
        '
        Me.DocumentDetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.LineDetailBand})
        Me.DocumentDetailReport.DataMember = ResourceStringResolver.GetString(358744652)
        Me.DocumentDetailReport.DataSource = Me.DocTesRecords
        Me.DocumentDetailReport.Level = 0
        Me.DocumentDetailReport.Name = ResourceStringResolver.GetString(358979967)
        '
        'LineDetailBand
        '
        Me.LineDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterLabel1, Me.LineLabel4, Me.ConditionalLabel, Me.LineLabel1, Me.LineLabel2, Me.LineLabel3, Me.DetailQtyLabel})
        Me.LineDetailBand.HeightF = 26.04167!
        Me.LineDetailBand.Name = ResourceStringResolver.GetString(358979946)
        '
        'FooterLabel1
        '
        Me.FooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358972987))})
        Me.FooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(405.0417!, 0.0!)
        Me.FooterLabel1.Name = ResourceStringResolver.GetString(358966593)
        Me.FooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterLabel1.SizeF = New System.Drawing.SizeF(50.0!, 23.0!)
        Me.FooterLabel1.StylePriority.UseTextAlignment = False
        Me.FooterLabel1.Text = ResourceStringResolver.GetString(358966593)
        Me.FooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'LineLabel4
        '
        Me.LineLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358973740), ResourceStringResolver.GetString(358724838))})
        Me.LineLabel4.LocationFloat = New DevExpress.Utils.PointFloat(583.7083!, 0.0!)
        Me.LineLabel4.Name = ResourceStringResolver.GetString(358969359)
        Me.LineLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LineLabel4.SizeF = New System.Drawing.SizeF(100.0002!, 23.0!)
        Me.LineLabel4.StylePriority.UseTextAlignment = False
        Me.LineLabel4.Text = ResourceStringResolver.GetString(358969359)
        Me.LineLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ConditionalLabel
        '
        Me.ConditionalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358973699), ResourceStringResolver.GetString(358724838))})
        Me.ConditionalLabel.FormattingRules.Add(Me.HighlightRule)
        Me.ConditionalLabel.LocationFloat = New DevExpress.Utils.PointFloat(488.9167!, 0.0!)
        Me.ConditionalLabel.Name = ResourceStringResolver.GetString(358969372)
        Me.ConditionalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ConditionalLabel.SizeF = New System.Drawing.SizeF(94.79156!, 23.0!)
        Me.ConditionalLabel.StylePriority.UseTextAlignment = False
        Me.ConditionalLabel.Text = ResourceStringResolver.GetString(358969372)
        Me.ConditionalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'HighlightRule
        '
        Me.HighlightRule.Condition = ResourceStringResolver.GetString(358973796)
        Me.HighlightRule.DataMember = ResourceStringResolver.GetString(358744652)
        Me.HighlightRule.Formatting.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighlightRule.Name = ResourceStringResolver.GetString(358972024)
        '
        'LineLabel1
        '
        Me.LineLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358973775), ResourceStringResolver.GetString(358724838))})
        Me.LineLabel1.LocationFloat = New DevExpress.Utils.PointFloat(683.7084!, 0.0!)
        Me.LineLabel1.Name = ResourceStringResolver.GetString(358969389)
        Me.LineLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LineLabel1.SizeF = New System.Drawing.SizeF(132.2916!, 23.0!)
        Me.LineLabel1.StylePriority.UseTextAlignment = False
        Me.LineLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'LineLabel2
        '
        Me.LineLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358967444))})
        Me.LineLabel2.LocationFloat = New DevExpress.Utils.PointFloat(130.0416!, 0.0!)
        Me.LineLabel2.Name = ResourceStringResolver.GetString(358969402)
        Me.LineLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LineLabel2.SizeF = New System.Drawing.SizeF(275.0001!, 23.0!)
        Me.LineLabel2.Text = ResourceStringResolver.GetString(358969402)
        '
        'LineLabel3
        '
        Me.LineLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358967434))})
        Me.LineLabel3.LocationFloat = New DevExpress.Utils.PointFloat(29.5833!, 0.0!)
        Me.LineLabel3.Name = ResourceStringResolver.GetString(358969700)
        Me.LineLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LineLabel3.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.LineLabel3.Text = ResourceStringResolver.GetString(358969700)
        '
        'DocTesRecords
        '
        Me.DocTesRecords.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.DocTesRecords.Session = Me.DataSession
        '
        'CalculatedField1
        '
        Me.CalculatedField1.DataMember = ResourceStringResolver.GetString(358744652)
        Me.CalculatedField1.Expression = ResourceStringResolver.GetString(358819623)
        Me.CalculatedField1.Name = ResourceStringResolver.GetString(358973600)
        '
        'CalculatedField2
        '
        Me.CalculatedField2.DataMember = ResourceStringResolver.GetString(358744652)
        Me.CalculatedField2.Expression = ResourceStringResolver.GetString(358973597)
        Me.CalculatedField2.Name = ResourceStringResolver.GetString(358973485)
        '
        'CalculatedField3
        '
        Me.CalculatedField3.DataMember = ResourceStringResolver.GetString(358744652)
        Me.CalculatedField3.Expression = ResourceStringResolver.GetString(358973446)
        Me.CalculatedField3.Name = ResourceStringResolver.GetString(358973551)
        '
        'ReportParameter
        '
        Me.ReportParameter.Description = ResourceStringResolver.GetString(358618115)
        Me.ReportParameter.Name = ResourceStringResolver.GetString(358635754)
        Me.ReportParameter.ValueInfo = ResourceStringResolver.GetString(358973530)
        Me.ReportParameter.Visible = False
        '
        'HeaderBand
        '
        Me.HeaderBand.HeightF = 0.0!
        Me.HeaderBand.Name = ResourceStringResolver.GetString(358973010)
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailNameLabel, Me.DetailImageBox, Me.HeaderTitleLabel, Me.PageNumberInfo, Me.PageCountInfo})
        Me.PageFooterBand.HeightF = 51.04167!
        Me.PageFooterBand.Name = ResourceStringResolver.GetString(358971399)
        '
        'DetailNameLabel
        '
        Me.DetailNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.AziRecords, ResourceStringResolver.GetString(358618943))})
        Me.DetailNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(147.9167!, 0.0!)
        Me.DetailNameLabel.Name = ResourceStringResolver.GetString(358969470)
        Me.DetailNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailNameLabel.SizeF = New System.Drawing.SizeF(457.2917!, 23.0!)
        Me.DetailNameLabel.Text = ResourceStringResolver.GetString(358966895)
        '
        'AziRecords
        '
        Me.AziRecords.ObjectType = GetType(Company)
        Me.AziRecords.Session = Me.DataSession
        '
        'DetailImageBox
        '
        Me.DetailImageBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.AziRecords, ResourceStringResolver.GetString(358839778))})
        Me.DetailImageBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailImageBox.Name = ResourceStringResolver.GetString(358973088)
        Me.DetailImageBox.SizeF = New System.Drawing.SizeF(129.5833!, 46.00002!)
        Me.DetailImageBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'HeaderTitleLabel
        '
        Me.HeaderTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReportParameter, ResourceStringResolver.GetString(358912053), String.Empty)})
        Me.HeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(147.9167!, 24.37502!)
        Me.HeaderTitleLabel.Name = ResourceStringResolver.GetString(358969441)
        Me.HeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderTitleLabel.SizeF = New System.Drawing.SizeF(498.9583!, 23.0!)
        Me.HeaderTitleLabel.Text = ResourceStringResolver.GetString(358969441)
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(629.1667!, 1.375008!)
        Me.PageNumberInfo.Name = ResourceStringResolver.GetString(358969596)
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageNumberInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(174.8337!, 23.0!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageCountInfo
        '
        Me.PageCountInfo.LocationFloat = New DevExpress.Utils.PointFloat(704.0004!, 24.37502!)
        Me.PageCountInfo.Name = ResourceStringResolver.GetString(358969578)
        Me.PageCountInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageCountInfo.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PageCountInfo.StylePriority.UseTextAlignment = False
        Me.PageCountInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterTotalLabel1, Me.FooterTotalLabel2, Me.FooterTotalLabel3})
        Me.ReportFooterBand.HeightF = 56.25!
        Me.ReportFooterBand.Name = ResourceStringResolver.GetString(358972590)
        '
        'FooterTotalLabel1
        '
        Me.FooterTotalLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358973775))})
        Me.FooterTotalLabel1.LocationFloat = New DevExpress.Utils.PointFloat(683.7084!, 0.0!)
        Me.FooterTotalLabel1.Name = ResourceStringResolver.GetString(358971508)
        Me.FooterTotalLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterTotalLabel1.SizeF = New System.Drawing.SizeF(132.2916!, 23.0!)
        Me.FooterTotalLabel1.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = ResourceStringResolver.GetString(358724838)
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterTotalLabel1.Summary = XrSummary1
        Me.FooterTotalLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FooterTotalLabel2
        '
        Me.FooterTotalLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358973740))})
        Me.FooterTotalLabel2.LocationFloat = New DevExpress.Utils.PointFloat(583.7083!, 0.0!)
        Me.FooterTotalLabel2.Name = ResourceStringResolver.GetString(358971623)
        Me.FooterTotalLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterTotalLabel2.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterTotalLabel2.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = ResourceStringResolver.GetString(358724838)
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterTotalLabel2.Summary = XrSummary2
        Me.FooterTotalLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FooterTotalLabel3
        '
        Me.FooterTotalLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358973699))})
        Me.FooterTotalLabel3.LocationFloat = New DevExpress.Utils.PointFloat(468.0833!, 0.0!)
        Me.FooterTotalLabel3.Name = ResourceStringResolver.GetString(358971607)
        Me.FooterTotalLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterTotalLabel3.SizeF = New System.Drawing.SizeF(115.6249!, 23.0!)
        Me.FooterTotalLabel3.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = ResourceStringResolver.GetString(358724838)
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterTotalLabel3.Summary = XrSummary3
        Me.FooterTotalLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTotalLabel, Me.TitleLabel, Me.DetailTitleLabel, Me.DetailAddressLabel1, Me.DetailAddressLabel2, Me.LogoBox, Me.HeaderColumnLabel5, Me.HeaderColumnLabel6, Me.HeaderColumnLabel7, Me.HeaderColumnLabel1, Me.HeaderColumnLabel2, Me.HeaderColumnLabel3, Me.HeaderColumnLabel4})
        Me.PageHeaderBand.HeightF = 135.4167!
        Me.PageHeaderBand.Name = ResourceStringResolver.GetString(358972573)
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReportParameter, ResourceStringResolver.GetString(358912053), String.Empty)})
        Me.TitleLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 14.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 68.99995!)
        Me.TitleLabel.Name = ResourceStringResolver.GetString(358981256)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(774.0!, 27.08334!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DetailTitleLabel
        '
        Me.DetailTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.AziRecords, ResourceStringResolver.GetString(358977459))})
        Me.DetailTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(226.8748!, 40.0!)
        Me.DetailTitleLabel.Name = ResourceStringResolver.GetString(358966705)
        Me.DetailTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailTitleLabel.SizeF = New System.Drawing.SizeF(577.1251!, 20.0!)
        Me.DetailTitleLabel.Text = ResourceStringResolver.GetString(358966705)
        '
        'DetailAddressLabel1
        '
        Me.DetailAddressLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.AziRecords, ResourceStringResolver.GetString(358618943))})
        Me.DetailAddressLabel1.LocationFloat = New DevExpress.Utils.PointFloat(226.8752!, 0.0!)
        Me.DetailAddressLabel1.Name = ResourceStringResolver.GetString(358966879)
        Me.DetailAddressLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailAddressLabel1.SizeF = New System.Drawing.SizeF(577.1252!, 20.0!)
        Me.DetailAddressLabel1.Text = ResourceStringResolver.GetString(358966895)
        '
        'DetailAddressLabel2
        '
        Me.DetailAddressLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.AziRecords, ResourceStringResolver.GetString(358839816))})
        Me.DetailAddressLabel2.LocationFloat = New DevExpress.Utils.PointFloat(226.8752!, 20.0!)
        Me.DetailAddressLabel2.Name = ResourceStringResolver.GetString(358974586)
        Me.DetailAddressLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailAddressLabel2.SizeF = New System.Drawing.SizeF(577.125!, 20.0!)
        Me.DetailAddressLabel2.Text = ResourceStringResolver.GetString(358980444)
        '
        'LogoBox
        '
        Me.LogoBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.AziRecords, ResourceStringResolver.GetString(358839778))})
        Me.LogoBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.LogoBox.Name = ResourceStringResolver.GetString(358973418)
        Me.LogoBox.SizeF = New System.Drawing.SizeF(194.7917!, 68.99997!)
        Me.LogoBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'HeaderColumnLabel5
        '
        Me.HeaderColumnLabel5.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel5.LocationFloat = New DevExpress.Utils.PointFloat(208.3334!, 110.4167!)
        Me.HeaderColumnLabel5.Name = ResourceStringResolver.GetString(358980444)
        Me.HeaderColumnLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel5.SizeF = New System.Drawing.SizeF(152.0833!, 22.99998!)
        Me.HeaderColumnLabel5.StylePriority.UseFont = False
        Me.HeaderColumnLabel5.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel5.Text = ResourceStringResolver.GetString(358977447)
        Me.HeaderColumnLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderColumnLabel6
        '
        Me.HeaderColumnLabel6.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel6.LocationFloat = New DevExpress.Utils.PointFloat(151.0417!, 110.4167!)
        Me.HeaderColumnLabel6.Name = ResourceStringResolver.GetString(358966895)
        Me.HeaderColumnLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel6.SizeF = New System.Drawing.SizeF(57.29161!, 22.99998!)
        Me.HeaderColumnLabel6.StylePriority.UseFont = False
        Me.HeaderColumnLabel6.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel6.Text = ResourceStringResolver.GetString(358977438)
        Me.HeaderColumnLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderColumnLabel7
        '
        Me.HeaderColumnLabel7.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 110.4167!)
        Me.HeaderColumnLabel7.Name = ResourceStringResolver.GetString(358966677)
        Me.HeaderColumnLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel7.SizeF = New System.Drawing.SizeF(151.0417!, 22.99998!)
        Me.HeaderColumnLabel7.StylePriority.UseFont = False
        Me.HeaderColumnLabel7.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel7.Text = ResourceStringResolver.GetString(358683438)
        Me.HeaderColumnLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderColumnLabel1
        '
        Me.HeaderColumnLabel1.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel1.LocationFloat = New DevExpress.Utils.PointFloat(405.0416!, 110.4167!)
        Me.HeaderColumnLabel1.Name = ResourceStringResolver.GetString(358966661)
        Me.HeaderColumnLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel1.SizeF = New System.Drawing.SizeF(50.00003!, 22.99998!)
        Me.HeaderColumnLabel1.StylePriority.UseFont = False
        Me.HeaderColumnLabel1.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel1.Text = ResourceStringResolver.GetString(358741827)
        Me.HeaderColumnLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderColumnLabel2
        '
        Me.HeaderColumnLabel2.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel2.LocationFloat = New DevExpress.Utils.PointFloat(683.7084!, 110.4167!)
        Me.HeaderColumnLabel2.Name = ResourceStringResolver.GetString(358971460)
        Me.HeaderColumnLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel2.SizeF = New System.Drawing.SizeF(132.2916!, 22.99998!)
        Me.HeaderColumnLabel2.StylePriority.UseFont = False
        Me.HeaderColumnLabel2.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel2.Text = ResourceStringResolver.GetString(358922036)
        Me.HeaderColumnLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderColumnLabel3
        '
        Me.HeaderColumnLabel3.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel3.LocationFloat = New DevExpress.Utils.PointFloat(598.2917!, 110.4167!)
        Me.HeaderColumnLabel3.Name = ResourceStringResolver.GetString(358971476)
        Me.HeaderColumnLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel3.SizeF = New System.Drawing.SizeF(85.41656!, 22.99998!)
        Me.HeaderColumnLabel3.StylePriority.UseFont = False
        Me.HeaderColumnLabel3.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel3.Text = ResourceStringResolver.GetString(358730724)
        Me.HeaderColumnLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderColumnLabel4
        '
        Me.HeaderColumnLabel4.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderColumnLabel4.LocationFloat = New DevExpress.Utils.PointFloat(488.9167!, 110.4167!)
        Me.HeaderColumnLabel4.Name = ResourceStringResolver.GetString(358971492)
        Me.HeaderColumnLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderColumnLabel4.SizeF = New System.Drawing.SizeF(109.3751!, 22.99998!)
        Me.HeaderColumnLabel4.StylePriority.UseFont = False
        Me.HeaderColumnLabel4.StylePriority.UseTextAlignment = False
        Me.HeaderColumnLabel4.Text = ResourceStringResolver.GetString(358977414)
        Me.HeaderColumnLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'CalculatedField4
        '
        Me.CalculatedField4.DataSource = Me.AziRecords
        Me.CalculatedField4.Expression = ResourceStringResolver.GetString(358977523)
        Me.CalculatedField4.Name = ResourceStringResolver.GetString(358977459)
        '
        'DetailQtyLabel
        '
        Me.DetailQtyLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358967579), ResourceStringResolver.GetString(358969275))})
        Me.DetailQtyLabel.LocationFloat = New DevExpress.Utils.PointFloat(455.0416!, 0.0!)
        Me.DetailQtyLabel.Name = ResourceStringResolver.GetString(358974364)
        Me.DetailQtyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailQtyLabel.SizeF = New System.Drawing.SizeF(33.87503!, 23.0!)
        Me.DetailQtyLabel.StylePriority.UseTextAlignment = False
        Me.DetailQtyLabel.Text = ResourceStringResolver.GetString(358974364)
        Me.DetailQtyLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailTotalLabel
        '
        Me.DetailTotalLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(455.0416!, 110.4167!)
        Me.DetailTotalLabel.Name = ResourceStringResolver.GetString(358974540)
        Me.DetailTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailTotalLabel.SizeF = New System.Drawing.SizeF(33.87506!, 22.99998!)
        Me.DetailTotalLabel.StylePriority.UseFont = False
        Me.DetailTotalLabel.StylePriority.UseTextAlignment = False
        Me.DetailTotalLabel.Text = ResourceStringResolver.GetString(358977477)
        Me.DetailTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DocumentListReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.DocumentDetailReport, Me.HeaderBand, Me.PageFooterBand, Me.ReportFooterBand, Me.PageHeaderBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField1, Me.CalculatedField2, Me.CalculatedField3, Me.CalculatedField4})
        Me.DataSource = Me.DocTesRecords
        Me.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.HighlightRule})
        Me.Margins = New System.Drawing.Printing.Margins(22, 12, 26, 38)
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ReportParameter})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = ResourceStringResolver.GetString(358969420)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocTesRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AziRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailRowLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailRowLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailRowLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents DocTesRecords As DevExpress.Xpo.XPCollection
    Friend WithEvents DocumentDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents LineDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents LineLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LineLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LineLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField2 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents LineLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ConditionalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField3 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ReportParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents HeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageCountInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterTotalLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTotalLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTotalLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderColumnLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderColumnLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderColumnLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderColumnLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderColumnLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderColumnLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderColumnLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HighlightRule As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents AziRecords As DevExpress.Xpo.XPCollection
    Friend WithEvents LogoBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents DetailTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailAddressLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailAddressLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField4 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DetailImageBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents DetailNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailQtyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailTotalLabel As DevExpress.XtraReports.UI.XRLabel
End Class
