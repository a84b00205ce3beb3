Namespace Global.CALTEVEX.COM.dati
    Public Class agente
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' This is the many end of "nazione-agenti". Assigning nazione adds this agent to that
        ''' nazione's collection of the same association name.
        ''' </summary>
        <Association("nazione-agenti")>
        Public Property nazione As nazione
    End Class
End Namespace
