Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class savedDocRig
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-savedDocRigs")>
        Public Property idArticolo As articolo
        Public Property Qta As Decimal
        Public Property idLotto As lotto
        <Association("savedDocTes-savedDocRigs")>
        Public Property idSavedDocTes As savedDocTes
    End Class
End Namespace
