Namespace Global.CALTEVEX.COM.dati
    Public Class Merceologiche
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idMerceologica As Integer
        ''' <summary>
        ''' colore is a System.Drawing.Color value, not a reference to the colore class used by
        ''' articolo.
        ''' </summary>
        Public Property colore As Color
        Public Property Attivo As Boolean

        ''' <summary>
        ''' Lists the articles whose idMerceologica points to this record. The association name must
        ''' match the one on articolo.idMerceologica exactly.
        ''' </summary>
        <Association("Merceologiche-Articolis")>
        Public ReadOnly Property Articolis As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("Articolis")
            End Get
        End Property

        ''' <summary>
        ''' Holds the famiglia rows linked through "Merceologiche-famiglie". The string passed to
        ''' GetCollection must stay equal to the property name.
        ''' </summary>
        <Association("Merceologiche-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property

        Public Property Mnemonico As String
        Public Property idAzienda As Integer
        ''' <summary>
        ''' Codice and mid both alias idMerceologica. They return the same integer and cannot be
        ''' assigned.
        ''' </summary>
        <PersistentAlias("idMerceologica")> Public ReadOnly Property Codice As Integer
        Public Property SysRowId As Integer
        Public Property Icona As String
        <PersistentAlias("idMerceologica")> Public ReadOnly Property mid As Integer
    End Class
End Namespace
