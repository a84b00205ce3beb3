''' <summary>
''' Report over affiliation results, grouped first by date (level 1, outer) and then by computer
''' name (level 0, inner), both ascending, with a group summary in each footer.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class AffiliationResultsReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Every band, label, parameter, the Session and the collection are created in
    ''' InitializeComponent, so these fields stay Nothing until that call returns, and any code that
    ''' touches them must come after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Требуется конструктору отчетов (только для поверхности конструктора отчетов)
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура Dispose требуется для конструктора 
    'отчетов (только для поверхности конструктора отчетов). 
    'Не изменяйте ее в редакторе кода.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container owns the Session and the collection, so both are released here, but only
        ' when disposing is true.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base report is disposed after its components.
        MyBase.Dispose(disposing)
    End Sub

    'Примечание: следующая процедура является обязательной для конструктора отчетов (только для поверхности конструктора отчетов).
    'Её можно изменять в конструкторе отчетов. 
    'Не изменяйте её в редакторе кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim xrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailRightLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailMiddleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLeftLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.AffiliationResults = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.LogoPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.HeaderSubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrimaryGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.PrimaryHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrimaryGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PrimaryFooterCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrimaryFooterSumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrimaryFooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondaryHeaderDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryHeaderNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryHeaderCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryHeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.SecondaryFooterCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryFooterSumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryFooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AffiliationResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailRightLabel, Me.DetailMiddleLabel, Me.DetailLeftLabel})
        Me.DetailBand.HeightF = 23.0!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLabel2
        '
        Me.DetailRightLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.puntoVendita.descrizione", "{0}")})
        Me.DetailRightLabel.LocationFloat = New DevExpress.Utils.PointFloat(526.9999!, 0.0!)
        Me.DetailRightLabel.Name = "xrLabel2"
        Me.DetailRightLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailRightLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailRightLabel.StylePriority.UseTextAlignment = False
        Me.DetailRightLabel.Text = "xrLabel2"
        Me.DetailRightLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel3
        '
        Me.DetailMiddleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.macComputer.nomeMacComputer", "{0}")})
        Me.DetailMiddleLabel.LocationFloat = New DevExpress.Utils.PointFloat(389.5833!, 0.0!)
        Me.DetailMiddleLabel.Name = "xrLabel3"
        Me.DetailMiddleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailMiddleLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailMiddleLabel.StylePriority.UseTextAlignment = False
        Me.DetailMiddleLabel.Text = "xrLabel3"
        Me.DetailMiddleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel4
        '
        Me.DetailLeftLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.QUERYdata", "{0:dd/MM/yy}")})
        Me.DetailLeftLabel.LocationFloat = New DevExpress.Utils.PointFloat(215.5418!, 0.0!)
        Me.DetailLeftLabel.Name = "xrLabel4"
        Me.DetailLeftLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailLeftLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailLeftLabel.Text = "xrLabel4"
        '
        'TopMarginBand1
        '
        Me.TopMarginBand.HeightF = 20.83333!
        Me.TopMarginBand.Name = "TopMarginBand1"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand.HeightF = 31.25!
        Me.BottomMarginBand.Name = "BottomMarginBand1"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'xpCollection1
        '
        Me.AffiliationResults.LoadingEnabled = False
        Me.AffiliationResults.ObjectType = GetType(CALTEVEX.COM.dati.affiliazioniRisultato)
        Me.AffiliationResults.Session = Me.Session
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTitleLabel, Me.LogoPictureBox, Me.HeaderSubtitleLabel})
        Me.PageHeader.HeightF = 100.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'HeaderTitleLabel
        '
        Me.HeaderTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, ResourceStringResolver.GetString(358974051))})
        Me.HeaderTitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(195.8333!, 16.14583!)
        Me.HeaderTitleLabel.Name = ResourceStringResolver.GetString(358969372)
        Me.HeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderTitleLabel.SizeF = New System.Drawing.SizeF(431.1668!, 23.0!)
        Me.HeaderTitleLabel.StylePriority.UseFont = False
        Me.HeaderTitleLabel.Text = ResourceStringResolver.GetString(358969372)
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(ResourceStringResolver.GetString(358973414), Nothing, ResourceStringResolver.GetString(358974029))})
        Me.LogoPictureBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 16.14583!)
        Me.LogoPictureBox.Name = ResourceStringResolver.GetString(358973418)
        Me.LogoPictureBox.SizeF = New System.Drawing.SizeF(195.8333!, 67.70834!)
        Me.LogoPictureBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'HeaderSubtitleLabel
        '
        Me.HeaderSubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(195.8333!, 50.85417!)
        Me.HeaderSubtitleLabel.Name = ResourceStringResolver.GetString(358969470)
        Me.HeaderSubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderSubtitleLabel.SizeF = New System.Drawing.SizeF(431.1667!, 23.0!)
        Me.HeaderSubtitleLabel.Text = ResourceStringResolver.GetString(358973991)
        '
        'GroupHeader1
        '
        Me.PrimaryGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PrimaryHeaderLabel})
        Me.PrimaryGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("data", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.PrimaryGroupHeader.HeightF = 23.0!
        Me.PrimaryGroupHeader.Level = 1
        Me.PrimaryGroupHeader.Name = "GroupHeader1"
        '
        'xrLabel12
        '
        Me.PrimaryHeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data")})
        Me.PrimaryHeaderLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PrimaryHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PrimaryHeaderLabel.Name = "xrLabel12"
        Me.PrimaryHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PrimaryHeaderLabel.SizeF = New System.Drawing.SizeF(626.9999!, 23.0!)
        Me.PrimaryHeaderLabel.StylePriority.UseFont = False
        Me.PrimaryHeaderLabel.Text = "xrLabel12"
        '
        'GroupFooter1
        '
        Me.PrimaryGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PrimaryFooterCodeLabel, Me.PrimaryFooterSumLabel, Me.PrimaryFooterTotalLabel})
        Me.PrimaryGroupFooter.HeightF = 43.75!
        Me.PrimaryGroupFooter.Level = 1
        Me.PrimaryGroupFooter.Name = "GroupFooter1"
        '
        'xrLabel13
        '
        Me.PrimaryFooterCodeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PrimaryFooterCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(215.5418!, 0.0!)
        Me.PrimaryFooterCodeLabel.Name = "xrLabel13"
        Me.PrimaryFooterCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PrimaryFooterCodeLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PrimaryFooterCodeLabel.StylePriority.UseFont = False
        Me.PrimaryFooterCodeLabel.Text = "Tot. prodotti inseriti:"
        '
        'xrLabel14
        '
        Me.PrimaryFooterSumLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.macComputer.nomeMacComputer")})
        Me.PrimaryFooterSumLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PrimaryFooterSumLabel.LocationFloat = New DevExpress.Utils.PointFloat(389.5833!, 0.0!)
        Me.PrimaryFooterSumLabel.Name = "xrLabel14"
        Me.PrimaryFooterSumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PrimaryFooterSumLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PrimaryFooterSumLabel.StylePriority.UseFont = False
        Me.PrimaryFooterSumLabel.StylePriority.UseTextAlignment = False
        xrSummary1.FormatString = "{0}"
        xrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        xrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.PrimaryFooterSumLabel.Summary = xrSummary1
        Me.PrimaryFooterSumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel15
        '
        Me.PrimaryFooterTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.puntoVendita.descrizione")})
        Me.PrimaryFooterTotalLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PrimaryFooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(527.0!, 0.0!)
        Me.PrimaryFooterTotalLabel.Name = "xrLabel15"
        Me.PrimaryFooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PrimaryFooterTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.PrimaryFooterTotalLabel.StylePriority.UseFont = False
        Me.PrimaryFooterTotalLabel.StylePriority.UseTextAlignment = False
        xrSummary2.FormatString = "{0}"
        xrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        xrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.PrimaryFooterTotalLabel.Summary = xrSummary2
        Me.PrimaryFooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeader2
        '
        Me.SecondaryGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondaryHeaderDateLabel, Me.SecondaryHeaderNameLabel, Me.SecondaryHeaderCodeLabel, Me.SecondaryHeaderTitleLabel})
        Me.SecondaryGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("affiliazioniRisultato.macComputer.nomeMacComputer", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.SecondaryGroupHeader.HeightF = 48.95835!
        Me.SecondaryGroupHeader.Name = "GroupHeader2"
        '
        'xrLabel16
        '
        Me.SecondaryHeaderDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(504.0834!, 25.95835!)
        Me.SecondaryHeaderDateLabel.Name = "xrLabel16"
        Me.SecondaryHeaderDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryHeaderDateLabel.SizeF = New System.Drawing.SizeF(122.9167!, 23.0!)
        Me.SecondaryHeaderDateLabel.StylePriority.UseTextAlignment = False
        Me.SecondaryHeaderDateLabel.Text = "preparato"
        Me.SecondaryHeaderDateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel17
        '
        Me.SecondaryHeaderNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(389.5833!, 25.95835!)
        Me.SecondaryHeaderNameLabel.Name = "xrLabel17"
        Me.SecondaryHeaderNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryHeaderNameLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.SecondaryHeaderNameLabel.StylePriority.UseTextAlignment = False
        Me.SecondaryHeaderNameLabel.Text = "affiliazioniRisultato.macComputer.descrizione"
        Me.SecondaryHeaderNameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel18
        '
        Me.SecondaryHeaderCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(215.5418!, 25.95835!)
        Me.SecondaryHeaderCodeLabel.Name = "xrLabel18"
        Me.SecondaryHeaderCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryHeaderCodeLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.SecondaryHeaderCodeLabel.Text = "affiliazioniRisultato.QUERYdata"
        '
        'xrLabel19
        '
        Me.SecondaryHeaderTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.macComputer.nomeMacComputer")})
        Me.SecondaryHeaderTitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondaryHeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(215.5418!, 0.0!)
        Me.SecondaryHeaderTitleLabel.Name = "xrLabel19"
        Me.SecondaryHeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryHeaderTitleLabel.SizeF = New System.Drawing.SizeF(411.4583!, 23.0!)
        Me.SecondaryHeaderTitleLabel.StylePriority.UseFont = False
        Me.SecondaryHeaderTitleLabel.Text = "xrLabel19"
        '
        'GroupFooter2
        '
        Me.SecondaryGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondaryFooterCountLabel, Me.SecondaryFooterSumLabel, Me.SecondaryFooterTotalLabel})
        Me.SecondaryGroupFooter.HeightF = 29.16667!
        Me.SecondaryGroupFooter.Name = "GroupFooter2"
        '
        'xrLabel20
        '
        Me.SecondaryFooterCountLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondaryFooterCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(215.5418!, 0.0!)
        Me.SecondaryFooterCountLabel.Name = "xrLabel20"
        Me.SecondaryFooterCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryFooterCountLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.SecondaryFooterCountLabel.StylePriority.UseFont = False
        Me.SecondaryFooterCountLabel.Text = "Tot. azioni inserite:"
        '
        'xrLabel21
        '
        Me.SecondaryFooterSumLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.macComputer.nomeMacComputer")})
        Me.SecondaryFooterSumLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondaryFooterSumLabel.LocationFloat = New DevExpress.Utils.PointFloat(389.5833!, 0.0!)
        Me.SecondaryFooterSumLabel.Name = "xrLabel21"
        Me.SecondaryFooterSumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryFooterSumLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.SecondaryFooterSumLabel.StylePriority.UseFont = False
        Me.SecondaryFooterSumLabel.StylePriority.UseTextAlignment = False
        xrSummary3.FormatString = "{0}"
        xrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        xrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondaryFooterSumLabel.Summary = xrSummary3
        Me.SecondaryFooterSumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel22
        '
        Me.SecondaryFooterTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.puntoVendita.descrizione")})
        Me.SecondaryFooterTotalLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondaryFooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(527.0!, 0.0!)
        Me.SecondaryFooterTotalLabel.Name = "xrLabel22"
        Me.SecondaryFooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SecondaryFooterTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.SecondaryFooterTotalLabel.StylePriority.UseFont = False
        Me.SecondaryFooterTotalLabel.StylePriority.UseTextAlignment = False
        xrSummary4.FormatString = "{0}"
        xrSummary4.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        xrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondaryFooterTotalLabel.Summary = xrSummary4
        Me.SecondaryFooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'parameter1
        '
        Me.StartDateParameter.Description = "Da data"
        Me.StartDateParameter.Name = "parameter1"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.Visible = False
        '
        'parameter2
        '
        Me.EndDateParameter.Description = "Da data"
        Me.EndDateParameter.Name = "parameter2"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.Visible = False
        '
        'AffiliationResultsReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.PageHeader, Me.PrimaryGroupHeader, Me.PrimaryGroupFooter, Me.SecondaryGroupHeader, Me.SecondaryGroupFooter})
        Me.DataSource = Me.AffiliationResults
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 21, 31)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "19.1"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AffiliationResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' The components container owns this Session, so Dispose releases it. The collection reads
    ''' through it, with property-modification tracking turned off.
    ''' </summary>
    Friend WithEvents Session As DevExpress.Xpo.Session
    ''' <summary>
    ''' Rows come only from this collection, which has loading disabled, so the report shows nothing
    ''' until records are put into it or loading is enabled.
    ''' </summary>
    Friend WithEvents AffiliationResults As DevExpress.Xpo.XPCollection
    Friend WithEvents DetailRightLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailMiddleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Prints QUERYdata with the dd/MM/yy pattern: a two-digit day, month and year, separated by
    ''' slashes.
    ''' </summary>
    Friend WithEvents DetailLeftLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LogoPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents HeaderSubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrimaryGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Bound to "data", the same field the outer group sorts on, so each date prints once at the
    ''' top of its group, with no format string.
    ''' </summary>
    Friend WithEvents PrimaryHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrimaryGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' Count summary with Running set to Group, so the count restarts at every new date group.
    ''' </summary>
    Friend WithEvents PrimaryFooterSumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrimaryFooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Level stays at its default of 0, so this is the inner group. Within each date, rows are
    ''' sorted ascending by computer name.
    ''' </summary>
    Friend WithEvents SecondaryGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Bound to the inner grouping field, so each computer name prints once per group.
    ''' </summary>
    Friend WithEvents SecondaryHeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' Count restarts at every computer group, inside each date.
    ''' </summary>
    Friend WithEvents SecondaryFooterSumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryFooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Both date parameters are hidden, so the viewer never prompts for them and any value must be
    ''' set from code.
    ''' </summary>
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondaryHeaderDateLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Has no data binding, so this Text prints literally as a fixed column heading.
    ''' </summary>
    Friend WithEvents SecondaryHeaderNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryHeaderCodeLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Fixed caption set beside the per-date counts.
    ''' </summary>
    Friend WithEvents PrimaryFooterCodeLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Fixed caption set beside the per-computer counts.
    ''' </summary>
    Friend WithEvents SecondaryFooterCountLabel As DevExpress.XtraReports.UI.XRLabel
End Class
