''' <summary>The rental contract: number, date, customer, amount and the rented articles.</summary>
Public Class rptContratto
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Contratto", "num", "dataStipula", "idCliente.RagioneSociale", "importo")
        AddRows("articoloInNoleggios", "idArticolo.descrizione", "seriale", "valoreIvato")
    End Sub
End Class
