Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Article record holding prices, stock counters, classification references and many child
    ''' collections. Many read-only aliases expose the same columns under other names, and the
    ''' margin and stock figures are computed in memory from stored prices and counters.
    ''' </summary>
    Public Class articolo
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Despite the id prefix, idCodiceIVA holds a codiciIVA object. It is the many end of
        ''' "codiciIVA-Articolis".
        ''' </summary>
        <Association("codiciIVA-Articolis")>
        Public Property idCodiceIVA As codiciIVA
        Public Property idArticolo As String
        ''' <summary>
        ''' listinoVenditaIvato and listinoVendita are stored separately. Nothing in this class
        ''' derives one from the other, so both must be kept up to date. The same applies to the
        ''' other Ivato and non-Ivato price pairs.
        ''' </summary>
        Public Property listinoVenditaIvato As Decimal
        Public Property listinoVendita As Decimal
        Public Property prezzoAcquisto As Decimal
        ''' <summary>
        ''' This association name must match the one on Dipartimenti.Articolis exactly, or XPO
        ''' cannot pair the ends. The same rule holds for each Association attribute below.
        ''' </summary>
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
        ''' <summary>
        ''' articoloSingolo points to another articolo with no association, so the referenced
        ''' article has no collection listing this one.
        ''' </summary>
        Public Property articoloSingolo As articolo
        Public Property imgFileName As String
        <Association("fornitore-Articoli")>
        Public Property fornitore As fornitore
        <Association("genere-articoli")>
        Public Property genere As genere
        Public Property listinoWebIvato As Decimal
        Public Property listinoWeb As Decimal
        Public Property movimentaMagazzino As Boolean
        ''' <summary>
        ''' carico and scarico are stored counters that feed esistenza together with giacenza.
        ''' </summary>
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
        ''' <summary>
        ''' Uses the same unlimited image column and ImageValueConverter as Company.aziLogo.
        ''' </summary>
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
        ''' <summary>
        ''' These dimension, weight, package-count and discounted-price fields are nullable and stay
        ''' Nothing when unset. The plain Decimal fields above default to 0 instead.
        ''' </summary>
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

        ''' <summary>
        ''' Holds the articoliCollegati rows whose articolo is this record. As with every collection
        ''' below, the string passed to GetCollection must equal the property name.
        ''' </summary>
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

        ''' <summary>
        ''' Holds the CodiciABarre rows whose idArticolo points here.
        ''' </summary>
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

        ''' <summary>
        ''' Holds the docRig rows linked through "articolo-docRigs". The matching reference on
        ''' docRig must use the same name.
        ''' </summary>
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

        ''' <summary>
        ''' The other end of appuntamentoArticoli.articolo, giving every appointment line that uses
        ''' this article.
        ''' </summary>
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

        ''' <summary>
        ''' tpo names only KIT = 1. The tipo property is a plain Integer, so it may hold values that
        ''' have no name here.
        ''' </summary>
        Public Enum tpo As Integer
            KIT = 1
        End Enum

        ''' <summary>
        ''' StatoRecord names only attivo = 0 for the stato Integer property.
        ''' </summary>
        Public Enum StatoRecord As Integer
            attivo = 0
        End Enum

        ''' <summary>
        ''' Computed in memory as giacenza plus carico minus scarico. For example, 10 + 5 - 3 gives
        ''' 12. Because it is NonPersistent, there is no column for it and database-side criteria
        ''' cannot use it.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property esistenza As Decimal
            Get
                Return giacenza + carico - scarico
            End Get
        End Property

        ''' <summary>
        ''' esiQuick returns esistenza unchanged, so both always give the same figure.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property esiQuick As Decimal
            Get
                Return esistenza
            End Get
        End Property

        ''' <summary>
        ''' Uses the non-Ivato prices. For example, a listinoVendita of 100 and a prezzoAcquisto of
        ''' 60 give 40.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property guadagno As Decimal
            Get
                Return listinoVendita - prezzoAcquisto
            End Get
        End Property

        ''' <summary>
        ''' Gives the gain as a percentage of the selling price. Using the figures above, 40 / 100 *
        ''' 100 is 40. When listinoVendita is 0 or negative the result is Nothing, which avoids a
        ''' division by zero.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property margine As Decimal?
            Get
                If listinoVendita > 0 Then Return guadagno / listinoVendita * 100
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Gives the gain as a percentage of the purchase price. With the same figures, 40 / 60 *
        ''' 100 is about 66.67. When prezzoAcquisto is 0 or negative it returns 0 rather than
        ''' Nothing, unlike margine.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property ricarico As Decimal
            Get
                If prezzoAcquisto > 0 Then Return guadagno / prezzoAcquisto * 100
                Return 0
            End Get
        End Property

        ''' <summary>
        ''' gidProduttore and Produttore both return the same produttori object as idProduttore.
        ''' </summary>
        <PersistentAlias("idProduttore")> Public ReadOnly Property gidProduttore As produttori

        ''' <summary>
        ''' prezzo and prezzol alias listinoVendita and listinoVenditaIvato. They cannot be set, so
        ''' prices must be written through the underlying properties.
        ''' </summary>
        <PersistentAlias("listinoVendita")> Public ReadOnly Property prezzo As Decimal
        <PersistentAlias("listinoVenditaIvato")> Public ReadOnly Property prezzol As Decimal
        ''' <summary>
        ''' codart, fkArticolo, codiceArticolo and codice all return idArticolo. Changing idArticolo
        ''' changes all of them.
        ''' </summary>
        <PersistentAlias("idArticolo")> Public ReadOnly Property codart As String
        <PersistentAlias("idArticolo")> Public ReadOnly Property fkArticolo As String
        <PersistentAlias("codiceFornitore")> Public ReadOnly Property idArticoloFornitore As String
        Public Property Chiave As String
        Public Property ChiaveLocale As String
        Public Property CodiceProduttore As String
        <PersistentAlias("idProduttore")> Public ReadOnly Property Produttore As produttori
        ''' <summary>
        ''' CategoriaPrivata returns the codiciIVA object held in idCodiceIVA.
        ''' </summary>
        <PersistentAlias("idCodiceIVA")> Public ReadOnly Property CategoriaPrivata As codiciIVA
        ''' <summary>
        ''' PercMerceologica returns listinoVendita itself, not a separately stored percentage.
        ''' </summary>
        <PersistentAlias("listinoVendita")> Public ReadOnly Property PercMerceologica As Decimal
        Public Property PercIva As Decimal
        Public Property Sconto1 As Decimal
        Public Property Sconto2 As Decimal
        Public Property Sconto3 As Decimal
        ''' <summary>
        ''' PercFornitore returns the value of scortaMinima.
        ''' </summary>
        <PersistentAlias("scortaMinima")> Public ReadOnly Property PercFornitore As Decimal
        Public Property ChiaveUtente As String
        ''' <summary>
        ''' RagioneSociale returns the fornitore object itself, while NomeFornitore further down
        ''' returns that supplier's descrizione string.
        ''' </summary>
        <PersistentAlias("fornitore")> Public ReadOnly Property RagioneSociale As fornitore
        <PersistentAlias("tgSistema")> Public ReadOnly Property CodiceSetup As tgSistema
        <PersistentAlias("taglia")> Public ReadOnly Property TagliaChiave As taglia
        <PersistentAlias("famiglia")> Public ReadOnly Property FamigliaChiave As famiglia
        <PersistentAlias("stagione")> Public ReadOnly Property StagioneDescrizione As stagione
        <PersistentAlias("coppa")> Public ReadOnly Property CoppaChiave As coppa
        <PersistentAlias("unitaDiMisura")> Public ReadOnly Property UnitaDiMisuraChiave As unitaDiMisura
        Public Property UM_Acquisto As String
        Public Property arcaSuPoss As Boolean
        <PersistentAlias("idArticolo")> Public ReadOnly Property codiceArticolo As String
        Public Property IVA_value As Decimal
        Public Property codiceSecondarioARC As String
        Public Property importoRoyalitiesPREZZOBASE As Decimal
        Public Property percentualeroyalitiesPREZZOBASE As Decimal
        Public Property totaleRcPREZZOBASE As Decimal
        ''' <summary>
        ''' Caption and denominazione both return the inherited descrizione.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property Caption As String
        ''' <summary>
        ''' taglia2 aliases colore and is typed as colore, not taglia.
        ''' </summary>
        <PersistentAlias("colore")> Public ReadOnly Property taglia2 As colore
        Public Property titolo As String
        <PersistentAlias("descrizione")> Public ReadOnly Property denominazione As String
        Public Property barcode As String
        Public Property codiceGiro As String
        <PersistentAlias("idArticolo")> Public ReadOnly Property codice As String
        ''' <summary>
        ''' IdColore, IdTaglia and IdTipoTaglia return the referenced colore, taglia and tgSistema
        ''' objects, not integer ids.
        ''' </summary>
        <PersistentAlias("colore")> Public ReadOnly Property IdColore As colore
        <PersistentAlias("taglia")> Public ReadOnly Property IdTaglia As taglia
        <PersistentAlias("tgSistema")> Public ReadOnly Property IdTipoTaglia As tgSistema
        ''' <summary>
        ''' Follows the fornitore reference to its descrizione. Being a persistent alias, it can be
        ''' used in criteria and sorting evaluated by the database.
        ''' </summary>
        <PersistentAlias("fornitore.descrizione")> Public ReadOnly Property NomeFornitore As String
        ''' <summary>
        ''' idfamiglia returns the famiglia object, the same value as FamigliaChiave.
        ''' </summary>
        <PersistentAlias("famiglia")> Public ReadOnly Property idfamiglia As famiglia
        Public Property T1 As Decimal
        Public Property T2 As Decimal
        Public Property T3 As Decimal
    End Class
End Namespace
