Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a cash movement: an amount recorded at a workstation on a date, with a note and a
    ''' reference to a docTes header.
    ''' </summary>
    Public Class movimentiDiCassa
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property postazione As postazioni
        Public Property importo As Decimal
        Public Property data As Date
        Public Property note As String
        Public Property idDocTes As docTes
    End Class
End Namespace
