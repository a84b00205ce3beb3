Namespace Global.CALTEVEX.COM.dati
    Public Class coppa
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idWC As Integer

        ''' <summary>
        ''' Reverse end of "coppa-articoli", listing the linked articolo objects; they load on first
        ''' access.
        ''' </summary>
        <Association("coppa-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        ''' <summary>
        ''' codice (String) and numero (Integer) are separate columns, and inUso is a plain Boolean
        ''' that nothing in this class updates.
        ''' </summary>
        Public Property codice As String
        Public Property numero As Integer
        Public Property inUso As Boolean
    End Class
End Namespace
