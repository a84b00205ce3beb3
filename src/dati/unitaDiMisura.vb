Namespace Global.CALTEVEX.COM.dati
    Public Class unitaDiMisura
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idUma As String
        Public Property etichettaPrezzo As String

        ''' <summary>
        ''' This is a one-to-many link to articolo through the association unitaDiMisura-articoli,
        ''' and the string in GetCollection must match the property name for XPO to find the member.
        ''' </summary>
        <Association("unitaDiMisura-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        Public Property decimali As Integer
        Public Property decimaliVisualizzati As Integer
        Public Property ordine As Integer
    End Class
End Namespace
