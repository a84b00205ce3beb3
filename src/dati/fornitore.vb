Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Supplier record that lists its articoli and famiglie through associations and exposes
    ''' several alias names for the same stored fields.
    ''' </summary>
    Public Class fornitore
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' An Integer code separate from gid. id aliases gid while id_anagraficheFornitori aliases
        ''' this field, so the two id names differ in type.
        ''' </summary>
        Public Property idFornitore As Integer
        Public Property pagamento As pagamento
        Public Property nazione As nazione
        Public Property piva As String
        Public Property cap As String
        Public Property via As String
        Public Property city As String
        Public Property provincia As String
        Public Property eMail As String
        Public Property fax As String
        Public Property telefono2 As String
        Public Property V As String
        Public Property j As String
        Public Property zzgobj As String
        Public Property zzgant As Decimal
        Public Property zzganz2 As Boolean
        Public Property caf As String

        ''' <summary>
        ''' The association name uses a capital A; the articolo end must use "fornitore-Articoli"
        ''' with exactly the same spelling.
        ''' </summary>
        <Association("fornitore-Articoli")>
        Public ReadOnly Property Articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("Articoli")
            End Get
        End Property

        <Association("fornitore-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property

        ''' <summary>
        ''' ragioneSociale, nome and denominazione all alias descrizione; citta aliases city.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property ragioneSociale As String
        <PersistentAlias("descrizione")> Public ReadOnly Property nome As String
        <PersistentAlias("city")> Public ReadOnly Property citta As String
        <PersistentAlias("descrizione")> Public ReadOnly Property denominazione As String
        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        Public Property tipologia As String
        Public Property idArticoloFornitore As String
        ''' <summary>
        ''' A stored flag only; nothing in this class filters queries or collections by it.
        ''' </summary>
        Public Property eliminato As Boolean
        <PersistentAlias("idFornitore")> Public ReadOnly Property id_anagraficheFornitori As Integer
    End Class
End Namespace
