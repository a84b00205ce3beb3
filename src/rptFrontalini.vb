''' <summary>The shelf price tags: description, price and promotion price of each article to print.</summary>
Public Class rptFrontalini
    Inherits SimpleReport

    Public Sub New(ByVal articles As List(Of CALTEVEX.COM.dati.stampaArticoli))
        MyBase.New("Frontalini", "descrizione", "listinoIvato", "prezzoPromozione")
        DataSource = articles
    End Sub
End Class
