Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Records one stock movement: the caller, type, quantity, staff user and workstation. Article
    ''' and lot are stored as bare Guid values with no reference to articolo or lotto.
    ''' </summary>
    Public Class logMov
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property chiamante As String
        Public Property qta As Decimal
        Public Property tipo As String
        Public Property utente As staff
        Public Property postazione As postazioni
        Public Property articolo As Guid
        Public Property lotto As Guid
    End Class
End Namespace
