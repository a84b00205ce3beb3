Namespace Global.CALTEVEX.COM.dati
    Public Class chiusura
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' dataRif is a plain Date, not Date?, so it is never Nothing and an unset value is
        ''' 01/01/0001; the three counts beside it hold whole numbers only.
        ''' </summary>
        Public Property dataRif As Date

        Public Property giorniAperturaUtente As Integer
        Public Property giorniAperturaCC_AXONE As Integer
        Public Property orePersonale As Integer
    End Class
End Namespace
