Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class documentoDiSpesa_Scadenza
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property gidTipoPagamento As Guid
        <Association("tipoPagamento-FattureFornitori")>
        Public Property tipoPagamento As tipoPagamento
        Public Property dataScadenza As Date
        Public Property nScadenza As Short
        Public Property importoIvato As Decimal
        Public Property note As String
        Public Property dataPagamento As Date
        <Association("documentoDiSpesa_Tes-scadenze")>
        Public Property idDocumentoDiSpesa As documentoDiSpesa_Tes
        Public Property bancaDestinazione As banca
        Public Property ibanDestinazione As String
        Public Property idDocumentoDiSpesa_Scadenza As String
        Public Property pagata As Boolean
    End Class
End Namespace
