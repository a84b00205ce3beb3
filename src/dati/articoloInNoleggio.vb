Namespace Global.CALTEVEX.COM.dati
    Public Class articoloInNoleggio
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Child end of "contratto-articoloInNoleggios": setting idContratto places this row in
        ''' that contract's articoloInNoleggios collection.
        ''' </summary>
        <Association("contratto-articoloInNoleggios")>
        Public Property idContratto As contratto
        Public Property stato As Integer
        Public Property idArticolo As articolo
        Public Property seriale As String
        Public Property note As String
        Public Property via As String
        Public Property cap As String
        Public Property city As String
        Public Property prov As String
        Public Property valore As Decimal
        Public Property valoreIvato As Decimal
        Public Property telefono As String

        ''' <summary>
        ''' The alias follows the idArticolo reference to that articolo's own idArticolo member, so
        ''' in queries it is null when no article is set.
        ''' </summary>
        <PersistentAlias("idArticolo.idArticolo")> Public ReadOnly Property idApp As String
        <PersistentAlias("note")> Public ReadOnly Property articolo_In_noleggio_note As String
        ''' <summary>
        ''' numero and the note alias above are query names for seriale and note, and they add no
        ''' columns.
        ''' </summary>
        <PersistentAlias("seriale")> Public ReadOnly Property numero As String
        Public Property prezzoMin As Decimal
        Public Property prezzoAcquistoEuro As Decimal
        Public Property Fineart_gid As Guid
    End Class
End Namespace
