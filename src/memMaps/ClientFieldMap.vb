' Persists one mapping row through XPO: a Source link to a campiDaImportare record, plus
' importaIn, valoreFisso and autoGenerate, each written through SetPropertyValue so the session
' sees the change. Source and campiDaImportare.maps are the two ends of one named association, so
' setting Source makes the row appear in that record's maps. api and da are criteria aliases of
' importaIn and Source.
Imports DevExpress.Xpo
Namespace memMaps
    Public Class ClientFieldMap
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fimportaIn As String
        Public Property importaIn() As String
            Get
                Return fimportaIn
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358761026), fimportaIn, value)
            End Set
        End Property
        Private fSource As campiDaImportare
        ''' <summary>
        ''' The association name must match the one on campiDaImportare.maps exactly, or XPO can't
        ''' pair the two ends.
        ''' </summary>
        <Association("mapReferencescampiDaImportare")> _
        Public Property Source() As campiDaImportare
            Get
                Return fSource
            End Get
            Set(value As campiDaImportare)
                SetPropertyValue(ResourceStringResolver.GetString(358969620), fSource, value)
            End Set
        End Property
        Private fvaloreFisso As String
        Public Property valoreFisso() As String
            Get
                Return fvaloreFisso
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358760832), fvaloreFisso, value)
            End Set
        End Property
        Private fautoGenerate As Boolean
        Public Property autoGenerate() As Boolean
            Get
                Return fautoGenerate
            End Get
            Set(value As Boolean)
                SetPropertyValue(ResourceStringResolver.GetString(358760939), fautoGenerate, value)
            End Set
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        <PersistentAlias("importaIn")> Public ReadOnly Property api As String
        ''' <summary>
        ''' Auto-implemented, so assigning it raises no change notification, unlike the
        ''' SetPropertyValue-backed properties above.
        ''' </summary>
        Public Property trasforma As Boolean
        <PersistentAlias("Source")> Public ReadOnly Property da As campiDaImportare
    End Class
End Namespace
