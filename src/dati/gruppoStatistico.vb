Namespace Global.CALTEVEX.COM.dati
    Public Class gruppoStatistico
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property codice As String

        ''' <summary>
        ''' Holds articoloGruppoStatistico link objects rather than articolo directly, so each
        ''' article is reached through its link.
        ''' </summary>
        <Association("gruppoStatistico-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articoloGruppoStatistico)
            Get
                Return GetCollection(Of articoloGruppoStatistico)("articoli")
            End Get
        End Property

        Public Property percEsercenteBE As Decimal
        Public Property percEsercenteBspipe As Decimal
    End Class
End Namespace
