Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a file attached to a repair: a file name plus the owning riparazione on
    ''' riparazione-files.
    ''' </summary>
    Public Class riparazioneDocumento
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property nomeFile As String
        <Association("riparazione-files")>
        Public Property riparazione As riparazione
    End Class
End Namespace
