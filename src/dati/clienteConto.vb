Namespace Global.CALTEVEX.COM.dati
    Public Class clienteConto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Each row contributes debito minus credito to its cliente's sospeso; e.g. debito 0 and
        ''' credito 50 lower that balance by 50.
        ''' </summary>
        Public Property credito As Decimal
        Public Property debito As Decimal
        Public Property tipo As String
        <Association("cliente-clienteContoes")>
        Public Property cliente As cliente
        Public Property docTes As docTes
    End Class
End Namespace
