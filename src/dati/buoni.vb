Namespace Global.CALTEVEX.COM.dati
    Public Class buoni
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' dataUtilizzo is a nullable Date, so a row can carry no usage date at all, unlike the
        ''' plain Date fields elsewhere.
        ''' </summary>
        Public Property dataUtilizzo As Date?
        Public Property importo As Decimal
        Public Property nome As String
        Public Property barCode As String
    End Class
End Namespace
