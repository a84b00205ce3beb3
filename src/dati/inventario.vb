Namespace Global.CALTEVEX.COM.dati
    Public Class inventario
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property correzione As Decimal
        ''' <summary>
        ''' Despite the gid prefix, gidArticolo and gidLotto are object references, while idArticolo
        ''' and idLotto are separate strings that nothing here keeps in step.
        ''' </summary>
        Public Property gidArticolo As articolo
        Public Property esi As Decimal
        ''' <summary>
        ''' dataScadenza is not nullable, so it holds a Date value even when scade is False.
        ''' </summary>
        Public Property scade As Boolean
        Public Property gidLotto As lotto
        Public Property idProduttore As produttori
        Public Property dataScadenza As Date
        Public Property idArticolo As String
        Public Property idLotto As String

        ''' <summary>
        ''' produttore aliases idProduttore. reparto follows gidArticolo to its idDipartimento and
        ''' is null when no article is set.
        ''' </summary>
        <PersistentAlias("idProduttore")> Public ReadOnly Property produttore As produttori
        Public Property codici_agg As String
        Public Property articolo_alias As String
        <PersistentAlias("gidArticolo.idDipartimento")> Public ReadOnly Property reparto As Dipartimenti
        ''' <summary>
        ''' Quantita and unita_di_misura both alias correzione, not esi.
        ''' </summary>
        <PersistentAlias("correzione")> Public ReadOnly Property Quantita As Decimal
        <PersistentAlias("correzione")> Public ReadOnly Property unita_di_misura As Decimal
        Public Property Barcode As String
    End Class
End Namespace
