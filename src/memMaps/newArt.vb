' Persists one staged row through XPO: text ids and descriptions, integer ids beside their des
' texts (idProduttore with desProduttore and so on), three Decimal prices and barCode. Every
' setter passes through SetPropertyValue, and no property validates, converts or links to another,
' so the caller decides what each column holds. Unlike impArticolo, related items are held by
' integer id rather than by Guid.
Namespace memMaps
    Public Class newArt
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fgid As Guid
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property
        Private fidArticolo As String
        ''' <summary>
        ''' Text, not a number, so a value like A-0042 is stored as typed.
        ''' </summary>
        Public Property idArticolo As String
            Get
                Return fidArticolo
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358619109), fidArticolo, value)
            End Set
        End Property
        Private fdescrizione As String
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618943), fdescrizione, value)
            End Set
        End Property
        Private fdescrizioneCassa As String
        ''' <summary>
        ''' Shares its resolver id with impArticolo.descrizioneCassa; neither class fills it from
        ''' descrizione.
        ''' </summary>
        Public Property descrizioneCassa As String
            Get
                Return fdescrizioneCassa
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358692258), fdescrizioneCassa, value)
            End Set
        End Property
        Private fidProduttore As Int32
        ''' <summary>
        ''' Int32, so a new object holds 0 until assigned, and 0 can't be told apart from a real id
        ''' of 0.
        ''' </summary>
        Public Property idProduttore As Int32
            Get
                Return fidProduttore
            End Get
            Set(value As Int32)
                SetPropertyValue(ResourceStringResolver.GetString(358632942), fidProduttore, value)
            End Set
        End Property
        Private fdesProduttore As String
        ''' <summary>
        ''' Not looked up from idProduttore; the two are set separately and may disagree.
        ''' </summary>
        Public Property desProduttore As String
            Get
                Return fdesProduttore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358970071), fdesProduttore, value)
            End Set
        End Property
        Private fidMerceologica As Int32
        ''' <summary>
        ''' Plain Int32 here, while impMerceologiche.idMerceologica is Nullable; converting a
        ''' Nothing from there throws unless a value is chosen first.
        ''' </summary>
        Public Property idMerceologica As Int32
            Get
                Return fidMerceologica
            End Get
            Set(value As Int32)
                SetPropertyValue(ResourceStringResolver.GetString(358632907), fidMerceologica, value)
            End Set
        End Property
        Private fdesMerceologica As String
        Public Property desMerceologica As String
            Get
                Return fdesMerceologica
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969917), fdesMerceologica, value)
            End Set
        End Property
        Private fidIVA As Int32
        ''' <summary>
        ''' Integer id only; impArticolo carries gidIVA as well, but this class has no Guid form.
        ''' </summary>
        Public Property idIVA As Int32
            Get
                Return fidIVA
            End Get
            Set(value As Int32)
                SetPropertyValue(ResourceStringResolver.GetString(358969879), fidIVA, value)
            End Set
        End Property
        Private fidDipartimento As Int32
        ''' <summary>
        ''' Defaults to 0 like the other Int32 ids; this class has no Guid counterpart for it.
        ''' </summary>
        Public Property idDipartimento As Int32
            Get
                Return fidDipartimento
            End Get
            Set(value As Int32)
                SetPropertyValue(ResourceStringResolver.GetString(358618881), fidDipartimento, value)
            End Set
        End Property
        Private flistinoNetto As Decimal
        ''' <summary>
        ''' The three Decimal prices are independent: raising listinoNetto from 10 to 12 leaves
        ''' listinoIvato and prezzoAcquisto unchanged.
        ''' </summary>
        Public Property listinoNetto As Decimal
            Get
                Return flistinoNetto
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358730610), flistinoNetto, value)
            End Set
        End Property
        Private flistinoIvato As Decimal
        Public Property listinoIvato As Decimal
            Get
                Return flistinoIvato
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358730682), flistinoIvato, value)
            End Set
        End Property
        Private fprezzoAcquisto As Decimal
        Public Property prezzoAcquisto As Decimal
            Get
                Return fprezzoAcquisto
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358724685), fprezzoAcquisto, value)
            End Set
        End Property
        Private fidFornitore As Nullable(Of Int32)
        ''' <summary>
        ''' The only Nullable id in this class, so a row with no value stores Nothing instead of 0,
        ''' unlike idProduttore and idMerceologica.
        ''' </summary>
        Public Property idFornitore As Nullable(Of Int32)
            Get
                Return fidFornitore
            End Get
            Set(value As Nullable(Of Int32))
                SetPropertyValue(ResourceStringResolver.GetString(358632925), fidFornitore, value)
            End Set
        End Property
        Private fdesFornitore As String
        Public Property desFornitore As String
            Get
                Return fdesFornitore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358692206), fdesFornitore, value)
            End Set
        End Property
        Private fcodFornitore As String
        ''' <summary>
        ''' Text code kept beside idFornitore and desFornitore; nothing checks that the three refer
        ''' to the same item.
        ''' </summary>
        Public Property codFornitore As String
            Get
                Return fcodFornitore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358963178), fcodFornitore, value)
            End Set
        End Property
        Private fidUMA As Int32
        ''' <summary>
        ''' Int32 with no range check; 0 and negative values are accepted as assigned.
        ''' </summary>
        Public Property idUMA As Int32
            Get
                Return fidUMA
            End Get
            Set(value As Int32)
                SetPropertyValue(ResourceStringResolver.GetString(358969615), fidUMA, value)
            End Set
        End Property
        Private fbarCode As String
        ''' <summary>
        ''' Text, so leading zeros such as in 0012345 survive.
        ''' </summary>
        Public Property barCode As String
            Get
                Return fbarCode
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358632740), fbarCode, value)
            End Set
        End Property
        ''' <summary>
        ''' Called only for objects created in code; it sets nothing, so idFornitore starts as
        ''' Nothing and the other ids at 0.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
