' The invoice report's built-in layout, written for this project in its plainest form (the first commit lacks it):
' the invoice's number, date and customer, a line for each of its rows (the report's data member), its total and the VAT summary subreport that the
' invoice print binds to the rows.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptFattura
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub InitializeComponent()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescrizione = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSconto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotale = New DevExpress.XtraReports.UI.XRLabel()
        Me.rptRiepilogoIva = New DevExpress.XtraReports.UI.XRSubreport()
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "numDoc"))
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 0.0!)
        Me.XrLabel4.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dataDoc", "{0:d}"))
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLabel14.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "idCliente.RagioneSociale"))
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel4, Me.XrLabel14})
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "descrizione"))
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.XrLabel5.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Qta"))
        Me.lblSconto.Name = "lblSconto"
        Me.lblSconto.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 0.0!)
        Me.lblSconto.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sconto"))
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(600.0!, 0.0!)
        Me.XrLabel6.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "listinoNettoIvato", "{0:c}"))
        Me.Detail.Name = "Detail"
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDescrizione, Me.XrLabel5, Me.lblSconto, Me.XrLabel6})
        Me.lblTotale.Name = "lblTotale"
        Me.lblTotale.LocationFloat = New DevExpress.Utils.PointFloat(600.0!, 0.0!)
        Me.lblTotale.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "totDocIvato", "{0:c}"))
        Me.rptRiepilogoIva.Name = ResourceStringResolver.GetString(358674513)
        Me.rptRiepilogoIva.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.rptRiepilogoIva.ReportSource = New rptFatturaSubRiepilogoIva()
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotale, Me.rptRiepilogoIva})
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.Detail, Me.ReportFooter})
        Me.DataMember = "docRigs"
        AddHandler Me.Detail.BeforePrint, AddressOf Detail_BeforePrint
    End Sub

    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents rptRiepilogoIva As DevExpress.XtraReports.UI.XRSubreport
End Class
