Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a report and has no members beyond BASE_ALL and the session constructor.
    ''' </summary>
    Public Class reports
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
    End Class
End Namespace
