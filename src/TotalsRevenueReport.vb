''' <summary>The revenue by account holder: the sold rows ordered by customer, under the title given in par1.</summary>
Public Class TotalsRevenueReport
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Ricavi per intestatario", "idDocTes.idCliente.RagioneSociale", "idDocTes.numDoc", "desCassa", "Qta", "listinoIvato")
        AddParameters("par1")
        Detail.SortFields.Add(New GroupField("idDocTes.idCliente.RagioneSociale", XRColumnSortOrder.Ascending))
    End Sub
End Class
