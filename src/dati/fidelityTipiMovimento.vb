Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Adds nothing to BASE_ALL_DESC; fidelityPunto.tipoMovimento references its rows.
    ''' </summary>
    Public Class fidelityTipiMovimento
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
    End Class
End Namespace
