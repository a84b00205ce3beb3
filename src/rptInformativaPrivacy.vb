''' <summary>The privacy notice for a customer, with the company's name and address.</summary>
Public Class rptInformativaPrivacy
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Informativa privacy", "RagioneSociale", "cf")
        AddParameters("pAziRagSoc", "pAziIndirizzo", ResourceStringResolver.GetString(358649440), ResourceStringResolver.GetString(358649438), SQLCostanti.PRM_NOMETITOLARITRATT, SQLCostanti.PRM_RAGSOCTITOLARITRATT)
    End Sub
End Class
