Namespace Global.CALTEVEX.COM.dati
    Public Class codiciIVA
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Percentuale is the rate as a Decimal, while percentualeIva further down is a separate
        ''' String column, so the two are not kept in step.
        ''' </summary>
        Public Property Percentuale As Decimal
        Public Property IdIva As Integer
        Public Property natura As Integer
        Public Property isDefault As Boolean
        Public Property riferimentoNormativo As String
        Public Property esigibilita As Integer
        Public Property idWC As String
        Public Property note As String
        Public Property ExportIva As Boolean
        Public Property percentualeIva As String

        ''' <summary>
        ''' These are the reverse ends of the associations with articolo and famiglia; the string
        ''' passed to GetCollection must equal the property name for XPO to bind it.
        ''' </summary>
        <Association("codiciIVA-Articolis")>
        Public ReadOnly Property Articolis As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("Articolis")
            End Get
        End Property

        <Association("codiciIVA-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property

        ''' <summary>
        ''' def aliases isDefault and Aliquota aliases Percentuale, giving query names without extra
        ''' columns; isDefault is a plain flag, so more than one row may carry it.
        ''' </summary>
        <PersistentAlias("isDefault")> Public ReadOnly Property def As Boolean
        Public Property AD_DITTA As String
        Public Property AD_ESERCIZIO As Date
        Public Property data_emissione As Date
        Public Property Categoria As String
        Public Property Figurativa As Boolean
        <PersistentAlias("Percentuale")> Public ReadOnly Property Aliquota As Decimal
        Public Property Abilitato As Boolean
        Public Property paese As String
    End Class
End Namespace
