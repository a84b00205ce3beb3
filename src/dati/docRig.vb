Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class docRig
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-docRigs")>
        Public Property idArticolo As articolo
        Public Property Qta As Decimal
        Public Property desCassa As String
        Public Property listinoIvato As Decimal
        Public Property idDipartimento As Dipartimenti
        Public Property listinoNettoIvato As Decimal
        Public Property idArt As String
        Public Property idIVA As codiciIVA
        Public Property NOScontrino As Boolean
        Public Property sconto As Decimal
        Public Property listinoNetto As Decimal
        Public Property noleggio As Boolean
        Public Property idLotto As lotto
        Public Property serial As String
        Public Property nRiga As Integer
        <Association("docTes-docRigs")>
        Public Property idDocTes As docTes
    End Class
End Namespace
