Namespace Global.CALTEVEX.COM.dati
    Public Class Dipartimenti
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idDipartimento As Integer
        Public Property isDefault As Boolean

        ''' <summary>
        ''' This is the one end of "Dipartimenti-Articolis". The many end is
        ''' articolo.idDipartimento, and GetCollection returns the articles whose idDipartimento is
        ''' this record. The string argument must equal the property name, so renaming the property
        ''' means changing the string as well.
        ''' </summary>
        <Association("Dipartimenti-Articolis")>
        Public ReadOnly Property Articolis As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("Articolis")
            End Get
        End Property

        ''' <summary>
        ''' This follows the same pattern for famiglia. The matching reference on famiglia must
        ''' carry the same association name, or XPO cannot pair the two ends.
        ''' </summary>
        <Association("Dipartimenti-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property

        ''' <summary>
        ''' def and Id are read-only aliases of isDefault and idDipartimento. Nothing here stops
        ''' more than one record from having isDefault set.
        ''' </summary>
        <PersistentAlias("isDefault")> Public ReadOnly Property def As Boolean
        Public Property AD_DITTA As String
        Public Property AD_ESERCIZIO As Date
        Public Property data_emissione As Date
        Public Property Note As String
        Public Property Livello As Integer
        Public Property nazione As nazione
        Public Property categoria As String
        <PersistentAlias("idDipartimento")> Public ReadOnly Property Id As Integer
    End Class
End Namespace
