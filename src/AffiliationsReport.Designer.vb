<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AffiliationsReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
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
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailFirstLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailSecondLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailThirdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailFourthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderFirstLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSecondLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.FooterFirstTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterSecondTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderTextLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.LogoPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.DataCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FirstDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SecondDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailFirstLabel, Me.DetailSecondLabel, Me.DetailThirdLabel, Me.DetailFourthLabel})
        Me.DetailBand.HeightF = 23.95835!
        Me.DetailBand.Name = "DetailBand"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.DetailBand.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("query", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailFirstLabel
        '
        Me.DetailFirstLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.PagamentoArrotondato", "{0:c}")})
        Me.DetailFirstLabel.LocationFloat = New DevExpress.Utils.PointFloat(527.0001!, 0.0!)
        Me.DetailFirstLabel.Name = "XrLabel1"
        Me.DetailFirstLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailFirstLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailFirstLabel.StylePriority.UseTextAlignment = False
        Me.DetailFirstLabel.Text = "XrLabel1"
        Me.DetailFirstLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailSecondLabel
        '
        Me.DetailSecondLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.FatturatoArrotondato", "{0:c}")})
        Me.DetailSecondLabel.LocationFloat = New DevExpress.Utils.PointFloat(387.5!, 0.9583473!)
        Me.DetailSecondLabel.Name = "XrLabel2"
        Me.DetailSecondLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailSecondLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailSecondLabel.StylePriority.UseTextAlignment = False
        Me.DetailSecondLabel.Text = "XrLabel2"
        Me.DetailSecondLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailThirdLabel
        '
        Me.DetailThirdLabel.LocationFloat = New DevExpress.Utils.PointFloat(123.9583!, 0.0!)
        Me.DetailThirdLabel.Name = "xrLabel13"
        Me.DetailThirdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailThirdLabel.SizeF = New System.Drawing.SizeF(62.5!, 23.0!)
        Me.DetailThirdLabel.Text = "Pagamento"
        '
        'DetailFourthLabel
        '
        Me.DetailFourthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.Mese", "{0:MMM}")})
        Me.DetailFourthLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.95833!, 0.0!)
        Me.DetailFourthLabel.Name = "XrLabel4"
        Me.DetailFourthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailFourthLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.DetailFourthLabel.Text = "XrLabel4"
        '
        'TopMarginBand
        '
        Me.TopMarginBand.HeightF = 26.04167!
        Me.TopMarginBand.Name = "TopMarginBand"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.HeightF = 31.25!
        Me.BottomMarginBand.Name = "BottomMarginBand"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderFirstLabel, Me.GroupHeaderSecondLabel, Me.GroupHeaderLabel})
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Mese", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 23.95835!
        Me.GroupHeaderBand.Name = "GroupHeaderBand"
        '
        'GroupHeaderFirstLabel
        '
        Me.GroupHeaderFirstLabel.LocationFloat = New DevExpress.Utils.PointFloat(527.0!, 0.9583473!)
        Me.GroupHeaderFirstLabel.Name = "XRLabel3"
        Me.GroupHeaderFirstLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupHeaderFirstLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.GroupHeaderFirstLabel.StylePriority.UseTextAlignment = False
        Me.GroupHeaderFirstLabel.Text = "Pagamento"
        Me.GroupHeaderFirstLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeaderSecondLabel
        '
        Me.GroupHeaderSecondLabel.LocationFloat = New DevExpress.Utils.PointFloat(387.5!, 0.0!)
        Me.GroupHeaderSecondLabel.Name = "XrLabel5"
        Me.GroupHeaderSecondLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupHeaderSecondLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.GroupHeaderSecondLabel.StylePriority.UseTextAlignment = False
        Me.GroupHeaderSecondLabel.Text = "Fatturato"
        Me.GroupHeaderSecondLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeaderLabel
        '
        Me.GroupHeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Mese")})
        Me.GroupHeaderLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.9583473!)
        Me.GroupHeaderLabel.Name = "xrLabel15"
        Me.GroupHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupHeaderLabel.SizeF = New System.Drawing.SizeF(367.7083!, 23.0!)
        Me.GroupHeaderLabel.StylePriority.UseFont = False
        Me.GroupHeaderLabel.Text = "xrLabel15"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterFirstTotalLabel, Me.FooterSecondTotalLabel})
        Me.GroupFooterBand.HeightF = 28.125!
        Me.GroupFooterBand.Name = "GroupFooterBand"
        '
        'FooterFirstTotalLabel
        '
        Me.FooterFirstTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.FatturatoArrotondato")})
        Me.FooterFirstTotalLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterFirstTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(387.5!, 0.0!)
        Me.FooterFirstTotalLabel.Name = "xrLabel10"
        Me.FooterFirstTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterFirstTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterFirstTotalLabel.StylePriority.UseFont = False
        Me.FooterFirstTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:c}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterFirstTotalLabel.Summary = XrSummary3
        Me.FooterFirstTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterSecondTotalLabel
        '
        Me.FooterSecondTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliazioniRisultato.PagamentoArrotondato")})
        Me.FooterSecondTotalLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterSecondTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(527.0001!, 0.0!)
        Me.FooterSecondTotalLabel.Name = "XrLabel12"
        Me.FooterSecondTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FooterSecondTotalLabel.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.FooterSecondTotalLabel.StylePriority.UseFont = False
        Me.FooterSecondTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:c}"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterSecondTotalLabel.Summary = XrSummary7
        Me.FooterSecondTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderCodeLabel, Me.PageHeaderTextLabel, Me.LogoPictureBox})
        Me.PageHeaderBand.HeightF = 67.70834!
        Me.PageHeaderBand.Name = "ReportHeaderBand1"
        '
        'PageHeaderCodeLabel
        '
        Me.PageHeaderCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(195.8333!, 34.70834!)
        Me.PageHeaderCodeLabel.Name = "xrLabel16"
        Me.PageHeaderCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageHeaderCodeLabel.SizeF = New System.Drawing.SizeF(431.1667!, 23.0!)
        Me.PageHeaderCodeLabel.Text = "xrLabel16"
        '
        'PageHeaderTextLabel
        '
        Me.PageHeaderTextLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "affiliali.Composizione")})
        Me.PageHeaderTextLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderTextLabel.LocationFloat = New DevExpress.Utils.PointFloat(195.8333!, 0.0!)
        Me.PageHeaderTextLabel.Name = "xrLabel17"
        Me.PageHeaderTextLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PageHeaderTextLabel.SizeF = New System.Drawing.SizeF(431.1668!, 23.0!)
        Me.PageHeaderTextLabel.StylePriority.UseFont = False
        Me.PageHeaderTextLabel.Text = "xrLabel17"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Nothing, "msa.Logo")})
        Me.LogoPictureBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.LogoPictureBox.Name = "XrPictureBox1"
        Me.LogoPictureBox.SizeF = New System.Drawing.SizeF(195.8333!, 67.70834!)
        Me.LogoPictureBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'DataCollection
        '
        Me.DataCollection.LoadingEnabled = False
        Me.DataCollection.ObjectType = GetType(CALTEVEX.COM.dati.affiliazioniRisultato)
        Me.DataCollection.Session = Me.Session
        '
        'FirstDateParameter
        '
        Me.FirstDateParameter.Description = "Da Data"
        Me.FirstDateParameter.Name = "pDa"
        Me.FirstDateParameter.Type = GetType(System.DateTime)
        Me.FirstDateParameter.Visible = False
        '
        'SecondDateParameter
        '
        Me.SecondDateParameter.Description = "Da Data"
        Me.SecondDateParameter.Name = "pA"
        Me.SecondDateParameter.Type = GetType(System.DateTime)
        Me.SecondDateParameter.Visible = False
        '
        'AffiliationsReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.GroupHeaderBand, Me.GroupFooterBand, Me.PageHeaderBand})
        Me.DataSource = Me.DataCollection
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 26, 31)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FirstDateParameter, Me.SecondDateParameter})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "16.1"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents DetailFirstLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSecondLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailThirdLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailFourthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DataCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FooterSecondTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderTextLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LogoPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents FirstDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeaderCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderFirstLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderSecondLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterFirstTotalLabel As DevExpress.XtraReports.UI.XRLabel
End Class
