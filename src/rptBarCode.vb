''' <summary>The article labels: code, description, size, colour and price of each article to print.</summary>
Public Class rptBarCode
    Inherits SimpleReport

    Public Sub New(ByVal articles As List(Of CALTEVEX.COM.dati.stampaArticoli))
        MyBase.New("Etichette", "idArticolo", "descrizione", "Taglia", "colore", "listinoIvato")
        DataSource = articles
    End Sub
End Class
