Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class Dipartimenti
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idDipartimento As Integer
        Public Property isDefault As Boolean

        <Association("Dipartimenti-Articolis")>
        Public ReadOnly Property Articolis As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("Articolis")
            End Get
        End Property

        <Association("Dipartimenti-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property
    End Class
End Namespace
