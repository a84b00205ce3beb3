Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a tax regime with a code, a version string and a description.
    ''' </summary>
    Public Class regimeFiscale
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property sigla As String

        ''' <summary>
        ''' regime aliases sigla for queries.
        ''' </summary>
        <PersistentAlias("sigla")> Public ReadOnly Property regime As String
        Public Property versione As String
    End Class
End Namespace
