Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' A named entry holding an integer Valore, identified by the idCostante string and optionally
    ''' tied to one postazioni.
    ''' </summary>
    Public Class Costanti
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property Valore As Integer
        Public Property idCostante As String
        ''' <summary>
        ''' postazione carries no Association attribute. It is a plain reference, so postazioni gets
        ''' no back collection of these rows.
        ''' </summary>
        Public Property postazione As postazioni

        <PersistentAlias("idCostante")> Public ReadOnly Property codice As String
    End Class
End Namespace
