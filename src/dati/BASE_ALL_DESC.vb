Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' This class is not mapped on its own. It only adds a descrizione column to the tables of
    ''' classes derived from it, such as Company and articolo.
    ''' </summary>
    <NonPersistent>
    Public Class BASE_ALL_DESC
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property descrizione As String
    End Class
End Namespace
