Namespace Global.CALTEVEX.COM.dati
    Public Class fidelityPunto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property punti As Integer
        ''' <summary>
        ''' Linked to both a cliente and a docTes, so the same record appears in each side's
        ''' fidelityPuntoes collection.
        ''' </summary>
        <Association("cliente-fidelityPuntoes")>
        Public Property cliente As cliente
        ''' <summary>
        ''' This reference has no association, so fidelityTipiMovimento lists no points.
        ''' </summary>
        Public Property tipoMovimento As fidelityTipiMovimento
        Public Property siglaPV As String
        <Association("docTes-fidelityPuntoes")>
        Public Property docTes As docTes
    End Class
End Namespace
