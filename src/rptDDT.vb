''' <summary>The transport document: number, date, customer, its rows and a free text at the end.</summary>
Public Class rptDDT
    Inherits SimpleReport

    Friend ReadOnly XrRichText1 As New XRRichText

    Public Sub New()
        MyBase.New("Documento di trasporto", "numDoc", "dataDoc", "idCliente.RagioneSociale")
        AddRows("savedDocRigs", "idArticolo.idArticolo", "idArticolo.descrizione", "Qta")
        Dim footer As New ReportFooterBand
        footer.Controls.Add(XrRichText1)
        Bands.Add(footer)
    End Sub
End Class
