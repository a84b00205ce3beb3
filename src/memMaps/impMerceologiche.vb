' Persists one staged row with a nullable integer idMerceologica, an indexed descrizione, a gid
' and an importato flag, all written through SetPropertyValue. ctrlUnique is auto-implemented, so
' XPO's change tracking doesn't see it.
Imports DevExpress.Xpo
Namespace memMaps
    Public Class impMerceologiche
        Inherits DevExpress.Xpo.XPObject
        Public Sub New(session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
        Private fidMerceologica As Nullable(Of Int32)
        ''' <summary>
        ''' Nullable, so a row can exist with no id yet; newArt.idMerceologica is a plain Int32,
        ''' where a missing value would read as 0.
        ''' </summary>
        Public Property idMerceologica As Nullable(Of Int32)
            Get
                Return fidMerceologica
            End Get
            Set(value As Nullable(Of Int32))
                SetPropertyValue(ResourceStringResolver.GetString(358632907), fidMerceologica, value)
            End Set
        End Property
        Private fdescrizione As String
        ''' <summary>
        ''' Creates a non-unique index on descrizione, so lookups by text are faster but duplicates
        ''' are still allowed.
        ''' </summary>
        <Indexed(Name:="idx_DesMerceologica")> _
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(value As String)
                SetPropertyValue(ResourceStringResolver.GetString(358618943), fdescrizione, value)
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

        Public Property ctrlUnique As Boolean
    End Class
End Namespace
