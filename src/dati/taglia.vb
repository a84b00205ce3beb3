Namespace Global.CALTEVEX.COM.dati
    Public Class taglia
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' This is the reference end of tgSistema-taglie, so assigning sistema puts this taglia
        ''' into the taglie collection of that tgSistema.
        ''' </summary>
        <Association("tgSistema-taglie")>
        Public Property sistema As tgSistema
        Public Property ordinamento As Integer
        Public Property idWC As Integer
        Public Property shortDesc As String

        <Association("taglia-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property
    End Class
End Namespace
