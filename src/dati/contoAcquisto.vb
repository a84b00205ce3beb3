Namespace Global.CALTEVEX.COM.dati
    Public Class contoAcquisto
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Reverse end of "contoAcquisto-documentoDiSpesa_Rigs"; the rows load on first access.
        ''' </summary>
        <Association("contoAcquisto-documentoDiSpesa_Rigs")>
        Public ReadOnly Property documentoDiSpesa_Rigs As XPCollection(Of documentoDiSpesa_Rig)
            Get
                Return GetCollection(Of documentoDiSpesa_Rig)("documentoDiSpesa_Rigs")
            End Get
        End Property

        ''' <summary>
        ''' id aliases the inherited gid and nome_tabella aliases descrizione, so queries can use
        ''' either name; both are read-only and add no columns.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        <PersistentAlias("descrizione")> Public ReadOnly Property nome_tabella As String
    End Class
End Namespace
