Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Referenced by bulkEditLog rows; there is no association, so it holds no collection of them.
    ''' </summary>
    Public Class bulkEditOp
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property note As String
    End Class
End Namespace
