Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' The only column of its own is SDI_ID. Unlike affiliazioniRisultato, this class does not
    ''' assign gid on construction.
    ''' </summary>
    Public Class TT_FP_TMP
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property SDI_ID As String
    End Class
End Namespace
