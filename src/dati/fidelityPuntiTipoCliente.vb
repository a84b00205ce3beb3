Namespace Global.CALTEVEX.COM.dati
    Public Class fidelityPuntiTipoCliente
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Both fields are stored as Integer, so neither can hold a fractional amount.
        ''' </summary>
        Public Property punti As Integer
        Public Property euro As Integer
    End Class
End Namespace
