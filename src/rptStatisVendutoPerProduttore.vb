''' <summary>The sales of a producer: one line per sold document row, with the company's name.</summary>
Public Class rptStatisVendutoPerProduttore
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Venduto per produttore", "idArticolo.idArticolo", "idArticolo.descrizione", "Qta", "listinoIvato")
        AddParameters(ResourceStringResolver.GetString(358649440))
    End Sub
End Class
