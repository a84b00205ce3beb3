Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace Global.CALTEVEX.COM.dati
    Public Class articolo
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("codiciIVA-Articolis")>
        Public Property idCodiceIVA As codiciIVA
        Public Property idArticolo As String
        Public Property listinoVenditaIvato As Decimal
        Public Property listinoVendita As Decimal
        Public Property prezzoAcquisto As Decimal
        <Association("Dipartimenti-Articolis")>
        Public Property idDipartimento As Dipartimenti
        <Association("famiglia-articoli")>
        Public Property famiglia As famiglia
        Public Property scade As Boolean
        <Association("colore-articoli")>
        Public Property colore As colore
        <Association("taglia-articoli")>
        Public Property taglia As taglia
        Public Property tipo As Integer
        <Association("produttori-Articoli")>
        Public Property idProduttore As produttori
        <Association("coppa-articoli")>
        Public Property coppa As coppa
        <Association("Merceologiche-Articolis")>
        Public Property idMerceologica As Merceologiche
        Public Property prezzoAcquistoIvato As Decimal
        <Association("tgSistema-articoli")>
        Public Property tgSistema As tgSistema
        Public Property articoloSingolo As articolo
        Public Property imgFileName As String
        <Association("fornitore-Articoli")>
        Public Property fornitore As fornitore
        <Association("genere-articoli")>
        Public Property genere As genere
        Public Property listinoWebIvato As Decimal
        Public Property listinoWeb As Decimal
        Public Property movimentaMagazzino As Boolean
        Public Property carico As Decimal
        Public Property descrizioneCassa As String
        Public Property scarico As Decimal
        <Association("unitaDiMisura-articoli")>
        Public Property unitaDiMisura As unitaDiMisura
        Public Property riordinoMinimo As Decimal
        Public Property prezzoAcquistoMedio As Decimal
        Public Property codiceFornitore As String
        <Association("stagione-articoli")>
        Public Property stagione As stagione
        Public Property giacenza As Decimal
        Public Property ordinato As Decimal
        Public Property scortaMinima As Decimal
        Public Property ivaSuListino As Boolean
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property tImg As Image
        Public Property attributiNonVariabili As String
        Public Property opzioniNoleggio As String
        Public Property qtaRelativa As Decimal
        Public Property desEstesa As String
        Public Property idWC As Integer
        Public Property composizione As String
        Public Property confezione As Boolean
        Public Property prezzoAcquistoMedioIvato As Decimal
        Public Property stampaBuonoRitiro As Boolean
        Public Property sconto As Decimal
        Public Property listinoNoleggio As Decimal
        Public Property listinoNoleggioIvato As Decimal
        Public Property pzPerConfezione As Decimal
        Public Property desWebBreve As String
        Public Property impegnato As Decimal
        Public Property H As String
        Public Property P As String
        Public Property L As String
        Public Property D As String
        Public Property fuoriAssortimento As Boolean
        Public Property idPS As Integer
        Public Property applicaSconto As Boolean
        Public Property noleggiabile As Boolean
        Public Property chiediSN As Boolean
        Public Property minuti As Integer
        Public Property codiceInterno As String
        Public Property featured As Boolean
        Public Property NOScontrino As Boolean
        Public Property NOFidelity As Boolean
        Public Property stato As Integer
        Public Property CH As Decimal?
        Public Property CL As Decimal?
        Public Property CP As Decimal?
        Public Property CD As Decimal?
        Public Property PesoLordo As Decimal?
        Public Property PesoNetto As Decimal?
        Public Property nColli As Integer?
        Public Property prezzoScontato As Decimal?
        Public Property prezzoScontatoIvato As Decimal?
        Public Property abilitato As Boolean
        Public Property idMagazzino As String

        <Association("articolo-collegati")>
        Public ReadOnly Property collegati As XPCollection(Of articoliCollegati)
            Get
                Return GetCollection(Of articoliCollegati)("collegati")
            End Get
        End Property

        <Association("articolo-immagini")>
        Public ReadOnly Property immagini As XPCollection(Of articoloImmagine)
            Get
                Return GetCollection(Of articoloImmagine)("immagini")
            End Get
        End Property

        <Association("articolo-categorieWeb")>
        Public ReadOnly Property categorieWeb As XPCollection(Of articoloCategorieWeb)
            Get
                Return GetCollection(Of articoloCategorieWeb)("categorieWeb")
            End Get
        End Property

        <Association("articolo-lotti")>
        Public ReadOnly Property lotti As XPCollection(Of lotto)
            Get
                Return GetCollection(Of lotto)("lotti")
            End Get
        End Property

        <Association("articolo-listini")>
        Public ReadOnly Property listini As XPCollection(Of listinoArticolo)
            Get
                Return GetCollection(Of listinoArticolo)("listini")
            End Get
        End Property

        <Association("articolo-CodiciABarres")>
        Public ReadOnly Property CodiciABarres As XPCollection(Of CodiciABarre)
            Get
                Return GetCollection(Of CodiciABarre)("CodiciABarres")
            End Get
        End Property

        <Association("articolo-promozioneArticoloes")>
        Public ReadOnly Property promozioneArticoloes As XPCollection(Of promozioneArticolo)
            Get
                Return GetCollection(Of promozioneArticolo)("promozioneArticoloes")
            End Get
        End Property

        <Association("articolo-upsells")>
        Public ReadOnly Property upsells As XPCollection(Of articoloUpsell)
            Get
                Return GetCollection(Of articoloUpsell)("upsells")
            End Get
        End Property

        <Association("articolo-docRigs")>
        Public ReadOnly Property docRigs As XPCollection(Of docRig)
            Get
                Return GetCollection(Of docRig)("docRigs")
            End Get
        End Property

        <Association("articolo-ordineRigs")>
        Public ReadOnly Property ordineRigs As XPCollection(Of ordineRig)
            Get
                Return GetCollection(Of ordineRig)("ordineRigs")
            End Get
        End Property

        <Association("articolo-savedDocRigs")>
        Public ReadOnly Property savedDocRigs As XPCollection(Of savedDocRig)
            Get
                Return GetCollection(Of savedDocRig)("savedDocRigs")
            End Get
        End Property

        <Association("articolo-fidelityArticoloScaricatoes")>
        Public ReadOnly Property fidelityArticoloScaricatoes As XPCollection(Of fidelityArticoloScaricato)
            Get
                Return GetCollection(Of fidelityArticoloScaricato)("fidelityArticoloScaricatoes")
            End Get
        End Property

        <Association("articolo-appuntamentoArticoli")>
        Public ReadOnly Property appuntamentoArticoli As XPCollection(Of appuntamentoArticoli)
            Get
                Return GetCollection(Of appuntamentoArticoli)("appuntamentoArticoli")
            End Get
        End Property

        <Association("articolo-clienteServizi")>
        Public ReadOnly Property clienteServizi As XPCollection(Of clienteServizi)
            Get
                Return GetCollection(Of clienteServizi)("clienteServizi")
            End Get
        End Property

        Public Enum tpo As Integer
            KIT = 1
        End Enum

        Public Enum StatoRecord As Integer
            attivo = 0
        End Enum

        <NonPersistent>
        Public ReadOnly Property esistenza As Decimal
            Get
                Return giacenza + carico - scarico
            End Get
        End Property

        <NonPersistent>
        Public ReadOnly Property esiQuick As Decimal
            Get
                Return esistenza
            End Get
        End Property

        <NonPersistent>
        Public ReadOnly Property guadagno As Decimal
            Get
                Return listinoVendita - prezzoAcquisto
            End Get
        End Property

        <NonPersistent>
        Public ReadOnly Property margine As Decimal?
            Get
                If listinoVendita > 0 Then Return guadagno / listinoVendita * 100
                Return Nothing
            End Get
        End Property

        <NonPersistent>
        Public ReadOnly Property ricarico As Decimal
            Get
                If prezzoAcquisto > 0 Then Return guadagno / prezzoAcquisto * 100
                Return 0
            End Get
        End Property
    End Class
End Namespace
