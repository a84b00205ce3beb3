Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a repair job: code, customer, category, producer, external lab, current status, entry
    ''' and return dates, amounts, down payment and a settled flag. It owns attached files, repair
    ''' lines and linked document headers through three associations. Those association names must
    ''' match the reference properties on the related classes.
    ''' </summary>
    Public Class riparazione
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property codice As String
        Public Property cliente As cliente
        ''' <summary>
        ''' Points at a single riparazioneStatoHistory entry. The history entries refer back through
        ''' their own plain riparazione reference, not through an association.
        ''' </summary>
        Public Property stato As riparazioneStatoHistory
        Public Property merceologica As Merceologiche
        Public Property produttore As produttori
        Public Property labExt As riparazioneLaboratorio
        Public Property dataIngresso As Date
        ''' <summary>
        ''' importoIvato, importo and accontoVersato are stored independently, and nothing here
        ''' derives them from riparazioneRighe.
        ''' </summary>
        Public Property importoIvato As Decimal
        Public Property importo As Decimal
        Public Property dataRiconsegna As Date
        Public Property accontoVersato As Decimal
        Public Property Saldata As Boolean

        <Association("riparazione-files")>
        Public ReadOnly Property files As XPCollection(Of riparazioneDocumento)
            Get
                Return GetCollection(Of riparazioneDocumento)("files")
            End Get
        End Property

        <Association("riparazione-riparazioneRighe")>
        Public ReadOnly Property riparazioneRighe As XPCollection(Of riparazioneRiga)
            Get
                Return GetCollection(Of riparazioneRiga)("riparazioneRighe")
            End Get
        End Property

        <Association("riparazione-docTesCollection")>
        Public ReadOnly Property docTesCollection As XPCollection(Of docTes)
            Get
                Return GetCollection(Of docTes)("docTesCollection")
            End Get
        End Property
    End Class
End Namespace
