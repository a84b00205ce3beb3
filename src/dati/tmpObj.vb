Namespace Global.CALTEVEX.COM.dati
    Public Class tmpObj
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property xmlData As String
        Public Property postazione As postazioni
        Public Property myType As String

        ''' <summary>
        ''' tipo and tipoDoc both alias myType, so a query on either one runs on the same column,
        ''' and testo and data map to descrizione and dataCreazione in the same way.
        ''' </summary>
        <PersistentAlias("myType")> Public ReadOnly Property tipo As String

        <PersistentAlias("myType")> Public ReadOnly Property tipoDoc As String
        <PersistentAlias("descrizione")> Public ReadOnly Property testo As String
        Public Property isPreConto As Boolean
        <PersistentAlias("dataCreazione")> Public ReadOnly Property data As Date
        Public Property totale As Decimal
        Public Property tag As String
    End Class
End Namespace
