''' <summary>The pick-up voucher of a document: number, date, customer and its rows.</summary>
Public Class rptBuonoRitiro
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Buono di ritiro", "numDoc", "dataDoc", "idCliente.RagioneSociale")
        AddRows("docRigs", "idArticolo.idArticolo", "idArticolo.descrizione", "Qta")
    End Sub
End Class
