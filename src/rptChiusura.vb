''' <summary>
''' The daily closing: the closing's date, the takings by payment type (xrTipoPagamento) and the
''' cash movements of the day (XrSubreport1).
''' </summary>
Public Class rptChiusura
    Inherits SimpleReport

    Friend ReadOnly XrPictureBox1 As New XRPictureBox
    Friend ReadOnly xrTipoPagamento As New XRSubreport With {.ReportSource = New rptChiusuraTipiPagamento()}
    Friend ReadOnly XrSubreport1 As New XRSubreport With {.ReportSource = New SimpleReport("Movimenti di cassa", "data", "note", "importo")}

    Public Sub New()
        MyBase.New("Chiusura", "dataRif")
        Header.Controls.Add(XrPictureBox1)
        Dim footer As New ReportFooterBand
        footer.Controls.Add(xrTipoPagamento)
        XrSubreport1.LocationFloat = New DevExpress.Utils.PointFloat(0, 50)
        footer.Controls.Add(XrSubreport1)
        Bands.Add(footer)
    End Sub
End Class
