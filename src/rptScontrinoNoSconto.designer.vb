<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptScontrinoNoSconto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.xrlTotRigo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDesArticolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReso = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblQtaXPrice = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblIntestazione = New DevExpress.XtraReports.UI.XRLabel()
        Me.intestazione = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.xrPuntiFedeltà = New DevExpress.XtraReports.UI.XRLabel()
        Me.pFidelity = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.prezzoSingolo = New DevExpress.XtraReports.UI.CalculatedField()
        Me.pReso = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ResoDesc = New DevExpress.XtraReports.UI.CalculatedField()
        Me.totRigoIvato = New DevExpress.XtraReports.UI.CalculatedField()
        Me.pSconto = New DevExpress.XtraReports.Parameters.Parameter()
        Me.desRESO = New DevExpress.XtraReports.UI.CalculatedField()
        Me.absQta = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrlTotRigo, Me.lblDesArticolo, Me.lblReso, Me.lblQtaXPrice})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 85.90333!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlTotRigo
        '
        Me.xrlTotRigo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "totRigoIvato", "{0:N2}")})
        Me.xrlTotRigo.Dpi = 254.0!
        Me.xrlTotRigo.LocationFloat = New DevExpress.Utils.PointFloat(598.7482!, 39.22782!)
        Me.xrlTotRigo.Name = "xrlTotRigo"
        Me.xrlTotRigo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlTotRigo.SizeF = New System.Drawing.SizeF(189.7102!, 38.51702!)
        Me.xrlTotRigo.StylePriority.UseTextAlignment = False
        Me.xrlTotRigo.Text = "xrlTotRigo"
        Me.xrlTotRigo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDesArticolo
        '
        Me.lblDesArticolo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "desArticolo")})
        Me.lblDesArticolo.Dpi = 254.0!
        Me.lblDesArticolo.LocationFloat = New DevExpress.Utils.PointFloat(8.529851!, 39.22782!)
        Me.lblDesArticolo.Name = "lblDesArticolo"
        Me.lblDesArticolo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDesArticolo.SizeF = New System.Drawing.SizeF(590.2183!, 38.51702!)
        Me.lblDesArticolo.StylePriority.UseTextAlignment = False
        Me.lblDesArticolo.Text = "lblDesArticolo"
        Me.lblDesArticolo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReso
        '
        Me.lblReso.CanShrink = True
        Me.lblReso.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "desRESO")})
        Me.lblReso.Dpi = 254.0!
        Me.lblReso.LocationFloat = New DevExpress.Utils.PointFloat(598.7482!, 0.0!)
        Me.lblReso.Name = "lblReso"
        Me.lblReso.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblReso.SizeF = New System.Drawing.SizeF(189.7101!, 39.22783!)
        Me.lblReso.StylePriority.UseTextAlignment = False
        Me.lblReso.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblQtaXPrice
        '
        Me.lblQtaXPrice.CanShrink = True
        Me.lblQtaXPrice.Dpi = 254.0!
        Me.lblQtaXPrice.LocationFloat = New DevExpress.Utils.PointFloat(8.529851!, 0.0!)
        Me.lblQtaXPrice.Name = "lblQtaXPrice"
        Me.lblQtaXPrice.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblQtaXPrice.SizeF = New System.Drawing.SizeF(590.2183!, 39.22783!)
        Me.lblQtaXPrice.StylePriority.UseTextAlignment = False
        Me.lblQtaXPrice.Text = "1"
        Me.lblQtaXPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 11.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 9.727582!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel10, Me.XrLabel9, Me.XrLine2, Me.XrLabel1, Me.XrLabel8, Me.XrLine1, Me.lblIntestazione, Me.XrPictureBox1})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 415.6075!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel10
        '
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dataConsegna", "{0:d}")})
        Me.XrLabel10.Dpi = 254.0!
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(503.0242!, 357.1875!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(286.6978!, 49.18625!)
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "XrLabel10"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "numeroDocumento")})
        Me.XrLabel9.Dpi = 254.0!
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(279.0669!, 357.1875!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(120.3214!, 49.18625!)
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "XrLabel9"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine2
        '
        Me.XrLine2.Dpi = 254.0!
        Me.XrLine2.LineWidth = 3
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(8.529851!, 410.1436!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(781.1921!, 5.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(399.3883!, 357.1875!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(103.6358!, 49.18628!)
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "del:"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.Dpi = 254.0!
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(7.9375!, 357.1875!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(271.1294!, 49.18628!)
        Me.XrLabel8.StylePriority.UsePadding = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "In conto vendita  nr°"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.Dpi = 254.0!
        Me.XrLine1.LineWidth = 3
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(5.291667!, 351.8958!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(783.1666!, 5.291656!)
        '
        'lblIntestazione
        '
        Me.lblIntestazione.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.intestazione, "Text", String.Empty)})
        Me.lblIntestazione.Dpi = 254.0!
        Me.lblIntestazione.LocationFloat = New DevExpress.Utils.PointFloat(7.9375!, 216.9583!)
        Me.lblIntestazione.Multiline = True
        Me.lblIntestazione.Name = "lblIntestazione"
        Me.lblIntestazione.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblIntestazione.SizeF = New System.Drawing.SizeF(785.8125!, 81.49171!)
        Me.lblIntestazione.StylePriority.UseTextAlignment = False
        Me.lblIntestazione.Text = "lblIntestazione"
        Me.lblIntestazione.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'intestazione
        '
        Me.intestazione.Description = "Intestazione"
        Me.intestazione.Name = "intestazione"
        Me.intestazione.Visible = False
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Dpi = 254.0!
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(800.0!, 211.8783!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrPuntiFedeltà, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 207.0676!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'xrPuntiFedeltà
        '
        Me.xrPuntiFedeltà.CanShrink = True
        Me.xrPuntiFedeltà.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.pFidelity, "Text", String.Empty)})
        Me.xrPuntiFedeltà.Dpi = 254.0!
        Me.xrPuntiFedeltà.LocationFloat = New DevExpress.Utils.PointFloat(11.96558!, 96.80067!)
        Me.xrPuntiFedeltà.Multiline = True
        Me.xrPuntiFedeltà.Name = "xrPuntiFedeltà"
        Me.xrPuntiFedeltà.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrPuntiFedeltà.SizeF = New System.Drawing.SizeF(781.7844!, 27.89118!)
        Me.xrPuntiFedeltà.Text = "xrPuntiFedeltà"
        '
        'pFidelity
        '
        Me.pFidelity.Description = "Punti Fedeltà"
        Me.pFidelity.Name = "pFidelity"
        Me.pFidelity.Visible = False
        '
        'XrLabel7
        '
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(11.96558!, 138.1245!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(781.7844!, 58.42!)
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "RESO PARZIALE MERCI: ogni pelliccia, per legge, può essere resa entro i 7 giorni " & _
    "dalla consegna dopo esserne stata constatata la completa integrità"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "totRigoIvato")})
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(503.0242!, 24.99999!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(285.434!, 58.42!)
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:N2}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabel6.Summary = XrSummary1
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(337.166!, 24.99999!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(165.8582!, 58.42!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "TOTALE CONSEGNA:"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.XpCollection1.Session = Me.Session1
        '
        'prezzoSingolo
        '
        Me.prezzoSingolo.DataMember = "documentiRig"
        Me.prezzoSingolo.Expression = "[prezzoSingolo]"
        Me.prezzoSingolo.Name = "prezzoSingolo"
        '
        'pReso
        '
        Me.pReso.Description = "RESO"
        Me.pReso.Name = "pReso"
        Me.pReso.ValueInfo = "False"
        Me.pReso.Visible = False
        '
        'ResoDesc
        '
        Me.ResoDesc.DataMember = "documentiRig"
        Me.ResoDesc.Expression = "Iif(?pReso,'Reso N°','Acquisto')"
        Me.ResoDesc.Name = "ResoDesc"
        '
        'totRigoIvato
        '
        Me.totRigoIvato.DataMember = "documentiRig"
        Me.totRigoIvato.Expression = "[prezzoSingolo]"
        Me.totRigoIvato.Name = "totRigoIvato"
        '
        'pSconto
        '
        Me.pSconto.Description = "Sconto"
        Me.pSconto.Name = "pSconto"
        Me.pSconto.ValueInfo = "0"
        Me.pSconto.Visible = False
        '
        'desRESO
        '
        Me.desRESO.DataMember = "documentiRig"
        Me.desRESO.Expression = "iif(?pReso,'RESO','')"
        Me.desRESO.Name = "desRESO"
        '
        'absQta
        '
        Me.absQta.DataMember = "documentiRig"
        Me.absQta.Expression = "Abs([Qta])"
        Me.absQta.Name = "absQta"
        '
        'rptScontrinoNoSconto
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.prezzoSingolo, Me.ResoDesc, Me.totRigoIvato, Me.desRESO, Me.absQta})
        Me.DataMember = "documentiRig"
        Me.DataSource = Me.XpCollection1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 11, 10)
        Me.PageHeight = 3000
        Me.PageWidth = 800
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.intestazione, Me.pReso, Me.pSconto, Me.pFidelity})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "12.1"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents xrlTotRigo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDesArticolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReso As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQtaXPrice As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblIntestazione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents intestazione As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents prezzoSingolo As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents pReso As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ResoDesc As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents totRigoIvato As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents pSconto As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrPuntiFedeltà As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents desRESO As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents absQta As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents pFidelity As DevExpress.XtraReports.Parameters.Parameter
End Class
