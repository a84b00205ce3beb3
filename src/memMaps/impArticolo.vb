' Persists one staged article row through XPO, with its integer key inherited from XPObject. Each
' property keeps a private field that the getter returns directly and that the setter changes only
' through SetPropertyValue, so the session learns of every change before it saves. Related items
' are held as a Guid next to a descriptive string, such as gidProduttore with desProduttore, and
' the class never keeps the two in step. No property validates or converts its input, so whatever
' the caller assigns is what gets stored.
Namespace memMaps
    Public Class impArticolo
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub

        Private fgid As Guid
        ''' <summary>
        ''' gid uses the same resolver id as gid in the other staging classes, so changing that
        ''' resource entry affects all of them at once.
        ''' </summary>
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                ' SetPropertyValue compares the old and new values and only raises the change when
                ' they differ; its Boolean result is ignored here.
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property

        Private fidArticolo As String
        ''' <summary>
        ''' Kept as text rather than a number, so an id such as 00042 keeps its leading zeros and
        ''' may also contain letters.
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
        ''' <summary>
        ''' No Size attribute, so the column gets XPO's default string length of 100 characters;
        ''' impClienti.note shows the attribute used for unlimited text.
        ''' </summary>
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
        ''' Stored independently of descrizione; nothing here copies or shortens one into the other,
        ''' so both must be set by the caller.
        ''' </summary>
        Public Property descrizioneCassa As String
            Get
                Return fdescrizioneCassa
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358692258), fdescrizioneCassa, value)
            End Set
        End Property

        Private fgidProduttore As Guid
        ''' <summary>
        ''' A plain Guid rather than an XPO reference, so XPO neither loads a related object for it
        ''' nor checks that a matching row exists.
        ''' </summary>
        Public Property gidProduttore As Guid
            Get
                Return fgidProduttore
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358970107), fgidProduttore, value)
            End Set
        End Property

        Private fdesProduttore As String
        ''' <summary>
        ''' Not derived from gidProduttore: changing the Guid leaves this text as it was, so a
        ''' caller that changes one should set the other.
        ''' </summary>
        Public Property desProduttore As String
            Get
                Return fdesProduttore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358970071), fdesProduttore, value)
            End Set
        End Property

        Private fgidMerceologica As Guid
        ''' <summary>
        ''' Same pattern as gidProduttore: this Guid and desMerceologica below travel as an unlinked
        ''' pair.
        ''' </summary>
        Public Property gidMerceologica As Guid
            Get
                Return fgidMerceologica
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358970051), fgidMerceologica, value)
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

        Private fidIVA As Integer
        ''' <summary>
        ''' This Integer and gidIVA below are separate values; a row can carry either or both, and
        ''' neither is computed from the other.
        ''' </summary>
        Public Property idIVA As Integer
            Get
                Return fidIVA
            End Get
            Set(value As Integer)
                SetPropertyValue(ResourceStringResolver.GetString(358969879), fidIVA, value)
            End Set
        End Property

        Private fgidIVA As Guid
        Public Property gidIVA As Guid
            Get
                Return fgidIVA
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358840757), fgidIVA, value)
            End Set
        End Property

        Private frepCassa As Integer
        ''' <summary>
        ''' Integer counterpart of repCassaGid; as with idIVA and gidIVA, the class keeps no rule
        ''' tying the two together.
        ''' </summary>
        Public Property repCassa As Integer
            Get
                Return frepCassa
            End Get
            Set(value As Integer)
                SetPropertyValue(ResourceStringResolver.GetString(358958602), frepCassa, value)
            End Set
        End Property

        Private frepCassaGid As Guid
        Public Property repCassaGid As Guid
            Get
                Return frepCassaGid
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358880780), frepCassaGid, value)
            End Set
        End Property

        Private flistinoNetto As Decimal
        ''' <summary>
        ''' Decimal holds the amount in base 10, so a price like 12.30 is not subject to the binary
        ''' rounding a Double would add.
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
        ''' <summary>
        ''' Not computed from listinoNetto and idIVA; if the net price changes this value stays
        ''' until the caller sets it too, so setting listinoNetto from 10 to 20 leaves listinoIvato
        ''' at whatever it held.
        ''' </summary>
        Public Property listinoIvato As Decimal
            Get
                Return flistinoIvato
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358730682), flistinoIvato, value)
            End Set
        End Property

        Private fprezzoAcquisto As Decimal
        ''' <summary>
        ''' Independent Decimal with no check against the list prices, and negative values are
        ''' accepted.
        ''' </summary>
        Public Property prezzoAcquisto As Decimal
            Get
                Return fprezzoAcquisto
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358724685), fprezzoAcquisto, value)
            End Set
        End Property

        Private fgidFornitore As Guid
        ''' <summary>
        ''' Paired with desFornitore and codFornitore below; three independent values, none filled
        ''' from the others.
        ''' </summary>
        Public Property gidFornitore As Guid
            Get
                Return fgidFornitore
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358963663), fgidFornitore, value)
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
        ''' Text, so codes with letters or leading zeros are kept exactly as assigned.
        ''' </summary>
        Public Property codFornitore As String
            Get
                Return fcodFornitore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358963178), fcodFornitore, value)
            End Set
        End Property

        Private fesistenza As Decimal
        ''' <summary>
        ''' Decimal rather than Integer, so fractional values such as 2.5 are kept; zero and
        ''' negatives pass through unchanged.
        ''' </summary>
        Public Property esistenza As Decimal
            Get
                Return fesistenza
            End Get
            Set(value As Decimal)
                SetPropertyValue(ResourceStringResolver.GetString(358632984), fesistenza, value)
            End Set
        End Property

        Private fcodiceABarre As String
        ''' <summary>
        ''' Text keeps every digit, including leading zeros that a numeric column would drop, so
        ''' 0012345 stays seven characters.
        ''' </summary>
        Public Property codiceABarre As String
            Get
                Return fcodiceABarre
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618795), fcodiceABarre, value)
            End Set
        End Property

        Private fgidGenere As Guid
        ''' <summary>
        ''' From here to the end each Guid is followed by its des text (Genere, SistemaTaglia,
        ''' Taglia, Colore, Coppa, Collezione), with the same unlinked-pair rule as gidProduttore.
        ''' </summary>
        Public Property gidGenere As Guid
            Get
                Return fgidGenere
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358969883), fgidGenere, value)
            End Set
        End Property

        Private fdesGenere As String
        Public Property desGenere As String
            Get
                Return fdesGenere
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969867), fdesGenere, value)
            End Set
        End Property

        Private fgidSistemaTaglia As Guid
        Public Property gidSistemaTaglia As Guid
            Get
                Return fgidSistemaTaglia
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358969979), fgidSistemaTaglia, value)
            End Set
        End Property

        Private fdesSistemaTaglia As String
        Public Property desSistemaTaglia As String
            Get
                Return fdesSistemaTaglia
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969938), fdesSistemaTaglia, value)
            End Set
        End Property

        Private fgidTaglia As Guid
        ''' <summary>
        ''' Held apart from gidSistemaTaglia; the class does not check that this Guid belongs to
        ''' that one, so a mismatched pair can be stored.
        ''' </summary>
        Public Property gidTaglia As Guid
            Get
                Return fgidTaglia
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358969933), fgidTaglia, value)
            End Set
        End Property

        Private fdesTaglia As String
        Public Property desTaglia As String
            Get
                Return fdesTaglia
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969789), fdesTaglia, value)
            End Set
        End Property

        Private fgidColore As Guid
        Public Property gidColore As Guid
            Get
                Return fgidColore
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358969773), fgidColore, value)
            End Set
        End Property

        Private fdesColore As String
        Public Property desColore As String
            Get
                Return fdesColore
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969757), fdesColore, value)
            End Set
        End Property

        Private fgidCoppa As Guid
        Public Property gidCoppa As Guid
            Get
                Return fgidCoppa
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358969741), fgidCoppa, value)
            End Set
        End Property

        Private fdesCoppa As String
        Public Property desCoppa As String
            Get
                Return fdesCoppa
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969852), fdesCoppa, value)
            End Set
        End Property

        Private fgidCollezione As Guid
        Public Property gidCollezione As Guid
            Get
                Return fgidCollezione
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358969839), fgidCollezione, value)
            End Set
        End Property

        Private fdesCollezione As String
        Public Property desCollezione As String
            Get
                Return fdesCollezione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358969819), fdesCollezione, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO calls this only for objects created in code, not ones loaded from the database; it
        ''' sets nothing, so every field starts at its type default.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
