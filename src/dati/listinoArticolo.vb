Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class listinoArticolo
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idIva As codiciIVA
        Public Property netto As Decimal
        Public Property ivato As Decimal
        <Association("articolo-listini")>
        Public Property idArticolo As articolo
        Public Property idRepartoCassa As Dipartimenti
        <Association("listino-listinoArticoli")>
        Public Property idListino As listino
    End Class
End Namespace
