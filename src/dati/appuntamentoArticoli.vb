Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' A link row between one appuntamento and one articolo with a decimal quantity. It appears in
    ''' the appuntamentoArticoli collection of both objects.
    ''' </summary>
    Public Class appuntamentoArticoli
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-appuntamentoArticoli")>
        Public Property articolo As articolo
        Public Property qta As Decimal
        <Association("appuntamento-appuntamentoArticoli")>
        Public Property appuntamento As appuntamento
    End Class
End Namespace
