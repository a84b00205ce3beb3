Namespace Global.CALTEVEX.COM.dati
    Public Class stagione
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property note As String

        ''' <summary>
        ''' XPO builds this one-to-many list from the association named stagione-articoli, and the
        ''' string passed to GetCollection must equal the property name or the member lookup fails.
        ''' </summary>
        <Association("stagione-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        Public Property Codice As String
        Public Property anno As Integer
        Public Property [default] As Boolean
    End Class
End Namespace
