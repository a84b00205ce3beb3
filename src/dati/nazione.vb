Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class nazione
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property isDefault As Boolean
        Public Property sigla As String
        Public Property eu As Boolean

        <Association("nazione-clienti")>
        Public ReadOnly Property clienti As XPCollection(Of cliente)
            Get
                Return GetCollection(Of cliente)("clienti")
            End Get
        End Property

        <Association("nazione-agenti")>
        Public ReadOnly Property agenti As XPCollection(Of agente)
            Get
                Return GetCollection(Of agente)("agenti")
            End Get
        End Property
    End Class
End Namespace
