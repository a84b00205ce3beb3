Namespace Global.CALTEVEX.COM.dati
    Public Class CodiciABarre
        Inherits XPObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' This is the many end of the "articolo-CodiciABarres" association. Setting idArticolo
        ''' adds this row to that article's CodiciABarres collection.
        ''' </summary>
        <Association("articolo-CodiciABarres")>
        Public Property idArticolo As articolo
        Public Property codiceABarre As String

        <PersistentAlias("idArticolo")> Public ReadOnly Property articolo As articolo
        ''' <summary>
        ''' CarbRig uses the This operator, so it evaluates to the row itself.
        ''' </summary>
        <PersistentAlias("This")> Public ReadOnly Property CarbRig As CodiciABarre
        Public Property CodiceAlfabetico As String
    End Class
End Namespace
