Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Records one status entry for a repair: the repair, the status reached and a note, using
    ''' plain references with no association.
    ''' </summary>
    Public Class riparazioneStatoHistory
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property riparazione As riparazione
        Public Property note As String
        Public Property stato As riparazioneStato
    End Class
End Namespace
