Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Built on BASE_PFIS; besides its own columns it exposes eight association collections and
    ''' computes balance, birthday and display name in memory.
    ''' </summary>
    Public Class cliente
        Inherits BASE_PFIS

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idCliente As Integer
        Public Property idTipoCliente As tipoCliente
        <Association("nazione-clienti")>
        Public Property idNazione As nazione
        Public Property email As String
        <Association("pagamento-clienti")>
        Public Property idPagamento As pagamento
        Public Property codiceDestinatario As String
        Public Property idBanca As banca
        ''' <summary>
        ''' presentatoDa and affiliati are the two ends of the self-referencing "cliente-affiliati"
        ''' association: setting presentatoDa on one cliente adds it to the other's affiliati.
        ''' </summary>
        <Association("cliente-affiliati")>
        Public Property presentatoDa As cliente
        Public Property descrizione2 As String
        Public Property tessera As String
        Public Property sospesoQuick As Decimal
        Public Property mobile As String
        Public Property telefono As String
        Public Property IBAN As String
        Public Property note As String
        Public Property nominativoDiRiferimento As String
        Public Property PEC As String
        ''' <summary>
        ''' dataDiNascita is a non-nullable Date, so an unset value is 01/01/0001 rather than
        ''' Nothing; bDay below depends on this.
        ''' </summary>
        Public Property dataDiNascita As Date
        Public Property siglaPV As String
        Public Property fax As String
        Public Property personaFisica As Boolean
        Public Property outOfBusiness As Boolean
        Public Property idAgente As agente
        Public Property Piazza As String
        Public Property CAB As String
        Public Property privacyEmail As Boolean
        Public Property privacyMobile As Boolean
        Public Property privacyGenerale As Boolean
        Public Property privacyDataAccettazione As Date
        Public Property numeroCivico As String

        ''' <summary>
        ''' Each collection comes from GetCollection using the property name as a string, which must
        ''' match the property for XPO to bind the shared Association; items load on first access.
        ''' </summary>
        <Association("cliente-clienteContoes")>
        Public ReadOnly Property clienteContoes As XPCollection(Of clienteConto)
            Get
                Return GetCollection(Of clienteConto)("clienteContoes")
            End Get
        End Property

        <Association("cliente-appuntamenti")>
        Public ReadOnly Property appuntamenti As XPCollection(Of appuntamento)
            Get
                Return GetCollection(Of appuntamento)("appuntamenti")
            End Get
        End Property

        <Association("cliente-affiliati")>
        Public ReadOnly Property affiliati As XPCollection(Of cliente)
            Get
                Return GetCollection(Of cliente)("affiliati")
            End Get
        End Property

        <Association("cliente-fidelityPuntoes")>
        Public ReadOnly Property fidelityPuntoes As XPCollection(Of fidelityPunto)
            Get
                Return GetCollection(Of fidelityPunto)("fidelityPuntoes")
            End Get
        End Property

        <Association("cliente-clienteSedes")>
        Public ReadOnly Property clienteSedes As XPCollection(Of clienteSede)
            Get
                Return GetCollection(Of clienteSede)("clienteSedes")
            End Get
        End Property

        <Association("cliente-documenti")>
        Public ReadOnly Property documenti As XPCollection(Of docTes)
            Get
                Return GetCollection(Of docTes)("documenti")
            End Get
        End Property

        <Association("cliente-DDT")>
        Public ReadOnly Property DDT As XPCollection(Of savedDocTes)
            Get
                Return GetCollection(Of savedDocTes)("DDT")
            End Get
        End Property

        <Association("cliente-contratti")>
        Public ReadOnly Property contratti As XPCollection(Of contratto)
            Get
                Return GetCollection(Of contratto)("contratti")
            End Get
        End Property

        ''' <summary>
        ''' Computed on every read by loading all clienteConto rows and summing debito minus
        ''' credito; e.g. rows (100, 30) and (0, 20) give 70 + (-20) = 50, and no rows give 0.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property sospeso As Decimal
            Get
                Return clienteContoes.Sum(Function(c) c.debito - c.credito)
            End Get
        End Property

        ''' <summary>
        ''' Copies the computed sospeso into the persisted sospesoQuick, which otherwise keeps its
        ''' last value; Save runs only when salva is True, else the caller must save.
        ''' </summary>
        Public Sub calcolaSospeso(salva As Boolean)
            sospesoQuick = sospeso
            If salva Then Save()
        End Sub

        ''' <summary>
        ''' Moves the birth date into year 1900 keeping month and day, so dates from different years
        ''' compare by month and day alone: 15/03/1985 adds -85 years to give 15/03/1900, 29/02/1988
        ''' becomes 28/02/1900 because 1900 is not a leap year, and an unset 01/01/0001 gives
        ''' 01/01/1900.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property bDay As Date
            Get
                Return DateAdd(DateInterval.Year, 1900 - Year(dataDiNascita), dataDiNascita)
            End Get
        End Property

        <NonPersistent>
        Public Property naturaG As Object

        ''' <summary>
        ''' Joins descrizione and descrizione2 with a space and trims, so an empty descrizione2
        ''' leaves no trailing space: "Alfa" and "" give "Alfa".
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property RagioneSociale As String
            Get
                Return Trim(descrizione & " " & descrizione2)
            End Get
        End Property

        ''' <summary>
        ''' Checks Count first so an empty documenti returns Nothing instead of calling Max on an
        ''' empty sequence; otherwise it returns the latest dataDoc among all loaded documents.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property ultimaVisita As Date?
            Get
                If documenti.Count = 0 Then Return Nothing
                Return documenti.Max(Function(d) d.dataDoc)
            End Get
        End Property

        ''' <summary>
        ''' The aliases give query names for existing members, e.g. nome and cognome for
        ''' descrizione2 and descrizione, codice and rid_art for idCliente, and ID for gid; they add
        ''' no columns.
        ''' </summary>
        <PersistentAlias("descrizione2")> Public ReadOnly Property nome As String
        <PersistentAlias("descrizione")> Public ReadOnly Property cognome As String
        <PersistentAlias("idCliente")> Public ReadOnly Property codice As Integer
        <PersistentAlias("idTipoCliente")> Public ReadOnly Property categoria As tipoCliente
        <PersistentAlias("city")> Public ReadOnly Property comune As String
        <PersistentAlias("telefono")> Public ReadOnly Property telFisso As String
        <PersistentAlias("mobile")> Public ReadOnly Property telCellulare As String
        <PersistentAlias("indirizzo")> Public ReadOnly Property mare As String
        ''' <summary>
        ''' Deleted, tipo, Data, DescrizioneReparto and Affidabilita are ordinary stored columns
        ''' mixed in among the aliases.
        ''' </summary>
        Public Property Deleted As Boolean
        Public Property tipo As Integer

        Public Property Data As Date
        Public Property DescrizioneReparto As String
        <PersistentAlias("nominativoDiRiferimento")> Public ReadOnly Property Riferimento As String
        <PersistentAlias("note")> Public ReadOnly Property DescrizioneRiferimento As String
        <PersistentAlias("gid")> Public ReadOnly Property ID As Guid
        <PersistentAlias("nominativoDiRiferimento")> Public ReadOnly Property Contatto As String
        Public Property Affidabilita As String
        <PersistentAlias("tessera")> Public ReadOnly Property Barcode As String
        <PersistentAlias("RagioneSociale")> Public ReadOnly Property RagSoc As String

        <PersistentAlias("descrizione")> Public ReadOnly Property Descriptio As String
        <PersistentAlias("idCliente")> Public ReadOnly Property rid_art As Integer
        <PersistentAlias("RagioneSociale")> Public ReadOnly Property programma As String
        Public Property strutturapaziente As String
    End Class
End Namespace
