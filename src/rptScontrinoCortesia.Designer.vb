<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptScontrinoCortesia
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione componenti
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione componenti
    'Può essere modificata in Progettazione componenti.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDesArticolo = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.pFidelity = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.prezzoSingolo = New DevExpress.XtraReports.UI.CalculatedField()
        Me.pReso = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ResoDesc = New DevExpress.XtraReports.UI.CalculatedField()
        Me.totRigoIvato = New DevExpress.XtraReports.UI.CalculatedField()
        Me.pSconto = New DevExpress.XtraReports.Parameters.Parameter()
        Me.desSconto = New DevExpress.XtraReports.UI.CalculatedField()
        Me.valSconto = New DevExpress.XtraReports.UI.CalculatedField()
        Me.desRESO = New DevExpress.XtraReports.UI.CalculatedField()
        Me.totRigoScontato = New DevExpress.XtraReports.UI.CalculatedField()
        Me.absQta = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDesArticolo, Me.lblQtaXPrice})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 39.53271!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDesArticolo
        '
        Me.lblDesArticolo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tblMovMag.descrizione")})
        Me.lblDesArticolo.Dpi = 254.0!
        Me.lblDesArticolo.LocationFloat = New DevExpress.Utils.PointFloat(209.7817!, 0.7107932!)
        Me.lblDesArticolo.Name = "lblDesArticolo"
        Me.lblDesArticolo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDesArticolo.SizeF = New System.Drawing.SizeF(590.2183!, 38.51702!)
        Me.lblDesArticolo.StylePriority.UseTextAlignment = False
        Me.lblDesArticolo.Text = "lblDesArticolo"
        Me.lblDesArticolo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblQtaXPrice
        '
        Me.lblQtaXPrice.CanShrink = True
        Me.lblQtaXPrice.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docRig.qta")})
        Me.lblQtaXPrice.Dpi = 254.0!
        Me.lblQtaXPrice.LocationFloat = New DevExpress.Utils.PointFloat(8.529841!, 0.0!)
        Me.lblQtaXPrice.Name = "lblQtaXPrice"
        Me.lblQtaXPrice.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblQtaXPrice.SizeF = New System.Drawing.SizeF(201.2518!, 39.22783!)
        Me.lblQtaXPrice.StylePriority.UseTextAlignment = False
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
        Me.BottomMargin.HeightF = 0.0!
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
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docTes.nominativo", "{0}")})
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
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "docTes.giono")})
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
        Me.XrLabel1.Text = "XrLabel1"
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
        Me.XrLabel8.Text = "XrLabel8"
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
        Me.lblIntestazione.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.intestazione, "Text", "")})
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
        Me.intestazione.Description = "intestazione"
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
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 77.42179!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'pFidelity
        '
        Me.pFidelity.Description = "pFidelityPeriod"
        Me.pFidelity.Name = "pFidelity"
        Me.pFidelity.Visible = False
        '
        'XrLabel7
        '
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(18.21562!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(781.7844!, 58.42!)
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "XrLabel7"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.prezzoSingolo.DataMember = "docTes"
        Me.prezzoSingolo.Expression = "iif([docRig].[qta] = 0, 0, ( [docRig].[valore] + [docRig].[valoreIva] )/ Abs([do" &
    "cRig].[qta]) )"
        Me.prezzoSingolo.Name = "prezzoSingolo"
        '
        'pReso
        '
        Me.pReso.Description = "pReso"
        Me.pReso.Name = "pReso"
        Me.pReso.ValueInfo = "0"
        Me.pReso.Visible = False
        '
        'ResoDesc
        '
        Me.ResoDesc.DataMember = "docTes"
        Me.ResoDesc.Expression = "iif(<Parameters.pReso> == 1 , ""REALIZZATO"", """")"
        Me.ResoDesc.Name = "ResoDesc"
        '
        'totRigoIvato
        '
        Me.totRigoIvato.DataMember = "docTes"
        Me.totRigoIvato.Expression = "( [docRig].[valore] + [docRig].[valoreIva] )"
        Me.totRigoIvato.Name = "totRigoIvato"
        '
        'pSconto
        '
        Me.pSconto.Description = "pSconto"
        Me.pSconto.Name = "pSconto"
        Me.pSconto.ValueInfo = "0"
        Me.pSconto.Visible = False
        '
        'desSconto
        '
        Me.desSconto.DataMember = "docTes"
        Me.desSconto.Expression = "if([<Parameters.pSconto> == 1  And <docRig.tblMovMag.descrizione>,""Tasto.: ""+[<d" &
    "ocRig.tblMovMag.codice>] + "" - "" + [<docRig.tblMovMag.descrizione>] +iif([docRig" &
    "].[mancatoSconto] == true, "" NO SC."", """"),"""")"
        Me.desSconto.Name = "desSconto"
        '
        'valSconto
        '
        Me.valSconto.DataMember = "docTes"
        Me.valSconto.Expression = "FormatString(""{0:- #,##0.00}"",-([docRig].[valore] - [docRig].[base]))"
        Me.valSconto.Name = "valSconto"
        '
        'desRESO
        '
        Me.desRESO.DataMember = "docTes"
        Me.desRESO.Expression = "if([<Parameters.pReso> == 1, iif([docRig].[idRecord] == <docRig.idRecordRif>,""RES" &
    "O"","""")+"" "" + iif([docRig].[reso] == true,""RESO""+"" ""+FormatString(""{0:dd/M" &
    "M/yyyy}"",[docRig].[giorno]),"""") ,"""")"
        Me.desRESO.Name = "desRESO"
        '
        'totRigoScontato
        '
        Me.totRigoScontato.DataMember = "docTes"
        Me.totRigoScontato.Expression = "Round( [docRig].[base] / [docrig].[qta], 2, 1)"
        Me.totRigoScontato.Name = "totRigoScontato"
        '
        'absQta
        '
        Me.absQta.DataMember = "docTes"
        Me.absQta.Expression = "ABS([docRig].[qta])"
        Me.absQta.Name = "absQta"
        '
        'rptScontrinoCortesia
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.prezzoSingolo, Me.ResoDesc, Me.totRigoIvato, Me.desSconto, Me.valSconto, Me.desRESO, Me.totRigoScontato, Me.absQta})
        Me.DataMember = "docTes"
        Me.DataSource = Me.XpCollection1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Courier New", 8.0!)
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 11, 0)
        Me.PageHeight = 3000
        Me.PageWidth = 800
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.intestazione, Me.pReso, Me.pSconto, Me.pFidelity})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "19.1"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblDesArticolo As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents pSconto As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents desSconto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents valSconto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents desRESO As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents totRigoScontato As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents absQta As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents pFidelity As DevExpress.XtraReports.Parameters.Parameter
End Class
