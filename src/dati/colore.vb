Namespace Global.CALTEVEX.COM.dati
    Public Class colore
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idWc As Integer

        ''' <summary>
        ''' Reverse end of "colore-articoli", listing the articolo objects linked through it; they
        ''' load on first access.
        ''' </summary>
        <Association("colore-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        ''' <summary>
        ''' quantita and peso are Decimals, and umPeso is a free-text unit stored beside peso.
        ''' </summary>
        Public Property codeCloud As String
        Public Property quantita As Decimal
        Public Property peso As Decimal
        Public Property umPeso As String
    End Class
End Namespace
