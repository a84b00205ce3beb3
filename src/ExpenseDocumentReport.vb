''' <summary>
''' Designer-built report. Layout and bindings live in InitializeComponent, so change them through
''' the designer. Lines come from ExpenseRows, grouped and sorted ascending, and the header is drawn
''' from CompanyRows.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class ExpenseDocumentReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Holds the Session and both XPCollections, which InitializeComponent creates with it; it
    ''' stays Nothing until InitializeComponent runs, which is why Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The report's DataSource is ExpenseRows, so this band prints once per expense row, sorted
    ''' ascending on one field within each group.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Both collections use this one Session, so expense rows and company data load through the
    ''' same connection.
    ''' </summary>
    Friend WithEvents Session As DevExpress.Xpo.Session
    ''' <summary>
    ''' Every binding given Nothing as its data source reads from this collection.
    ''' </summary>
    Friend WithEvents ExpenseRows As DevExpress.Xpo.XPCollection
    Friend WithEvents LineAmountLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Bound to the same field that GroupHeaderBand groups on, so each group header prints the
    ''' value that defines its group.
    ''' </summary>
    Friend WithEvents GroupNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents UnitPriceLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Groups ascending on one field; each change of that value closes the group footer and
    ''' restarts both group-running summaries.
    ''' </summary>
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' Group-running summary of the field each detail row shows in LineAmountLabel, reset per
    ''' group: lines of 10 and 15 print 25, then the next group restarts from zero.
    ''' </summary>
    Friend WithEvents GroupTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LineNumberLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' FaxLabel, SecondaryNameLabel, IdentifierLabel and FooterCaptionLabel have no bindings; their
    ''' fixed text repeats under every group name.
    ''' </summary>
    Friend WithEvents FaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents IdentifierLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents LogoPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' Header labels and the logo name this collection as their data source, so they never read
    ''' expense rows.
    ''' </summary>
    Friend WithEvents CompanyRows As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Reads from CompanyRows, not from the expense rows.
    ''' </summary>
    Friend WithEvents QuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderDetailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLineLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' Prints the date and time through a format string rather than a page number.
    ''' </summary>
    Friend WithEvents PageInfoFooter As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents HeaderCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Fixed text placed just left of FooterSubtotalLabel in the group footer.
    ''' </summary>
    Friend WithEvents FooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Also resets per group. It sums the field that HeaderCaptionLabel shows on each line.
    ''' </summary>
    Friend WithEvents FooterSubtotalLabel As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Every band and control stays Nothing until InitializeComponent has built and bound it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing the container also disposes the Session and both collections, which were
        ' created with it.
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is set, so the base report always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    ' Nota: la procedura che segue è richiesta da Progettazione Windows Form
    ' Può essere modificata in Progettazione Windows Form.  
    ' Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.LineNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.UnitPriceLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.LineAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ExpenseRows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GroupNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.FaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.IdentifierLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportLineLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CompanyRows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.QuantityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderDetailLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.LogoPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageHeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfoFooter = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FooterCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterSubtotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpenseRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCaptionLabel, Me.LineNumberLabel, Me.UnitPriceLabel, Me.LineAmountLabel})
        Me.DetailBand.HeightF = 23.0!
        Me.DetailBand.Name = ResourceStringResolver.GetString(358969715)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.DetailBand.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(ResourceStringResolver.GetString(358971673), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'LineNumberLabel
        '
        Me.LineNumberLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358971744))})
        Me.LineNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 0.0!)
        Me.LineNumberLabel.Name = ResourceStringResolver.GetString(358969402)
        Me.LineNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LineNumberLabel.SizeF = New System.Drawing.SizeF(236.875!, 23.0!)
        Me.LineNumberLabel.Text = ResourceStringResolver.GetString(358969402)
        '
        'UnitPriceLabel
        '
        Me.UnitPriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358618943))})
        Me.UnitPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(246.875!, 0.0!)
        Me.UnitPriceLabel.Name = ResourceStringResolver.GetString(358969700)
        Me.UnitPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UnitPriceLabel.SizeF = New System.Drawing.SizeF(285.4167!, 23.0!)
        Me.UnitPriceLabel.Text = ResourceStringResolver.GetString(358969700)
        '
        'LineAmountLabel
        '
        Me.LineAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358793703), ResourceStringResolver.GetString(358724838))})
        Me.LineAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(662.0!, 0.0!)
        Me.LineAmountLabel.Name = ResourceStringResolver.GetString(358969666)
        Me.LineAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LineAmountLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.LineAmountLabel.StylePriority.UseTextAlignment = False
        Me.LineAmountLabel.Text = ResourceStringResolver.GetString(358969666)
        Me.LineAmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TopMarginBand
        '
        Me.TopMarginBand.HeightF = 9.149478!
        Me.TopMarginBand.Name = ResourceStringResolver.GetString(358969508)
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.HeightF = 30.09021!
        Me.BottomMarginBand.Name = ResourceStringResolver.GetString(358969492)
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'ExpenseRows
        '
        Me.ExpenseRows.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Rig)
        Me.ExpenseRows.Session = Me.Session
        '
        'GroupNameLabel
        '
        Me.GroupNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358971569))})
        Me.GroupNameLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.GroupNameLabel.Name = ResourceStringResolver.GetString(358969525)
        Me.GroupNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupNameLabel.SizeF = New System.Drawing.SizeF(762.0!, 23.0!)
        Me.GroupNameLabel.StylePriority.UseFont = False
        Me.GroupNameLabel.Text = ResourceStringResolver.GetString(358969525)
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterCaptionLabel, Me.FaxLabel, Me.SecondaryNameLabel, Me.IdentifierLabel, Me.GroupNameLabel})
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(ResourceStringResolver.GetString(358971569), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 47.91671!
        Me.GroupHeaderBand.Name = ResourceStringResolver.GetString(358969425)
        '
        'FaxLabel
        '
        Me.FaxLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 8.0!)
        Me.FaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(661.9999!, 34.93635!)
        Me.FaxLabel.Name = ResourceStringResolver.GetString(358969359)
        Me.FaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FaxLabel.SizeF = New System.Drawing.SizeF(100.0!, 12.98035!)
        Me.FaxLabel.StylePriority.UseFont = False
        Me.FaxLabel.StylePriority.UseTextAlignment = False
        Me.FaxLabel.Text = ResourceStringResolver.GetString(358793611)
        Me.FaxLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SecondaryNameLabel
        '
        Me.SecondaryNameLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 8.0!)
        Me.SecondaryNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(246.875!, 34.93635!)
        Me.SecondaryNameLabel.Name = ResourceStringResolver.GetString(358969372)
        Me.SecondaryNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryNameLabel.SizeF = New System.Drawing.SizeF(236.875!, 12.98035!)
        Me.SecondaryNameLabel.StylePriority.UseFont = False
        Me.SecondaryNameLabel.Text = ResourceStringResolver.GetString(358971537)
        '
        'IdentifierLabel
        '
        Me.IdentifierLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 8.0!)
        Me.IdentifierLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 34.93635!)
        Me.IdentifierLabel.Name = ResourceStringResolver.GetString(358969389)
        Me.IdentifierLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.IdentifierLabel.SizeF = New System.Drawing.SizeF(236.875!, 12.98035!)
        Me.IdentifierLabel.StylePriority.UseFont = False
        Me.IdentifierLabel.Text = ResourceStringResolver.GetString(358724340)
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterTotalLabel, Me.FooterSubtotalLabel, Me.GroupTotalLabel})
        Me.GroupFooterBand.HeightF = 31.25!
        Me.GroupFooterBand.Name = ResourceStringResolver.GetString(358971528)
        '
        'GroupTotalLabel
        '
        Me.GroupTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358793703))})
        Me.GroupTotalLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(661.9999!, 0.0!)
        Me.GroupTotalLabel.Name = ResourceStringResolver.GetString(358973308)
        Me.GroupTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.GroupTotalLabel.StylePriority.UseFont = False
        Me.GroupTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = ResourceStringResolver.GetString(358724838)
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupTotalLabel.Summary = XrSummary1
        Me.GroupTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportLineLabel, Me.QuantityLabel, Me.HeaderDetailLabel, Me.LogoPictureBox})
        Me.ReportHeaderBand.HeightF = 71.97166!
        Me.ReportHeaderBand.Name = ResourceStringResolver.GetString(358973010)
        '
        'ReportLineLabel
        '
        Me.ReportLineLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.CompanyRows, ResourceStringResolver.GetString(358821765))})
        Me.ReportLineLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 8.0!)
        Me.ReportLineLabel.LocationFloat = New DevExpress.Utils.PointFloat(217.7191!, 41.16753!)
        Me.ReportLineLabel.Name = ResourceStringResolver.GetString(358971623)
        Me.ReportLineLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ReportLineLabel.SizeF = New System.Drawing.SizeF(544.2809!, 18.16752!)
        Me.ReportLineLabel.StylePriority.UseFont = False
        Me.ReportLineLabel.Text = ResourceStringResolver.GetString(358971607)
        '
        'CompanyRows
        '
        Me.CompanyRows.ObjectType = GetType(Company)
        Me.CompanyRows.Session = Me.Session
        '
        'QuantityLabel
        '
        Me.QuantityLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.CompanyRows, ResourceStringResolver.GetString(358971591))})
        Me.QuantityLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 8.0!)
        Me.QuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(217.7191!, 23.0!)
        Me.QuantityLabel.Name = ResourceStringResolver.GetString(358971607)
        Me.QuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.QuantityLabel.SizeF = New System.Drawing.SizeF(544.2809!, 18.16752!)
        Me.QuantityLabel.StylePriority.UseFont = False
        Me.QuantityLabel.Text = ResourceStringResolver.GetString(358971607)
        '
        'HeaderDetailLabel
        '
        Me.HeaderDetailLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Me.CompanyRows, ResourceStringResolver.GetString(358618943))})
        Me.HeaderDetailLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderDetailLabel.LocationFloat = New DevExpress.Utils.PointFloat(217.7191!, 0.0!)
        Me.HeaderDetailLabel.Name = ResourceStringResolver.GetString(358969441)
        Me.HeaderDetailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderDetailLabel.SizeF = New System.Drawing.SizeF(544.2809!, 23.0!)
        Me.HeaderDetailLabel.StylePriority.UseFont = False
        Me.HeaderDetailLabel.Text = ResourceStringResolver.GetString(358969441)
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Me.CompanyRows, ResourceStringResolver.GetString(358839778))})
        Me.LogoPictureBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.LogoPictureBox.Name = ResourceStringResolver.GetString(358973418)
        Me.LogoPictureBox.SizeF = New System.Drawing.SizeF(196.6495!, 71.97166!)
        Me.LogoPictureBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo, Me.PageHeaderTitleLabel})
        Me.PageHeaderBand.HeightF = 26.5464!
        Me.PageHeaderBand.Name = ResourceStringResolver.GetString(358972573)
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Format = ResourceStringResolver.GetString(358971597)
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(661.9999!, 0.0!)
        Me.PageNumberInfo.Name = ResourceStringResolver.GetString(358969578)
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeaderTitleLabel
        '
        Me.PageHeaderTitleLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PageHeaderTitleLabel.Name = ResourceStringResolver.GetString(358969470)
        Me.PageHeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageHeaderTitleLabel.SizeF = New System.Drawing.SizeF(209.2139!, 24.27836!)
        Me.PageHeaderTitleLabel.StylePriority.UseFont = False
        Me.PageHeaderTitleLabel.StylePriority.UseTextAlignment = False
        Me.PageHeaderTitleLabel.Text = ResourceStringResolver.GetString(358971429)
        Me.PageHeaderTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfoFooter})
        Me.PageFooterBand.HeightF = 23.0!
        Me.PageFooterBand.Name = ResourceStringResolver.GetString(358971399)
        '
        'PageInfoFooter
        '
        Me.PageInfoFooter.Format = ResourceStringResolver.GetString(358969475)
        Me.PageInfoFooter.LocationFloat = New DevExpress.Utils.PointFloat(661.9999!, 0.0!)
        Me.PageInfoFooter.Name = ResourceStringResolver.GetString(358969596)
        Me.PageInfoFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageInfoFooter.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageInfoFooter.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PageInfoFooter.StylePriority.UseTextAlignment = False
        Me.PageInfoFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FooterCaptionLabel
        '
        Me.FooterCaptionLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 8.0!)
        Me.FooterCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(561.9998!, 34.93636!)
        Me.FooterCaptionLabel.Name = ResourceStringResolver.GetString(358971508)
        Me.FooterCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterCaptionLabel.SizeF = New System.Drawing.SizeF(100.0!, 12.98035!)
        Me.FooterCaptionLabel.StylePriority.UseFont = False
        Me.FooterCaptionLabel.StylePriority.UseTextAlignment = False
        Me.FooterCaptionLabel.Text = ResourceStringResolver.GetString(358793650)
        Me.FooterCaptionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderCaptionLabel
        '
        Me.HeaderCaptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358793646), ResourceStringResolver.GetString(358724838))})
        Me.HeaderCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(561.9998!, 0.0!)
        Me.HeaderCaptionLabel.Name = ResourceStringResolver.GetString(358971492)
        Me.HeaderCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCaptionLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.HeaderCaptionLabel.StylePriority.UseTextAlignment = False
        Me.HeaderCaptionLabel.Text = ResourceStringResolver.GetString(358969666)
        Me.HeaderCaptionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterSubtotalLabel
        '
        Me.FooterSubtotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358912053), Nothing, ResourceStringResolver.GetString(358793646))})
        Me.FooterSubtotalLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterSubtotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(561.9998!, 0.0!)
        Me.FooterSubtotalLabel.Name = ResourceStringResolver.GetString(358971476)
        Me.FooterSubtotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterSubtotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterSubtotalLabel.StylePriority.UseFont = False
        Me.FooterSubtotalLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = ResourceStringResolver.GetString(358724838)
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterSubtotalLabel.Summary = XrSummary2
        Me.FooterSubtotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterTotalLabel
        '
        Me.FooterTotalLabel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9583!, 0.0!)
        Me.FooterTotalLabel.Name = ResourceStringResolver.GetString(358971460)
        Me.FooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.FooterTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterTotalLabel.StylePriority.UseFont = False
        Me.FooterTotalLabel.StylePriority.UseTextAlignment = False
        Me.FooterTotalLabel.Text = ResourceStringResolver.GetString(358967220)
        Me.FooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ExpenseDocumentReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.GroupHeaderBand, Me.GroupFooterBand, Me.ReportHeaderBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataSource = Me.ExpenseRows
        Me.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(31, 34, 9, 30)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = ResourceStringResolver.GetString(358969420)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpenseRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
