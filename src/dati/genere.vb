Namespace Global.CALTEVEX.COM.dati
    Public Class genere
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property abbreviazione As String

        ''' <summary>
        ''' Holds only articolo objects whose reference uses "genere-articoli"; famiglia.genere has
        ''' no association, so families never appear here.
        ''' </summary>
        <Association("genere-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        Public Property sorgente As String
        Public Property pos As Integer
        Public Property ts As Date
        Public Property tipoAttributo As String
    End Class
End Namespace
