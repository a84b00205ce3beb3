Namespace Global.CALTEVEX.COM.dati
    Public Class tgSistema
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property sigla As String
        Public Property idWC As Integer
        Public Property descrizioneWeb As String
        Public Property predefinito As Boolean
        Public Property slug As String
        Public Property id As String
        Public Property modulo As String
        Public Property valore As String

        <Association("tgSistema-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        ''' <summary>
        ''' This end is paired with taglia.sistema by the name tgSistema-taglie, and the string
        ''' given to GetCollection must equal the property name.
        ''' </summary>
        <Association("tgSistema-taglie")>
        Public ReadOnly Property taglie As XPCollection(Of taglia)
            Get
                Return GetCollection(Of taglia)("taglie")
            End Get
        End Property

        <Association("tgSistema-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property

        Public Property prezzo As Decimal
        ''' <summary>
        ''' codice is a PersistentAlias of sigla with no column of its own, so queries on codice run
        ''' on sigla.
        ''' </summary>
        <PersistentAlias("sigla")> Public ReadOnly Property codice As String
        Public Property ip As String
        Public Property marginale As Decimal
        Public Property numero As Integer
        ''' <summary>
        ''' A plain reference to another tgSistema, not an association, so the parent side keeps no
        ''' collection of its children.
        ''' </summary>
        Public Property valorePadre As tgSistema
    End Class
End Namespace
