<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptPreConto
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
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.xrLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblCliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIndirizzo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRagioneSociale = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCCP = New DevExpress.XtraReports.UI.XRLabel()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.cliente = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Ragione_Sociale_Azienda = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Indirizzo_Azienda = New DevExpress.XtraReports.Parameters.Parameter()
        Me.CAP_Citta_Provincia_Azienda = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Recapiti_Azienda = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3, Me.XrLabel2, Me.XrLabel1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 46.20846!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tmpDoc.Provvig1", "{0:n2}")})
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(589.1626!, 0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(200.2692!, 46.20845!)
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "XrLabel1"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(14.43204!, 0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(99.70157!, 46.20846!)
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "XrLabel2"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tmpDoc.DESC")})
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(114.1336!, 0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(475.029!, 46.20846!)
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "XrLabel1"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 6.71624!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLogo
        '
        Me.xrLogo.Dpi = 254.0!
        Me.xrLogo.LocationFloat = New DevExpress.Utils.PointFloat(14.43182!, 0!)
        Me.xrLogo.Name = "xrLogo"
        Me.xrLogo.SizeF = New System.Drawing.SizeF(775.0!, 172.0706!)
        Me.xrLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblCliente, Me.lblIndirizzo, Me.lblRagioneSociale, Me.xrLogo, Me.lblCCP})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 437.15!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Dpi = 254.0!
        Me.XrPageInfo1.Format = "Pag. {0} di {1}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(72.61438!, 390.9416!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1.PageInfo = CType(16, DevExpress.XtraPrinting.PageInfo)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(716.8173!, 46.2084!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCliente
        '
        Me.lblCliente.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblCliente.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.cliente, "Text", String.Empty)})
        Me.lblCliente.Dpi = 254.0!
        Me.lblCliente.LocationFloat = New DevExpress.Utils.PointFloat(14.43182!, 320.3101!)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblCliente.SizeF = New System.Drawing.SizeF(774.9999!, 58.41998!)
        Me.lblCliente.StylePriority.UseBorders = False
        Me.lblCliente.StylePriority.UseTextAlignment = False
        Me.lblCliente.Text = "lblCliente"
        Me.lblCliente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIndirizzo
        '
        Me.lblIndirizzo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Indirizzo_Azienda, "Text", String.Empty)})
        Me.lblIndirizzo.Dpi = 254.0!
        Me.lblIndirizzo.LocationFloat = New DevExpress.Utils.PointFloat(14.43204!, 217.8627!)
        Me.lblIndirizzo.Name = "lblIndirizzo"
        Me.lblIndirizzo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblIndirizzo.SizeF = New System.Drawing.SizeF(774.9999!, 53.00807!)
        Me.lblIndirizzo.StylePriority.UseTextAlignment = False
        Me.lblIndirizzo.Text = "lblIndirizzo"
        Me.lblIndirizzo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblRagioneSociale
        '
        Me.lblRagioneSociale.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Ragione_Sociale_Azienda, "Text", String.Empty)})
        Me.lblRagioneSociale.Dpi = 254.0!
        Me.lblRagioneSociale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblRagioneSociale.LocationFloat = New DevExpress.Utils.PointFloat(14.43193!, 172.0706!)
        Me.lblRagioneSociale.Name = "lblRagioneSociale"
        Me.lblRagioneSociale.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblRagioneSociale.SizeF = New System.Drawing.SizeF(774.9999!, 45.79218!)
        Me.lblRagioneSociale.StylePriority.UseFont = False
        Me.lblRagioneSociale.StylePriority.UseTextAlignment = False
        Me.lblRagioneSociale.Text = "lblRagioneSociale"
        Me.lblRagioneSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblCCP
        '
        Me.lblCCP.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.CAP_Citta_Provincia_Azienda, "Text", String.Empty)})
        Me.lblCCP.Dpi = 254.0!
        Me.lblCCP.LocationFloat = New DevExpress.Utils.PointFloat(14.43181!, 270.8708!)
        Me.lblCCP.Name = "lblCCP"
        Me.lblCCP.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblCCP.SizeF = New System.Drawing.SizeF(774.9999!, 49.43924!)
        Me.lblCCP.StylePriority.UseTextAlignment = False
        Me.lblCCP.Text = "lblIndirizzo"
        Me.lblCCP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6, Me.XrLabel5, Me.XrLabel4})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 201.8975!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel6
        '
        Me.XrLabel6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 118.4775!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(764.4319!, 58.42!)
        Me.XrLabel6.StylePriority.UseBorders = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "I.V.A. Esente DPR 633/72 art.10 n.19"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(267.0289!, 24.99997!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(234.4615!, 46.20845!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:n2}"
        Me.XrLabel5.Summary = XrSummary1
        Me.XrLabel5.Text = "Totale imponibile:"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel4
        '
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tmpDoc.Provvig1")})
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(528.1047!, 24.99997!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(261.327!, 46.20845!)
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabel4.Summary = XrSummary2
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'cliente
        '
        Me.cliente.Description = "Cliente"
        Me.cliente.Name = "cliente"
        Me.cliente.Visible = False
        '
        'Ragione_Sociale_Azienda
        '
        Me.Ragione_Sociale_Azienda.Description = "Ragione_Sociale_Azienda"
        Me.Ragione_Sociale_Azienda.Name = "Ragione_Sociale_Azienda"
        Me.Ragione_Sociale_Azienda.Visible = False
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(CaltevexCom.tmp.tmpDoc)
        Me.XpCollection1.Session = Me.Session1
        '
        'Indirizzo_Azienda
        '
        Me.Indirizzo_Azienda.Description = "Indirizzo_Azienda"
        Me.Indirizzo_Azienda.Name = "Indirizzo_Azienda"
        Me.Indirizzo_Azienda.Visible = False
        '
        'CAP_Citta_Provincia_Azienda
        '
        Me.CAP_Citta_Provincia_Azienda.Description = "CAP_Citta_Provincia_Azienda"
        Me.CAP_Citta_Provincia_Azienda.Name = "CAP_Citta_Provincia_Azienda"
        Me.CAP_Citta_Provincia_Azienda.Visible = False
        '
        'Recapiti_Azienda
        '
        Me.Recapiti_Azienda.Description = "Recapiti_Azienda"
        Me.Recapiti_Azienda.Name = "Recapiti_Azienda"
        Me.Recapiti_Azienda.Visible = False
        '
        'rptPreConto
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.ReportFooter})
        Me.DataSource = Me.XpCollection1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 7)
        Me.PageHeight = 7620
        Me.PageWidth = 800
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.cliente, Me.Ragione_Sociale_Azienda, Me.Indirizzo_Azienda, Me.CAP_Citta_Provincia_Azienda, Me.Recapiti_Azienda})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "15.1"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents xrLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblRagioneSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIndirizzo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCCP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents lblCliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cliente As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Ragione_Sociale_Azienda As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Indirizzo_Azienda As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents CAP_Citta_Provincia_Azienda As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Recapiti_Azienda As DevExpress.XtraReports.Parameters.Parameter
End Class
