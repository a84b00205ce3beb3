<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the DevExpress Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailRowLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailRowLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.DocumentRows = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Companies = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.LogoPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.HeaderDescriptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderStreetLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderFaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderPhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderZipLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportTitleParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberLeft = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageNumberRight = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FirstCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SecondCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ThirdCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportFooterLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FourthCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.FifthCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SixthCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Companies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailRowLabel1, Me.DetailRowLabel2, Me.DetailRowLabel3, Me.DetailRowLabel4, Me.DetailRowLabel5, Me.DetailRowLabel6})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 63.5!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailRowLabel1
        '
        Me.DetailRowLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField5")})
        Me.DetailRowLabel1.Dpi = 254.0!
        Me.DetailRowLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1711.0!, 0.0!)
        Me.DetailRowLabel1.Name = "XrLabel9"
        Me.DetailRowLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailRowLabel1.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        '
        'DetailRowLabel2
        '
        Me.DetailRowLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField4")})
        Me.DetailRowLabel2.Dpi = 254.0!
        Me.DetailRowLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1457.0!, 0.0!)
        Me.DetailRowLabel2.Name = "XrLabel10"
        Me.DetailRowLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailRowLabel2.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        '
        'DetailRowLabel3
        '
        Me.DetailRowLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField0")})
        Me.DetailRowLabel3.Dpi = 254.0!
        Me.DetailRowLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1203.0!, 0.0!)
        Me.DetailRowLabel3.Name = "XrLabel11"
        Me.DetailRowLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailRowLabel3.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.DetailRowLabel3.Text = "XrLabel11"
        '
        'DetailRowLabel4
        '
        Me.DetailRowLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.codicebarre")})
        Me.DetailRowLabel4.Dpi = 254.0!
        Me.DetailRowLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1065.417!, 0.0!)
        Me.DetailRowLabel4.Name = "XrLabel14"
        Me.DetailRowLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailRowLabel4.SizeF = New System.Drawing.SizeF(137.5831!, 58.42!)
        Me.DetailRowLabel4.Text = "XrLabel14"
        '
        'DetailRowLabel5
        '
        Me.DetailRowLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.imprimibile")})
        Me.DetailRowLabel5.Dpi = 254.0!
        Me.DetailRowLabel5.LocationFloat = New DevExpress.Utils.PointFloat(254.0!, 0.0!)
        Me.DetailRowLabel5.Name = "XrLabel16"
        Me.DetailRowLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailRowLabel5.SizeF = New System.Drawing.SizeF(811.417!, 58.42!)
        Me.DetailRowLabel5.Text = "XrLabel16"
        '
        'DetailRowLabel6
        '
        Me.DetailRowLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.tipo")})
        Me.DetailRowLabel6.Dpi = 254.0!
        Me.DetailRowLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailRowLabel6.Name = "XrLabel18"
        Me.DetailRowLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailRowLabel6.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.DetailRowLabel6.Text = "XrLabel18"
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 56.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 40.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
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
        'Companies
        '
        Me.Companies.ObjectType = GetType(Company)
        Me.Companies.Session = Me.Session
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LogoPictureBox, Me.HeaderDescriptionLabel, Me.HeaderCodeLabel, Me.HeaderDateLabel, Me.HeaderNameLabel, Me.HeaderStreetLabel, Me.HeaderCityLabel, Me.HeaderFaxLabel, Me.HeaderPhoneLabel, Me.HeaderZipLabel, Me.HeaderTitleLabel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 331.5893!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Me.Companies, "azi.immagini")})
        Me.LogoPictureBox.Dpi = 254.0!
        Me.LogoPictureBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.LogoPictureBox.Name = "XrPictureBox1"
        Me.LogoPictureBox.SizeF = New System.Drawing.SizeF(424.3916!, 175.26!)
        Me.LogoPictureBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'HeaderDescriptionLabel
        '
        Me.HeaderDescriptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.imprimibile")})
        Me.HeaderDescriptionLabel.Dpi = 254.0!
        Me.HeaderDescriptionLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderDescriptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(439.102!, 0.0!)
        Me.HeaderDescriptionLabel.Name = "XrLabel12"
        Me.HeaderDescriptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderDescriptionLabel.SizeF = New System.Drawing.SizeF(1525.898!, 47.21984!)
        Me.HeaderDescriptionLabel.StylePriority.UseFont = False
        Me.HeaderDescriptionLabel.Text = "XrLabel12"
        '
        'HeaderCodeLabel
        '
        Me.HeaderCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.Companies, "azi.ragione")})
        Me.HeaderCodeLabel.Dpi = 254.0!
        Me.HeaderCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(439.1019!, 91.84!)
        Me.HeaderCodeLabel.Name = "XrLabel1"
        Me.HeaderCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCodeLabel.SizeF = New System.Drawing.SizeF(1525.898!, 58.42001!)
        Me.HeaderCodeLabel.Text = "XrLabel1"
        '
        'HeaderDateLabel
        '
        Me.HeaderDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.Companies, "azi.via")})
        Me.HeaderDateLabel.Dpi = 254.0!
        Me.HeaderDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(439.1019!, 49.00282!)
        Me.HeaderDateLabel.Name = "XrLabel20"
        Me.HeaderDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderDateLabel.SizeF = New System.Drawing.SizeF(1525.898!, 42.83718!)
        Me.HeaderDateLabel.Text = "XrLabel20"
        '
        'HeaderNameLabel
        '
        Me.HeaderNameLabel.Dpi = 254.0!
        Me.HeaderNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(1711.0!, 259.9401!)
        Me.HeaderNameLabel.Name = "XrLabel19"
        Me.HeaderNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderNameLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.HeaderNameLabel.Text = "Causale"
        '
        'HeaderStreetLabel
        '
        Me.HeaderStreetLabel.Dpi = 254.0!
        Me.HeaderStreetLabel.LocationFloat = New DevExpress.Utils.PointFloat(1457.0!, 259.9402!)
        Me.HeaderStreetLabel.Name = "XrLabel17"
        Me.HeaderStreetLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderStreetLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.HeaderStreetLabel.Text = "Altre info."
        '
        'HeaderCityLabel
        '
        Me.HeaderCityLabel.Dpi = 254.0!
        Me.HeaderCityLabel.LocationFloat = New DevExpress.Utils.PointFloat(1203.0!, 259.9401!)
        Me.HeaderCityLabel.Name = "XrLabel15"
        Me.HeaderCityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCityLabel.SizeF = New System.Drawing.SizeF(253.9999!, 58.42!)
        Me.HeaderCityLabel.Text = "Altre info."
        '
        'HeaderFaxLabel
        '
        Me.HeaderFaxLabel.Dpi = 254.0!
        Me.HeaderFaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(1065.417!, 259.9402!)
        Me.HeaderFaxLabel.Name = "XrLabel13"
        Me.HeaderFaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderFaxLabel.SizeF = New System.Drawing.SizeF(137.5831!, 58.42!)
        Me.HeaderFaxLabel.Text = "docRig.codicebarre"
        '
        'HeaderPhoneLabel
        '
        Me.HeaderPhoneLabel.Dpi = 254.0!
        Me.HeaderPhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(254.0!, 259.9403!)
        Me.HeaderPhoneLabel.Name = "XrLabel8"
        Me.HeaderPhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderPhoneLabel.SizeF = New System.Drawing.SizeF(811.4169!, 58.41995!)
        Me.HeaderPhoneLabel.Text = "Descrizione"
        '
        'HeaderZipLabel
        '
        Me.HeaderZipLabel.Dpi = 254.0!
        Me.HeaderZipLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 259.9402!)
        Me.HeaderZipLabel.Name = "XrLabel7"
        Me.HeaderZipLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderZipLabel.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.HeaderZipLabel.Text = "Imprimibile"
        '
        'HeaderTitleLabel
        '
        Me.HeaderTitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.HeaderTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReportTitleParameter, "Text", "")})
        Me.HeaderTitleLabel.Dpi = 254.0!
        Me.HeaderTitleLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 186.0443!)
        Me.HeaderTitleLabel.Name = "XrLabel3"
        Me.HeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderTitleLabel.SizeF = New System.Drawing.SizeF(1965.0!, 58.41998!)
        Me.HeaderTitleLabel.StylePriority.UseBorders = False
        Me.HeaderTitleLabel.StylePriority.UseFont = False
        Me.HeaderTitleLabel.StylePriority.UseTextAlignment = False
        Me.HeaderTitleLabel.Text = "XrLabel3"
        Me.HeaderTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportTitleParameter
        '
        Me.ReportTitleParameter.Description = "ID_AZIENDA"
        Me.ReportTitleParameter.Name = "ID_AZIENDA"
        Me.ReportTitleParameter.Visible = False
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberLeft, Me.PageNumberRight})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 66.14584!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageNumberLeft
        '
        Me.PageNumberLeft.Dpi = 254.0!
        Me.PageNumberLeft.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PageNumberLeft.Name = "XrPageInfo1"
        Me.PageNumberLeft.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberLeft.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageNumberLeft.SizeF = New System.Drawing.SizeF(681.8177!, 58.42!)
        Me.PageNumberLeft.StylePriority.UseTextAlignment = False
        Me.PageNumberLeft.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageNumberRight
        '
        Me.PageNumberRight.Dpi = 254.0!
        Me.PageNumberRight.LocationFloat = New DevExpress.Utils.PointFloat(1711.0!, 0.0!)
        Me.PageNumberRight.Name = "XrPageInfo2"
        Me.PageNumberRight.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberRight.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.PageNumberRight.StylePriority.UseTextAlignment = False
        Me.PageNumberRight.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("docRig.tipo", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 0.0!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderLabel1, Me.GroupHeaderLabel2, Me.GroupHeaderLabel3, Me.GroupFooterLabel1, Me.GroupFooterLabel2, Me.GroupFooterLabel3})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 66.14584!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'GroupHeaderLabel1
        '
        Me.GroupHeaderLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.tipo")})
        Me.GroupHeaderLabel1.Dpi = 254.0!
        Me.GroupHeaderLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0001614888!, 0.0!)
        Me.GroupHeaderLabel1.Name = "XrLabel6"
        Me.GroupHeaderLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel1.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupHeaderLabel1.Text = "XrLabel18"
        '
        'GroupHeaderLabel2
        '
        Me.GroupHeaderLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.imprimibile")})
        Me.GroupHeaderLabel2.Dpi = 254.0!
        Me.GroupHeaderLabel2.LocationFloat = New DevExpress.Utils.PointFloat(254.0!, 0.0!)
        Me.GroupHeaderLabel2.Name = "XrLabel5"
        Me.GroupHeaderLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel2.SizeF = New System.Drawing.SizeF(811.417!, 58.42!)
        Me.GroupHeaderLabel2.Text = "XrLabel16"
        '
        'GroupHeaderLabel3
        '
        Me.GroupHeaderLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.codicebarre")})
        Me.GroupHeaderLabel3.Dpi = 254.0!
        Me.GroupHeaderLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1065.417!, 0.0!)
        Me.GroupHeaderLabel3.Name = "XrLabel4"
        Me.GroupHeaderLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel3.SizeF = New System.Drawing.SizeF(137.5831!, 58.42!)
        Me.GroupHeaderLabel3.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupHeaderLabel3.Summary = XrSummary1
        Me.GroupHeaderLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabel1
        '
        Me.GroupFooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField0")})
        Me.GroupFooterLabel1.Dpi = 254.0!
        Me.GroupFooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1203.0!, 0.0!)
        Me.GroupFooterLabel1.Name = "XrLabel2"
        Me.GroupFooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel1.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupFooterLabel1.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:#,##0.#0}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel1.Summary = XrSummary2
        Me.GroupFooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabel2
        '
        Me.GroupFooterLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField4")})
        Me.GroupFooterLabel2.Dpi = 254.0!
        Me.GroupFooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1457.0!, 0.0!)
        Me.GroupFooterLabel2.Name = "XrLabel89"
        Me.GroupFooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel2.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupFooterLabel2.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:#,##0.#0}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel2.Summary = XrSummary3
        Me.GroupFooterLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabel3
        '
        Me.GroupFooterLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField5")})
        Me.GroupFooterLabel3.Dpi = 254.0!
        Me.GroupFooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1711.0!, 0.0!)
        Me.GroupFooterLabel3.Name = "XrLabel88"
        Me.GroupFooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel3.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.GroupFooterLabel3.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:#,##0.#0}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel3.Summary = XrSummary4
        Me.GroupFooterLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FirstCalculatedField
        '
        Me.FirstCalculatedField.Expression = "docRig.imponibili.tipo"
        Me.FirstCalculatedField.Name = "CalculatedField0"
        '
        'SecondCalculatedField
        '
        Me.SecondCalculatedField.Expression = "da.imprimibile"
        Me.SecondCalculatedField.Name = "CalculatedField1"
        '
        'ThirdCalculatedField
        '
        Me.ThirdCalculatedField.Expression = "da.descrizioneV"
        Me.ThirdCalculatedField.Name = "CalculatedField2"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportFooterLabel4, Me.ReportFooterLabel1, Me.ReportFooterLabel2, Me.ReportFooterLabel3})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 97.89584!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'ReportFooterLabel4
        '
        Me.ReportFooterLabel4.Dpi = 254.0!
        Me.ReportFooterLabel4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel4.LocationFloat = New DevExpress.Utils.PointFloat(948.9998!, 0.0!)
        Me.ReportFooterLabel4.Name = "XrLabel26"
        Me.ReportFooterLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel4.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabel4.StylePriority.UseFont = False
        Me.ReportFooterLabel4.StylePriority.UseTextAlignment = False
        Me.ReportFooterLabel4.Text = "Totale documento"
        Me.ReportFooterLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterLabel1
        '
        Me.ReportFooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField5")})
        Me.ReportFooterLabel1.Dpi = 254.0!
        Me.ReportFooterLabel1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1711.0!, 0.0!)
        Me.ReportFooterLabel1.Name = "XrLabel27"
        Me.ReportFooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel1.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabel1.StylePriority.UseFont = False
        Me.ReportFooterLabel1.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:#,##0.#0}"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel1.Summary = XrSummary5
        Me.ReportFooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterLabel2
        '
        Me.ReportFooterLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField4")})
        Me.ReportFooterLabel2.Dpi = 254.0!
        Me.ReportFooterLabel2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1457.0!, 0.0!)
        Me.ReportFooterLabel2.Name = "XrLabel28"
        Me.ReportFooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel2.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabel2.StylePriority.UseFont = False
        Me.ReportFooterLabel2.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:#,##0.#0}"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel2.Summary = XrSummary6
        Me.ReportFooterLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooterLabel3
        '
        Me.ReportFooterLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField0")})
        Me.ReportFooterLabel3.Dpi = 254.0!
        Me.ReportFooterLabel3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1203.0!, 0.0!)
        Me.ReportFooterLabel3.Name = "XrLabel25"
        Me.ReportFooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel3.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.ReportFooterLabel3.StylePriority.UseFont = False
        Me.ReportFooterLabel3.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:#,##0.#0}"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel3.Summary = XrSummary7
        Me.ReportFooterLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FourthCalculatedField
        '
        Me.FourthCalculatedField.Expression = "da.codicebarre"
        Me.FourthCalculatedField.Name = "CalculatedField3"
        '
        'FifthCalculatedField
        '
        Me.FifthCalculatedField.Expression = "da.codicebarre"
        Me.FifthCalculatedField.Name = "CalculatedField4"
        '
        'SixthCalculatedField
        '
        Me.SixthCalculatedField.Expression = "da.tipo"
        Me.SixthCalculatedField.Name = "CalculatedField5"
        '
        'DocumentReport4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.PageHeaderBand, Me.PageFooterBand, Me.GroupHeaderBand, Me.GroupFooterBand, Me.ReportFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.FirstCalculatedField, Me.SecondCalculatedField, Me.ThirdCalculatedField, Me.FourthCalculatedField, Me.FifthCalculatedField, Me.SixthCalculatedField})
        Me.DataSource = Me.DocumentRows
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(58, 77, 56, 40)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ReportTitleParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "19.1"
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Companies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents DocumentRows As DevExpress.Xpo.XPCollection
    Friend WithEvents Companies As DevExpress.Xpo.XPCollection
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNumberLeft As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageNumberRight As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents LogoPictureBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents HeaderDescriptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderStreetLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderFaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderPhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderZipLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTitleParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DetailRowLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailRowLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailRowLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailRowLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FirstCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SecondCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DetailRowLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailRowLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirdCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents GroupHeaderLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ReportFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FourthCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents FifthCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SixthCalculatedField As DevExpress.XtraReports.UI.CalculatedField
End Class
