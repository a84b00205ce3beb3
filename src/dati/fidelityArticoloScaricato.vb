Namespace Global.CALTEVEX.COM.dati
    Public Class fidelityArticoloScaricato
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Runs only when a new object is created, giving it a fresh gid; loaded rows keep theirs.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        ''' <summary>
        ''' Pairs with collections on both articolo and docTes, so each record appears under both
        ''' its article and its document.
        ''' </summary>
        <Association("articolo-fidelityArticoloScaricatoes")>
        Public Property articolo As articolo
        Public Property lotto As lotto
        Public Property qta As Decimal
        <Association("docTes-fidelityArticoloScaricatoes")>
        Public Property docTes As docTes
    End Class
End Namespace
