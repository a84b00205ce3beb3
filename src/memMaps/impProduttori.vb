' Persists one staged row with an integer idProduttore, an indexed descrizione, codiceAlfa, a gid
' and an importato flag; every setter passes through SetPropertyValue so the XPO session records
' the change.
Imports DevExpress.Xpo
Namespace memMaps
    Public Class impProduttori
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub

        Private fidProduttore As Integer
        ''' <summary>
        ''' Plain Integer, unlike the Nullable id in impMerceologiche, so a new object starts at 0
        ''' rather than Nothing.
        ''' </summary>
        Public Property idProduttore As Integer
            Get
                Return fidProduttore
            End Get
            Set(value As Integer)
                SetPropertyValue(ResourceStringResolver.GetString(358632942), fidProduttore, value)
            End Set
        End Property

        Private fdescrizione As String
        ''' <summary>
        ''' Named non-unique index: it speeds lookups by descrizione but two rows can still hold the
        ''' same text.
        ''' </summary>
        <Indexed(Name:="idx_DesProduttore")> _
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618943), fdescrizione, value)
            End Set
        End Property

        Private fcodiceAlfa As String
        ''' <summary>
        ''' Independent of idProduttore; the class derives neither from the other.
        ''' </summary>
        Public Property codiceAlfa As String
            Get
                Return fcodiceAlfa
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358725206), fcodiceAlfa, value)
            End Set
        End Property

        Private fgid As Guid
        Public Property gid As Guid
            Get
                Return fgid
            End Get
            Set(value As Guid)
                SetPropertyValue(ResourceStringResolver.GetString(358619135), fgid, value)
            End Set
        End Property

        Private fimportato As Boolean
        ''' <summary>
        ''' Same resolver id as impMerceologiche.importato; nothing here sets it, so it stays False
        ''' until a caller does.
        ''' </summary>
        Public Property importato As Boolean
            Get
                Return fimportato
            End Get
            Set(value As Boolean)
                SetPropertyValue(ResourceStringResolver.GetString(358869654), fimportato, value)
            End Set
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
